''' <summary>
''' A settings form that reads and writes a serial-connected controller's station number and
''' COM1/COM2 settings through the shared GI_Mail.Rs232 port, which must already be open. The read
''' handler sends one query, slices the text reply between fixed marker phrases, and fills the three
''' combo boxes. Each write handler sends one command built from a combo box, then checks the reply
''' for an echo. Closing only hides the form, so its instance and the last values entered stay alive
''' between uses.
''' </summary>
Public Class 通訊埠

    ''' <summary>
    ''' Offers station numbers 1 through 255 in the station list.
    ''' </summary>
    Private Sub 通訊埠_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        For i = 1 To 255
            cboStation.Items.Add(i)
        Next

    End Sub

    ''' <summary>
    ''' Cancelling the close and hiding instead keeps this instance usable, so the caller can show
    ''' it again without creating a new form.
    ''' </summary>
    Private Sub 通訊埠_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Hide()
    End Sub

    Private Sub btn讀取_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn讀取.Click
        Dim str1 As String
        Dim str2 As String
        Dim str3 As String
        Dim str_Res As String
        Dim sIndex1 As Integer
        Dim sIndex2 As Integer
        Dim sStr As String

        Try

            ' Both a missing port object and a closed port give the same warning, and nothing is
            ' sent.
            If Not GI_Mail.Rs232 Is Nothing Then
                If Not GI_Mail.Rs232.IsOpen Then
                    MsgBox("電腦通訊埠尚未開啟 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "通訊")
                    Exit Sub
                End If
            Else
                MsgBox("電腦通訊埠尚未開啟 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "通訊")
                Exit Sub
            End If

            ' Clearing the boxes first means a failed read leaves them empty rather than showing
            ' stale values.
            cboStation.Text = ""
            cboCOM1.Text = ""
            cboCOM2.Text = ""

            str1 = "isa7186e *p=" & vbCr

            ' An empty reply is treated as a communication failure. This handler and the station
            ' write pass 1000 as the last argument; the COM writes pass 500.
            str_Res = SendData(str1, 0, str1.Length, 1000)

            If str_Res = "" Then
                MsgBox("通訊異常 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "控制器")
                Exit Sub
            End If

            ' The reply is parsed as a chain of sections. The station section runs from "NET-ID"
            ' to the COM1 line, COM1 runs to the COM2 line, and COM2 runs to the first "Use". Each
            ' slice needs both markers present.
            sIndex1 = str_Res.IndexOf("NET-ID")
            sIndex2 = str_Res.IndexOf("COM1 is Modbus RTU slave port")

            If sIndex1 < 0 Or sIndex2 < 0 Then
                MsgBox("無法取得 '控制器站號' 資料，請重新送電 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "控制器")
                Exit Sub
            End If

            ' Example: for a slice "NET-ID: 5" plus a line break, ':' sits at index 6. Right keeps
            ' the last Length-7 characters, " 5" plus the break, and Val skips the whitespace and
            ' yields 5.
            sStr = str_Res.Substring(sIndex1, sIndex2 - sIndex1)
            sIndex1 = sStr.IndexOf(":")
            cboStation.Text = Val(Microsoft.VisualBasic.Right(sStr, sStr.Length - sIndex1 - 1)).ToString

            sIndex1 = str_Res.IndexOf("COM1 is Modbus RTU slave port")
            sIndex2 = str_Res.IndexOf("COM2 is Modbus RTU slave port")

            If sIndex1 < 0 Or sIndex2 < 0 Then
                MsgBox("無法取得 '控制器COM1' 資料，請重新送電 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "控制器")
                Exit Sub
            End If

            str2 = str_Res.Substring(sIndex1, sIndex2 - sIndex1)

            ' The value sits between "port," and ",8,N,1". Example: in "COM1 is Modbus RTU slave
            ' port,9600,8,N,1", "port," is at 25 and ",8,N,1" at 34, so Substring(30, 4) gives
            ' "9600".
            sIndex1 = str2.IndexOf("port,")
            sIndex2 = str2.IndexOf(",8,N,1")

            If sIndex1 < 0 Or sIndex2 < 0 Then
                MsgBox("無法取得 '控制器COM1' 資料，請重新送電 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "控制器")
                Exit Sub
            End If

            cboCOM1.Text = Val(str2.Substring(sIndex1 + 5, sIndex2 - sIndex1 - 5)).ToString

            sIndex1 = str_Res.IndexOf("COM2 is Modbus RTU slave port")
            ' "Use" is searched across the whole reply, not just after the COM2 marker. If it came
            ' earlier, the negative length would make Substring throw, and the Catch below would
            ' report it.
            sIndex2 = str_Res.IndexOf("Use")

            If sIndex1 < 0 Or sIndex2 < 0 Then
                MsgBox("無法取得 '控制器COM2' 資料，請重新送電 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "控制器")
                Exit Sub
            End If

            str3 = str_Res.Substring(sIndex1, sIndex2 - sIndex1)

            sIndex1 = str3.IndexOf("port,")
            sIndex2 = str3.IndexOf(",8,N,1")

            If sIndex1 < 0 Or sIndex2 < 0 Then
                MsgBox("無法取得 '控制器COM2' 資料，請重新送電 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "控制器")
                Exit Sub
            End If

            cboCOM2.Text = Val(str3.Substring(sIndex1 + 5, sIndex2 - sIndex1 - 5)).ToString

            ' The prompt text is the last check. Its absence still leaves the parsed values on
            ' screen but asks for a power cycle instead of reporting success.
            sIndex1 = str_Res.IndexOf("uPAC-7186EX_UDP>")

            If sIndex1 < 0 Then
                MsgBox("讀取完畢，請將 '控制器' 重新送電 !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "控制器")
                Exit Sub
            End If

            MsgBox("讀取完成 !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "控制器")
        Catch ex As Exception
            ' Any exception from the port or from string slicing ends here as an error box, so the
            ' handler never throws to the caller.
            MessageBox.Show(ex.Message, "讀取控制器", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btn站號_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn站號.Click
        Dim str1 As String
        Dim sIndex As Integer
        Dim str_Res As String

        If cboStation.Text = "" Then
            MsgBox("站號，沒有資料 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "站號設定")
            Exit Sub
        End If

        Try

            If Not GI_Mail.Rs232 Is Nothing Then
                If Not GI_Mail.Rs232.IsOpen Then
                    MsgBox("電腦通訊埠尚未開啟 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "站號設定")
                    Exit Sub
                End If
            Else
                MsgBox("電腦通訊埠尚未開啟 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "站號設定")
                Exit Sub
            End If

            ' The trimmed station text is sent as typed. It is not limited to the 1–255 list
            ' entries.
            str1 = "isa7186e *s=" & Trim(cboStation.Text) & vbCr

            str_Res = SendData(str1, 0, str1.Length, 1000)

            If str_Res = "" Then
                MsgBox("通訊異常 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "站號設定")
                Exit Sub
            End If

            ' Success only means the reply contains the station text somewhere. For example,
            ' sending 1 would also match a reply that contains "12".
            sIndex = str_Res.IndexOf(Trim(cboStation.Text))

            If sIndex < 0 Then
                MsgBox("設定異常，請將 '控制器' 重新送電 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "站號設定")
                Exit Sub
            End If

            MsgBox("設定完成，請將 '控制器' 重新送電 !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "站號設定")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "站號設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnCOM1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCOM1.Click
        Dim str1 As String
        Dim sIndex As Integer
        Dim str_Res As String

        If cboCOM1.Text = "" Then
            MsgBox("COM1，沒有資料 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "COM1 設定")
            Exit Sub
        End If

        Try

            If Not GI_Mail.Rs232 Is Nothing Then
                If Not GI_Mail.Rs232.IsOpen Then
                    MsgBox("電腦通訊埠尚未開啟 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "COM1 設定")
                    Exit Sub
                End If
            Else
                MsgBox("電腦通訊埠尚未開啟 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "COM1 設定")
                Exit Sub
            End If

            ' The list position, not the displayed text, is sent. A value typed without selecting
            ' an item gives SelectedIndex -1, which becomes "-1" in the command.
            str1 = "isa7186e *b=" & cboCOM1.SelectedIndex & vbCr

            str_Res = SendData(str1, 0, str1.Length, 500)

            If str_Res = "" Then
                MsgBox("通訊異常 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "COM1 設定")
                Exit Sub
            End If

            ' Here success only means the reply contains the command name, not the new value.
            sIndex = str_Res.IndexOf("isa7186e")

            If sIndex < 0 Then
                MsgBox("設定異常，請將 '控制器' 重新送電 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "COM1 設定")
                Exit Sub
            End If

            MsgBox("設定完成，請將 '控制器' 重新送電 !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "COM1 設定")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "COM1 設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnCOM2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCOM2.Click
        Dim str1 As String
        Dim sIndex As Integer
        Dim str_Res As String

        If cboCOM2.Text = "" Then
            MsgBox("COM2，沒有資料 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "COM2 設定")
            Exit Sub
        End If

        Try

            If Not GI_Mail.Rs232 Is Nothing Then
                If Not GI_Mail.Rs232.IsOpen Then
                    MsgBox("電腦通訊埠尚未開啟 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "COM2 設定")
                    Exit Sub
                End If
            Else
                MsgBox("電腦通訊埠尚未開啟 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "COM2 設定")
                Exit Sub
            End If

            ' "2" is placed directly before the COM2 list position, so index 3 sends "*x=23".
            str1 = "isa7186e *x=2" & cboCOM2.SelectedIndex & vbCr

            str_Res = SendData(str1, 0, str1.Length, 500)

            If str_Res = "" Then
                MsgBox("通訊異常 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "COM2 設定")
                Exit Sub
            End If

            ' Same check as COM1: success means the reply contains the command name. Every
            ' successful write still asks the user to power-cycle the controller.
            sIndex = str_Res.IndexOf("isa7186e")

            If sIndex < 0 Then
                MsgBox("設定異常，請將 '控制器' 重新送電 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "COM2 設定")
                Exit Sub
            End If

            MsgBox("設定完成，請將 '控制器' 重新送電 !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "COM2 設定")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "COM2 設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
