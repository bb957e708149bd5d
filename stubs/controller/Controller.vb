' Stand-in for the uPAC-7186EX controller, a device that is not here. It talks on standard input
' and output, which start-controller.sh joins to a pseudo-terminal, keeps a station number, a COM1
' and a COM2 rate code and an IP address, echoes each command line and answers from that state.
Imports System.IO
Imports System.Text

Module Controller

    ' Rate codes index this table, in the order of 通訊埠's cboCOM1 and cboCOM2 items.
    ReadOnly Rates As String() = {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200", "300", "600"}
    Const Prompt As String = "uPAC-7186EX_UDP>"

    Dim station As Integer = 1
    Dim com1 As Integer = 7
    Dim com2 As Integer = 3
    Dim ip As String = "0.0.0.0"

    Sub Main()
        Dim input As Stream = Console.OpenStandardInput()
        Dim output As Stream = Console.OpenStandardOutput()
        Dim line As New StringBuilder
        Dim b As Integer = input.ReadByte()
        While b >= 0
            If b = 13 OrElse b = 10 Then
                If line.Length > 0 Then
                    Dim reply As String = line.ToString() & vbCrLf & Answer(line.ToString()) & Prompt
                    Dim bytes As Byte() = Encoding.ASCII.GetBytes(reply)
                    output.Write(bytes, 0, bytes.Length)
                    output.Flush()
                    line.Clear()
                End If
            Else
                line.Append(ChrW(b))
            End If
            b = input.ReadByte()
        End While
    End Sub

    Function Answer(ByVal command As String) As String
        command = command.Trim()
        If Not command.StartsWith("isa7186e *") OrElse command.Length < 12 Then Return "Unknown command" & vbCrLf
        Dim value As String = command.Substring(12)
        Dim code As Integer
        Select Case command.Substring(10, 2)
            Case "p="
                Return "NET-ID: " & station & vbCrLf & _
                    "COM1 is Modbus RTU slave port," & Rates(com1) & ",8,N,1" & vbCrLf & _
                    "COM2 is Modbus RTU slave port," & Rates(com2) & ",8,N,1" & vbCrLf & _
                    "Use isa7186e *s=, *b=, *x=2, *i= to change the settings" & vbCrLf & _
                    "IP: " & ip & vbCrLf
            Case "s="
                If Integer.TryParse(value, code) AndAlso code >= 1 AndAlso code <= 255 Then
                    station = code
                    Return "NET-ID: " & station & vbCrLf
                End If
            Case "b="
                If Integer.TryParse(value, code) AndAlso code >= 0 AndAlso code < Rates.Length Then
                    com1 = code
                    Return "COM1: " & Rates(com1) & vbCrLf
                End If
            Case "x="
                If value.StartsWith("2") AndAlso Integer.TryParse(value.Substring(1), code) AndAlso code >= 0 AndAlso code < Rates.Length Then
                    com2 = code
                    Return "COM2: " & Rates(com2) & vbCrLf
                End If
            Case "i="
                Dim address As Net.IPAddress = Nothing
                If Net.IPAddress.TryParse(value, address) Then
                    ip = address.ToString()
                    Return "IP: " & ip & vbCrLf
                End If
        End Select
        Return "Invalid value" & vbCrLf
    End Function

End Module
