Imports GI_Mail

''' <summary>Talks to the controller stand-in on the virtual serial line that GIMAIL_PORT names.</summary>
Public Class ControllerTests

    ''' <summary>
    ''' Opens 連線 from the menu, records its five boxes as they were loaded, types the port, clicks
    ''' connect and closes the dialog. It returns the texts of the message boxes shown by the
    ''' connect click, and hands back the loaded box values through boxes.
    ''' </summary>
    Private Shared Function Connect(ByVal main As 主畫面, ByVal port As String, Optional ByRef boxes As String = Nothing) As List(Of String)
        Dim shown As List(Of String) = Nothing
        Dim filled As String = Nothing
        UI.WhileModal(Sub() main.Mem連線.PerformClick(),
                      Sub(window)
                          Dim dialog As 連線 = DirectCast(window, 連線)
                          filled = String.Join(",", dialog.cboPort.Text, dialog.cboSpeed.Text, dialog.cboData.Text, dialog.cboCheck.Text, dialog.cboStop.Text)
                          dialog.cboPort.Text = port
                          shown = UI.Messages(Sub() dialog.btn連線.PerformClick())
                          dialog.btnExit.PerformClick()
                      End Sub)
        ' The value is copied out after WhileModal returns because a ByRef parameter cannot be
        ' used inside the lambda.
        boxes = filled
        Return shown
    End Function

    <Fact>
    Public Sub ConnectsAndSetsWhatTheNextReadShows()
        UI.Run(Sub()
                   Dim port As String = Environment.GetEnvironmentVariable("GIMAIL_PORT")
                   With GI_Mail.My.Settings
                       .ComPort = "COM1" : .ComSpeed = "115200" : .ComData = "8" : .ComCheck = "None" : .ComStop = "1"
                   End With
                   Dim main As New 主畫面
                   main.Show()
                   Dim boxes As String = Nothing
                   Assert.Equal({"電腦通訊埠已開啟 !!"}, Connect(main, port, boxes))
                   ' The boxes show the settings written just above, in the order port, speed,
                   ' data bits, parity, stop bits.
                   Assert.Equal("COM1,115200,8,None,1", boxes)
                   Assert.True(GI_Mail.Rs232.IsOpen)
                   Assert.Equal(port, GI_Mail.My.Settings.ComPort)

                   Dim ports As 通訊埠 = UI.Child(Of 通訊埠)(main, main.Item通訊埠)
                   Assert.Equal({"讀取完成 !!"}, UI.Messages(Sub() ports.btn讀取.PerformClick()))
                   ' Each new value differs from the one read and stays in range. Station 255
                   ' wraps to 1, COM1 index 9 wraps to 0, and COM2 index 3 becomes 6, all within
                   ' the ten rates the controller accepts.
                   Dim station As Integer = CInt(ports.cboStation.Text) Mod 255 + 1
                   Dim com1 As Integer = (ports.cboCOM1.SelectedIndex + 1) Mod 10
                   Dim com2 As Integer = (ports.cboCOM2.SelectedIndex + 3) Mod 10

                   ports.cboStation.Text = station.ToString()
                   ports.cboCOM1.SelectedIndex = com1
                   ports.cboCOM2.SelectedIndex = com2
                   ' Each set button sends its own value and shows the same success text.
                   For Each button As Button In {ports.btn站號, ports.btnCOM1, ports.btnCOM2}
                       Assert.Equal({"設定完成，請將 '控制器' 重新送電 !!"}, UI.Messages(Sub() button.PerformClick()))
                   Next
                   ' The boxes are cleared so the next read has to fill them again from the
                   ' controller.
                   ports.cboStation.Text = "" : ports.cboCOM1.SelectedIndex = -1 : ports.cboCOM2.SelectedIndex = -1

                   ' The read's message is not checked here; only the refilled boxes are.
                   UI.Messages(Sub() ports.btn讀取.PerformClick())
                   Assert.Equal(station.ToString(), ports.cboStation.Text)
                   Assert.Equal(com1, ports.cboCOM1.SelectedIndex)
                   Assert.Equal(com2, ports.cboCOM2.SelectedIndex)

                   ' The address changes with the station, so an address left from an earlier run
                   ' cannot pass the check.
                   Dim address As String = "192.0.2." & station
                   Dim ip As 控制器IP = UI.Child(Of 控制器IP)(main, main.ItemIP)
                   ip.txtIP.Text = address
                   Assert.Equal({"設定完成，請將 '控制器' 重新送電 !!"}, UI.Messages(Sub() ip.btnIP.PerformClick()))
                   ' The settings are read directly. 13 is the length of the command including its
                   ' carriage return.
                   Assert.Contains("IP: " & address & vbCrLf, GI_Mail.SendData("isa7186e *p=" & Chr(13), 0, 13, 1000))

                   GI_Mail.Rs232.Close()
                   main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ButtonsRefuseAnEmptyBoxOrAClosedPort()
        UI.Run(Sub()
                   ' The port is closed first so every button below finds it closed, whatever an
                   ' earlier test left open.
                   If GI_Mail.Rs232 IsNot Nothing Then GI_Mail.Rs232.Close()
                   Dim main As New 主畫面
                   main.Show()
                   Dim ports As 通訊埠 = UI.Child(Of 通訊埠)(main, main.Item通訊埠)
                   Dim ip As 控制器IP = UI.Child(Of 控制器IP)(main, main.ItemIP)
                   Assert.Equal({"站號，沒有資料 !!"}, UI.Messages(Sub() ports.btn站號.PerformClick()))
                   ' The empty-box check comes before the port check, so these warnings appear
                   ' even though the port is closed.
                   Assert.Equal({"IP 位址，沒有資料 !!"}, UI.Messages(Sub() ip.btnIP.PerformClick()))

                   Assert.Equal({"電腦通訊埠尚未開啟 !!"}, UI.Messages(Sub() ports.btn讀取.PerformClick()))
                   ports.cboCOM1.SelectedIndex = 3
                   Assert.Equal({"電腦通訊埠尚未開啟 !!"}, UI.Messages(Sub() ports.btnCOM1.PerformClick()))
                   ip.txtIP.Text = "192.0.2.1"
                   Assert.Equal({"電腦通訊埠尚未開啟 !!"}, UI.Messages(Sub() ip.btnIP.PerformClick()))

                   ' An empty port name is refused before any port is touched.
                   Assert.Equal({"通訊埠，沒有資料 !!"}, Connect(main, ""))
                   main.Close()
               End Sub)
    End Sub

End Class
