' Traces the route to target by resolving the host, sending ICMP pings with a rising time-to-live
' and returning an ArrayList of the addresses that answered, in order. Set target before calling;
' the loop ends when the target itself replies, when the time-to-live reaches 5000, or after more
' than 10 consecutive failed pings.
Imports Org.Mentalis.Network

Public Class scan
    Public target As String = ""
    Public Function starttrace()
        Dim retorno As New ArrayList
        Dim end_ As Boolean = False
        Dim count As Integer
        Dim ttl As Integer = 0
        Dim timeout As Boolean = False
        Dim error_ As Integer = 0
        Dim ping_ As New Icmp(System.Net.Dns.GetHostEntry(target).AddressList(0))
        Dim data As PingRequestInformation
        Dim targetIP As String = System.Net.Dns.GetHostEntry(target).AddressList(0).ToString
        ttl = 0
        count = 1
        While end_ = False And timeout = False
            Try
                ' Raised before sending, so the first value used is 1.
                ttl += 1
                data = ping_.Ping(5000, ttl)
                ' At value 1 the ping is sent twice and only the second reply is kept.
                If ttl = 1 Then
                    data = ping_.Ping(5000, ttl)
                End If
                If data.duration.Equals(TimeSpan.MaxValue) Then
                    ' A timed-out hop counts as a failure, so it adds no entry and list positions
                    ' then stop matching hop numbers.
                    Throw New Exception("Time out")
                End If
                Dim haveip As String = ""
                Try
                    haveip = data.IPEndPoint
                Catch
                End Try

                retorno.Add(haveip)
                ' Reset on each reply so only consecutive failures count; eleven in a row end the
                ' trace.
                error_ = 0
                count += 1
                If data.IPEndPoint = targetIP Then
                    end_ = True
                End If
                If ttl >= 5000 Then
                    timeout = True
                End If
            Catch

                error_ += 1
                If error_ > 10 Then
                    timeout = True
                End If
            End Try

        End While
        Return retorno
    End Function
End Class
