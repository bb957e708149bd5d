Imports GI_Mail

Public Class MainWindowTests

    <Fact>
    Public Sub BoundsAreRestoredAfterClosingThrough結束()
        UI.Run(Sub()
                   Dim main As New 主畫面
                   main.Show()
                   ' The bounds are set away from any default so that restoring them can be seen.
                   main.SetBounds(40, 30, 700, 500)
                   ' Closing through the 結束 menu item must dispose the window and keep its bounds,
                   ' which a new 主畫面 applies when shown.
                   main.Mem結束.PerformClick()
                   Assert.True(main.IsDisposed)

                   Dim again As New 主畫面
                   again.Show()
                   Assert.Equal(New Drawing.Rectangle(40, 30, 700, 500), again.Bounds)
                   again.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ModbusStaysCheckedWhenClicked()
        UI.Run(Sub()
                   Dim main As New 主畫面
                   main.Show()
                   ' Checked is read right after the click, so any handler must leave the item
                   ' checked.
                   main.ItemModbus.PerformClick()
                   Assert.True(main.ItemModbus.Checked)
                   main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndCloses()
        UI.Run(Sub()
                   Dim main As New 主畫面
                   main.Show()
                   Dim version As String = Nothing
                   Dim about As 關於 = Nothing
                   UI.WhileModal(Sub() main.Item關於.PerformClick(),
                                 Sub(window)
                                     about = DirectCast(window, 關於)
                                     version = about.LabelVersion.Text
                                     about.btnExit.PerformClick()
                                 End Sub)
                   ' The label holds "版本:", two spaces, then four dot-separated numbers.
                   Assert.Matches("^版本:  \d+\.\d+\.\d+\.\d+$", version)
                   ' A form shown with ShowDialog is hidden rather than disposed when closed, so
                   ' either state passes.
                   Assert.True(about.IsDisposed OrElse Not about.Visible)
                   main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ManualIsACompiledHelpFileBesideTheProgram()
        ' CodeBase gives the assembly's location as a URI, and LocalPath turns it into the path of
        ' the program's folder.
        Dim folder As String = IO.Path.GetDirectoryName(New Uri(GetType(主畫面).Assembly.CodeBase).LocalPath)
        Dim head As Byte() = New Byte(3) {}
        Using manual As IO.FileStream = IO.File.OpenRead(IO.Path.Combine(folder, "Manual.chm"))
            manual.Read(head, 0, 4)
        End Using
        ' A compiled help file begins with the four ASCII bytes ITSF.
        Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(head))
    End Sub

End Class
