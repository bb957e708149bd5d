''' <summary>
''' Sends an ASCII string over the shared serial port and returns any reply received within a fixed
''' wait: stale input is discarded, the byte range is written, UI messages are pumped until the
''' delay passes, then the buffer is read.
''' </summary>
Module Module1

    Public WithEvents Rs232 As IO.Ports.SerialPort '宣告使用RS232

    Public Function SendData(ByVal Bufstr As String, ByVal Offset As Integer, ByVal sCount As Integer, ByVal delayT As Integer) As String
        Try
            Dim OutBuf As Byte() = System.Text.Encoding.ASCII.GetBytes(Bufstr) '字串轉byte
            ' Clearing first means ReadExisting returns only bytes that arrived after this write.
            Rs232.DiscardInBuffer() '清除輸入緩衝區
            Rs232.Write(OutBuf, Offset, sCount)

            TimeDelay(delayT)

            Return Rs232.ReadExisting
        Catch ex As Exception
            MessageBox.Show(ex.Message, "傳送資料異常", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An empty result can mean either a failure or no reply.
            Return ""
        End Try
    End Function

    Private Sub TimeDelay(ByVal DT As Integer)
        Dim TF As Integer = Environment.TickCount
        While Environment.TickCount - TF < DT
            ' Keeps the UI responsive during the wait; for example, DT = 200 loops for about 200
            ' ms.
            Application.DoEvents()
        End While
    End Sub

End Module
