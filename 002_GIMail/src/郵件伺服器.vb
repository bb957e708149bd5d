''' <summary>
''' Runs a route trace to the host typed or picked in cboServer and lists each hop address it
''' returns. Five remembered hosts are loaded from settings on load and saved back on close, so the
''' combo box must hold at least five items by then. A new host is put first after a trace,
''' replacing the last entry so the count stays five.
''' </summary>
Public Class 郵件伺服器
    Private Sub 郵件伺服器_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblLoading.Visible = False
        cboServer.Items.Add(My.Settings.TraceRT1)
        cboServer.Items.Add(My.Settings.TraceRT2)
        cboServer.Items.Add(My.Settings.TraceRT3)
        cboServer.Items.Add(My.Settings.TraceRT4)
        cboServer.Items.Add(My.Settings.TraceRT5)
    End Sub
    Private Sub 郵件伺服器_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.TraceRT1 = cboServer.Items.Item(0).ToString
        My.Settings.TraceRT2 = cboServer.Items.Item(1).ToString
        My.Settings.TraceRT3 = cboServer.Items.Item(2).ToString
        My.Settings.TraceRT4 = cboServer.Items.Item(3).ToString
        My.Settings.TraceRT5 = cboServer.Items.Item(4).ToString
        My.Settings.Save()
    End Sub
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim i As Integer
        Dim s As trace.scan = New trace.scan
        btnStart.Enabled = False
        lblLoading.Visible = True

        txtIP.Text = ""
        ListResult.Items.Clear()
        s.target = cboServer.Text
        ' Lets the label and cleared controls repaint before the trace holds the UI thread.
        Application.DoEvents()

        Try
            ' Hops are numbered from 1, and txtIP ends showing the last hop.
            For Each ip As String In s.starttrace
                i = i + 1
                ListResult.Items.Add(i & ": " & ip)
                txtIP.Text = ip
            Next
            lblLoading.Visible = False
            btnStart.Enabled = True
            For i = 0 To cboServer.Items.Count - 1
                ' An empty or already listed host leaves the history unchanged.
                If cboServer.Items.Item(i).ToString = cboServer.Text Or cboServer.Text = "" Then Exit Sub
            Next
            cboServer.Items.RemoveAt(cboServer.Items.Count - 1)
            cboServer.Items.Insert(0, cboServer.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "錯誤", MessageBoxButtons.OK, MessageBoxIcon.Error)
            lblLoading.Visible = False
            btnStart.Enabled = True
        End Try
    End Sub
End Class
