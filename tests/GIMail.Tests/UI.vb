Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's windows as a user would.</summary>
Module UI

    ''' <summary>Runs a test on a thread of its own, with its own default form instances.</summary>
    Sub Run(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim worker As New Threading.Thread(Sub()
                                               Try
                                                   body()
                                               Catch ex As Exception
                                                   failure = ExceptionDispatchInfo.Capture(ex)
                                               End Try
                                           End Sub)
        worker.SetApartmentState(Threading.ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Clicks a menu item of the main window and returns the child window it shows.</summary>
    Function Child(Of T As Form)(ByVal main As Form, ByVal item As ToolStripMenuItem) As T
        item.PerformClick()
        Return main.MdiChildren.OfType(Of T)().Single()
    End Function

    ''' <summary>Modal windows already answered, kept across nested calls.</summary>
    Private ReadOnly answered As New List(Of Form)

    ''' <summary>Does what opens modal windows, and hands each one to answer, which closes it.</summary>
    Sub WhileModal(ByVal open As Action, ByVal answer As Action(Of Form))
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each window As Form In Application.OpenForms
                                           If window.Modal AndAlso window.Visible AndAlso Not answered.Contains(window) Then
                                               answered.Add(window)
                                               timer.Stop()
                                               answer(window)
                                               timer.Start()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            open()
        End Using
    End Sub

    ''' <summary>Clicks, reads each message box that follows and closes it; returns their texts.</summary>
    Function Messages(ByVal click As Action) As List(Of String)
        Dim texts As New List(Of String)
        WhileModal(click, Sub(box)
                              texts.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box).ToString())
                              box.Close()
                          End Sub)
        Return texts
    End Function

End Module
