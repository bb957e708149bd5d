Imports GI_Mail

Public Class MailServerTests

    <Fact>
    Public Sub TracesALocalNameAndKeepsItAmongTheRecentServers()
        UI.Run(Sub()
                   ' Five saved names fill the recent-server list, in TraceRT1 to TraceRT5 order.
                   Dim recent As String() = {"one.test", "two.test", "three.test", "four.test", "five.test"}
                   GI_Mail.My.Settings.TraceRT1 = recent(0) : GI_Mail.My.Settings.TraceRT2 = recent(1) : GI_Mail.My.Settings.TraceRT3 = recent(2)
                   GI_Mail.My.Settings.TraceRT4 = recent(3) : GI_Mail.My.Settings.TraceRT5 = recent(4)
                   Dim main As New 主畫面
                   main.Show()
                   Dim window As 郵件伺服器 = UI.Child(Of 郵件伺服器)(main, main.Item郵件伺服器)
                   Assert.Equal(recent, window.cboServer.Items.Cast(Of String)().ToArray())

                   ' The echo requests that the trace sends to this machine are seen here too.
                   Dim listener As New Net.Sockets.Socket(Net.Sockets.AddressFamily.InterNetwork, Net.Sockets.SocketType.Raw, Net.Sockets.ProtocolType.Icmp)
                   ' Binding to loopback limits the raw listener to traffic on this machine. Like
                   ' the trace itself, it needs raw-socket rights.
                   listener.Bind(New Net.IPEndPoint(Net.IPAddress.Loopback, 0))
                   window.cboServer.Text = "localhost"
                   window.btnStart.PerformClick()
                   Dim packet As Byte() = New Byte(1023) {}
                   ' If no echo request arrives within a second, Receive throws and the test
                   ' fails.
                   listener.ReceiveTimeout = 1000
                   ' A raw IPv4 socket includes the IP header. Its length is the low nibble of
                   ' byte 0 times four, for example 5 gives 20, and that locates the ICMP type.
                   ' The loop skips packets until it finds an echo request, type 8.
                   Do
                       listener.Receive(packet)
                   Loop Until packet((packet(0) And &HF) * 4) = 8
                   listener.Close()
                   ' Byte 8 of the IPv4 header holds the time-to-live.
                   Assert.Equal(1, packet(8)) ' the first probe's time-to-live: the first hop

                   ' The trace target is the first address the resolver gives for localhost, and
                   ' the window shows it in txtIP.
                   Dim target As String = Net.Dns.GetHostEntry("localhost").AddressList(0).ToString()
                   Assert.Equal(target, window.txtIP.Text)
                   ' The last result line is the target itself, numbered with the count of lines.
                   Assert.Equal(window.ListResult.Items.Count & ": " & target, window.ListResult.Items(window.ListResult.Items.Count - 1))
                   Assert.Equal("1: ", window.ListResult.Items(0).ToString().Substring(0, 3))
                   ' The new name goes to the front and the oldest, five.test, drops off, so the
                   ' list keeps five entries.
                   Assert.Equal({"localhost", "one.test", "two.test", "three.test", "four.test"}, window.cboServer.Items.Cast(Of String)().ToArray())

                   window.Close()
                   ' Closing the window writes the list back to the settings, which the reopened
                   ' window then reads.
                   Assert.Equal("localhost", GI_Mail.My.Settings.TraceRT1)
                   Assert.Equal("four.test", GI_Mail.My.Settings.TraceRT5)
                   window = UI.Child(Of 郵件伺服器)(main, main.Item郵件伺服器)
                   Assert.Equal("localhost", window.cboServer.Items(0))

                   ' A name already listed leaves the list as it is.
                   window.cboServer.Text = "localhost"
                   window.btnStart.PerformClick()
                   Assert.Equal({"localhost", "one.test", "two.test", "three.test", "four.test"}, window.cboServer.Items.Cast(Of String)().ToArray())
                   main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ANameThatDoesNotResolveShowsTheErrorAndLeavesTheButtonReady()
        UI.Run(Sub()
                   Dim main As New 主畫面
                   main.Show()
                   Dim window As 郵件伺服器 = UI.Child(Of 郵件伺服器)(main, main.Item郵件伺服器)
                   ' Two dots in a row make a name that cannot resolve, so the lookup fails and no
                   ' result lines appear.
                   window.cboServer.Text = "bad..name"
                   Dim shown As List(Of String) = UI.Messages(Sub() window.btnStart.PerformClick())
                   Assert.Single(shown)
                   Assert.Contains("bad..name", shown(0))
                   ' After the failure the window is idle again: the button is enabled, the
                   ' loading label is hidden and there are no results.
                   Assert.True(window.btnStart.Enabled)
                   Assert.False(window.lblLoading.Visible)
                   Assert.Empty(window.ListResult.Items)
                   main.Close()
               End Sub)
    End Sub

End Class
