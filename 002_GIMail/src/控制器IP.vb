''' <summary>
''' Sends a typed IP address to the controller over the shared serial port GI_Mail.Rs232 and reports
''' the outcome in message boxes. The port must already be open, which the 連線 window does; nothing
''' here opens it. A reply counts as success when it contains the typed address.
''' </summary>
Public Class 控制器IP

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIP.Click
        Dim str1 As String
        Dim sIndex As Integer
        Dim str_Res As String

        If Trim(txtIP.Text) = "" Then
            MsgBox("IP 位址，沒有資料 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "IP 位址設定")
            Exit Sub
        End If

        Try

            ' A port that was never created and a closed port get the same warning, and nothing is
            ' sent in either case.
            If Not GI_Mail.Rs232 Is Nothing Then
                If Not GI_Mail.Rs232.IsOpen Then
                    MsgBox("電腦通訊埠尚未開啟 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "IP 位址設定")
                    Exit Sub
                End If
            Else
                MsgBox("電腦通訊埠尚未開啟 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "IP 位址設定")
                Exit Sub
            End If

            ' Trim is applied here and again in the search below, so the address that is sent and
            ' the text that is looked for are the same.
            str1 = "isa7186e *i=" & Trim(txtIP.Text) & vbCr

            str_Res = SendData(str1, 0, str1.Length, 1000)

            If str_Res = "" Then
                MsgBox("通訊異常 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "IP 位址設定")
                Exit Sub
            End If

            ' The trimmed address may appear anywhere in the reply. An empty reply has already
            ' been turned away above.
            sIndex = str_Res.IndexOf(Trim(txtIP.Text))

            If sIndex < 0 Then
                MsgBox("設定異常，請將 '控制器' 重新送電 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "IP 位址設定")
                Exit Sub
            End If

            MsgBox("設定完成，請將 '控制器' 重新送電 !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "IP 位址設定")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "IP 位址設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
