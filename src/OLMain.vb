Option Strict Off
Option Explicit On
Friend Class OLMain
    Inherits System.Windows.Forms.Form
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim Frm As New OLTSSMSTemplates
        Frm.ShowDialog(Me)
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Dim Frm As New OLSettings
        Frm.ShowDialog(Me)
    End Sub

    Private Sub OLMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        myFrmRef = Me
        Account = GetValue(RegistryKeyString, "Account")
        Password = MyDecrypt(GetValue(RegistryKeyString, "Password"))
        EMailAddress = GetValue(RegistryKeyString, "EMailAddress")
        MailServer = GetValue(RegistryKeyString, "MailServer")
        FromName = GetValue(RegistryKeyString, "FromName")
    End Sub
End Class
