Imports System.Threading

' Drives the program's own forms the way a user would, on a thread of its own for each test, so
' that every test gets fresh default instances (My.Forms) and its own message queue.
Friend Module Ui
    Friend ReadOnly Property Forms As Global.Shutdown_Delayer_Aero.My.MyProject.MyForms
        Get
            Return Global.Shutdown_Delayer_Aero.My.MyProject.Forms
        End Get
    End Property

    Friend Sub Run(ByVal test As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         test()
                                     Catch ex As Exception
                                         failure = ex
                                     Finally
                                         For Each open In Application.OpenForms.Cast(Of Form)().ToList()
                                             open.Dispose()
                                         Next
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Lets the message loop run (Timer1 ticks every second) until the condition holds.
    Friend Sub PumpUntil(ByVal condition As Func(Of Boolean))
        Dim limit = DateTime.Now.AddSeconds(10)
        Do Until condition() OrElse DateTime.Now > limit
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Assert.True(condition(), "timed out")
    End Sub

    ' Answers the next modal box (InputBox, MsgBox) from inside its own message loop.
    Friend Sub WhenDialogOpens(ByVal answer As Action(Of Form))
        Dim watch As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler watch.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                   If dialog Is Nothing Then Return
                                   watch.Dispose()
                                   answer(dialog)
                               End Sub
        watch.Start()
    End Sub

    Friend Sub Plan(ByVal action As String, ByVal hours As Integer, ByVal minutes As Integer, ByVal seconds As Integer)
        Forms.arret.txt_action.SelectedItem = action
        Forms.arret.txt_heures.Value = hours
        Forms.arret.txt_minutes.Value = minutes
        Forms.arret.txt_secondes.Value = seconds
        Forms.arret.cmd_programme.PerformClick()
    End Sub
End Module
