Option Strict Off
Option Explicit On
Friend Class OLSettings
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Updates the shared values first, so the main window uses them at once, and creates the key
    ''' before writing. Only the password is encrypted in the registry.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Account = Text1.Text
        Password = Text2.Text
        EMailAddress = Text3.Text
        MailServer = Text4.Text
        FromName = Text5.Text
        CreateNewKey(RegistryKeyString)
        SetValue(RegistryKeyString, "Account", Account)
        SetValue(RegistryKeyString, "Password", MyEncrypt(Password))
        SetValue(RegistryKeyString, "EMailAddress", EMailAddress)
        SetValue(RegistryKeyString, "MailServer", MailServer)
        SetValue(RegistryKeyString, "FromName", FromName)
        Me.Close()
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        ' Closes without touching the shared values or the registry.
        Me.Close()
    End Sub

    Private Sub OLSettings_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Fills the boxes from the shared values, so the password shows as plain text.
        Text1.Text = Account
        Text2.Text = Password
        Text3.Text = EMailAddress
        Text4.Text = MailServer
        Text5.Text = FromName
    End Sub
End Class
