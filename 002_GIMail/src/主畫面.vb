Option Explicit On

Public Class 主畫面


    Private Sub 主畫面_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Applies the stored position and size, whatever values the settings currently hold.
        Me.SetBounds(My.Settings.Main_FormX, My.Settings.Main_FormY, My.Settings.Main_FormWidth, My.Settings.Main_FormHeight)

    End Sub
    Private Sub 主畫面_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Minimized or maximized, the window's normal bounds are kept, so the next start shows it.
        Dim normal As System.Drawing.Rectangle = If(Me.WindowState = FormWindowState.Normal, Me.Bounds, Me.RestoreBounds)
        My.Settings.Main_FormX = normal.X
        My.Settings.Main_FormY = normal.Y
        My.Settings.Main_FormWidth = normal.Width
        My.Settings.Main_FormHeight = normal.Height
        ' Writes the bounds to disk so they survive until the next start.
        My.Settings.Save()
        e.Cancel = False

    End Sub


#Region "Menu Click Function"

    Private Sub ItemModbus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemModbus.Click

        ItemModbus.Checked = True

    End Sub
    Private Sub ItemFX2N_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemFX2N.Click

    End Sub

    Private Sub Item通訊埠_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item通訊埠.Click

        通訊埠.MdiParent = Me
        通訊埠.Show()

    End Sub
    Private Sub ItemIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemIP.Click

        控制器IP.MdiParent = Me
        控制器IP.Show()

    End Sub

    Private Sub Item內容_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item內容.Click

        Try
            ' The relative file name is resolved against the current working directory, so a
            ' missing file or viewer lands in the error box below.
            System.Diagnostics.Process.Start("Manual.chm")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "內容", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub
    Private Sub Item關於_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item關於.Click

        ' A new dialog is made on each click and shown modally, so the main window waits until it
        ' closes.
        Dim About As New 關於
        About.ShowDialog()

    End Sub

    Private Sub Mem連線_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mem連線.Click

        Dim Connect As New 連線
        Connect.ShowDialog()

    End Sub
    Private Sub Item郵件伺服器_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item郵件伺服器.Click

        郵件伺服器.MdiParent = Me
        郵件伺服器.Show()

    End Sub
    Private Sub Item傳送郵件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item傳送郵件.Click


    End Sub

    Private Sub Mem結束_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mem結束.Click

        ' Closing runs the FormClosing handler above, which saves the window bounds.
        Me.Close()

    End Sub

#End Region

End Class
