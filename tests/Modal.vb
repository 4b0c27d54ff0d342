<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Modal
    ' Presses Trigger, which opens a modal window, and uses that window with Act from a timer,
    ' as a user would; Act must close it. Returns when the window is closed.
    Public Sub OnModal(ByVal Act As Action(Of Form), ByVal Trigger As Action)
        Dim Failure As Exception = Nothing
        Dim Tmr As New Timer With {.Interval = 100}
        AddHandler Tmr.Tick, Sub()
                                 Dim Frm As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                 If Not Frm.Modal OrElse Not Frm.Visible Then Exit Sub
                                 Tmr.Stop()
                                 Try
                                     Act(Frm)
                                 Catch ex As Exception
                                     Failure = ex
                                     Frm.Close()
                                 End Try
                             End Sub
        Tmr.Start()
        Trigger()
        Tmr.Dispose()
        If Failure IsNot Nothing Then Throw New Exception("In the modal window", Failure)
    End Sub
End Module
