''' <summary>
''' Creates the main form the way the application framework does and checks that its Load publishes
''' it as myFrmRef.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub TheApplicationFrameworkStartsWithOLMainAsMyFrmRef()
        Dim App As New Global.SMSStandalone.My.MyApplication
        Dim Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' This is called through reflection because OnCreateMainForm is not public.
        App.GetType().GetMethod("OnCreateMainForm", Flags).Invoke(App, Nothing)
        Using Main As OLMain = App.GetType().GetProperty("MainForm", Flags).GetValue(App)
            Main.Show()
            Assert.Same(Main, OLMainMdl.myFrmRef)
        End Using
    End Sub
End Class
