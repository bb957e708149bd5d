' Stand-in for Org.Mentalis.Network's Icmp class, which no registry serves: only what
' 001_trace/src/scan.vb calls. It sends one ICMP echo request through a raw socket (this needs
' raw-socket rights, root on Linux) and reports who answered.
Imports System.Net
Imports System.Net.Sockets

Namespace Org.Mentalis.Network

    Public Class Icmp
        Private ReadOnly host As IPAddress
        Private sequence As UShort

        Public Sub New(ByVal host As IPAddress)
            Me.host = host
        End Sub

        ''' <summary>
        ''' Sends one echo request with the given IP time-to-live and waits up to timeout
        ''' milliseconds for the echo reply (ICMP type 0) or a router's time exceeded (type 11).
        ''' </summary>
        Public Function Ping(ByVal timeout As Integer, ByVal ttl As Integer) As PingRequestInformation
            Dim id As UShort = CUShort(Process.GetCurrentProcess().Id And &HFFFF)
            sequence = CUShort((sequence + 1) And &HFFFF)
            Dim request As Byte() = New Byte(15) {}
            request(0) = 8
            request(4) = CByte(id >> 8) : request(5) = CByte(id And &HFF)
            request(6) = CByte(sequence >> 8) : request(7) = CByte(sequence And &HFF)
            Dim sum As UShort = Checksum(request)
            request(2) = CByte(sum >> 8) : request(3) = CByte(sum And &HFF)

            Using sock As New Socket(AddressFamily.InterNetwork, SocketType.Raw, ProtocolType.Icmp)
                sock.SetSocketOption(SocketOptionLevel.IP, SocketOptionName.IpTimeToLive, ttl)
                Dim watch As Stopwatch = Stopwatch.StartNew()
                sock.SendTo(request, New IPEndPoint(host, 0))
                Dim buffer As Byte() = New Byte(1023) {}
                While watch.ElapsedMilliseconds < timeout
                    sock.ReceiveTimeout = CInt(Math.Max(1, timeout - watch.ElapsedMilliseconds))
                    Dim from As EndPoint = New IPEndPoint(IPAddress.Any, 0)
                    Dim count As Integer
                    Try
                        count = sock.ReceiveFrom(buffer, from)
                    Catch ex As SocketException
                        Exit While
                    End Try
                    ' A raw IPv4 socket hands over the IP header too.
                    Dim icmpAt As Integer = (buffer(0) And &HF) * 4
                    If count < icmpAt + 8 Then Continue While
                    Dim echoAt As Integer = -1
                    If buffer(icmpAt) = 0 Then
                        echoAt = icmpAt
                    ElseIf buffer(icmpAt) = 11 AndAlso count >= icmpAt + 8 + 20 Then
                        ' Time exceeded quotes the IP header and the start of our request.
                        echoAt = icmpAt + 8 + (buffer(icmpAt + 8) And &HF) * 4
                    End If
                    If echoAt >= 0 AndAlso count >= echoAt + 8 AndAlso _
                       buffer(echoAt + 4) = request(4) AndAlso buffer(echoAt + 5) = request(5) AndAlso _
                       buffer(echoAt + 6) = request(6) AndAlso buffer(echoAt + 7) = request(7) Then
                        Return New PingRequestInformation(watch.Elapsed, CType(from, IPEndPoint).Address.ToString)
                    End If
                End While
            End Using
            Return New PingRequestInformation(TimeSpan.MaxValue, "")
        End Function

        Private Shared Function Checksum(ByVal data As Byte()) As UShort
            Dim sum As Integer = 0
            For i As Integer = 0 To data.Length - 2 Step 2
                sum += (CInt(data(i)) << 8) Or data(i + 1)
            Next
            While (sum >> 16) <> 0
                sum = (sum And &HFFFF) + (sum >> 16)
            End While
            Return CUShort((Not sum) And &HFFFF)
        End Function
    End Class

    Public Class PingRequestInformation
        ''' <summary>How long the answer took; TimeSpan.MaxValue when nothing answered in time.</summary>
        Public ReadOnly duration As TimeSpan
        ''' <summary>The address of the host that answered.</summary>
        Public ReadOnly IPEndPoint As String

        Public Sub New(ByVal duration As TimeSpan, ByVal address As String)
            Me.duration = duration
            Me.IPEndPoint = address
        End Sub
    End Class

End Namespace
