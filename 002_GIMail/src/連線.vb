''' <summary>
''' Opens the shared serial port GI_Mail.Rs232 from the five settings in its boxes and remembers
''' them in My.Settings. On load, the boxes are filled from the saved settings. On connect, any open
''' port is closed, a new one is built and opened, and the values are saved only once Open succeeds.
''' Any parse or open error goes to one error box and leaves the settings as they were.
''' </summary>
Public Class 連線

    Private Sub 連線_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The machine's ports are offered, and a device path can still be typed.
        cboPort.Items.AddRange(IO.Ports.SerialPort.GetPortNames)
        cboPort.Text = My.Settings.ComPort
        cboSpeed.Text = My.Settings.ComSpeed
        cboData.Text = My.Settings.ComData
        cboCheck.Text = My.Settings.ComCheck
        cboStop.Text = My.Settings.ComStop

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btn連線_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn連線.Click

        If Trim(cboPort.Text) = "" Then
            MsgBox("通訊埠，沒有資料 !!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "連線")
            Exit Sub
        End If

        Try

            If Not GI_Mail.Rs232 Is Nothing Then
                If GI_Mail.Rs232.IsOpen Then GI_Mail.Rs232.Close()
            End If

            ' Enum.Parse accepts a member name such as None or a number such as 1. CInt throws on
            ' text that is not a number, and the Catch below handles it.
            GI_Mail.Rs232 = New IO.Ports.SerialPort(Trim(cboPort.Text), CInt(cboSpeed.Text), _
                [Enum].Parse(GetType(IO.Ports.Parity), cboCheck.Text), CInt(cboData.Text), _
                [Enum].Parse(GetType(IO.Ports.StopBits), cboStop.Text))
            GI_Mail.Rs232.Open()

            ' Saving comes after Open, so a failed connection never replaces the remembered port.
            My.Settings.ComPort = Trim(cboPort.Text)
            My.Settings.ComSpeed = cboSpeed.Text
            My.Settings.ComData = cboData.Text
            My.Settings.ComCheck = cboCheck.Text
            My.Settings.ComStop = cboStop.Text
            My.Settings.Save()

            MsgBox("電腦通訊埠已開啟 !!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "連線")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "連線", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
