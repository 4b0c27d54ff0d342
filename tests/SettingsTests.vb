''' <summary>
''' Enters the settings through OLMain's Settings button and saves them with OK. It checks that
''' reopening shows the saved password, and that Cancel changes nothing. It also checks that the
''' registry holds the password in a form other than the plain text, and that a new OLMain restores
''' all values from the registry after they are cleared. A second test round-trips a long password
''' through the encryption.
''' </summary>
Public Class SettingsTests
    Private Shared Function Saved() As String()
        Return {OLMainMdl.Account, OLMainMdl.Password, OLMainMdl.EMailAddress, OLMainMdl.MailServer, OLMainMdl.FromName}
    End Function

    <Fact>
    Public Sub OkKeepsThemForTheNextStartAndCancelChangesNothing()
        Dim Values = {"acct", "pass word", "me@example.org", "localhost", "Me"}
        Using Main As New OLMain
            Main.Show()
            OnModal(Sub(F)
                        Dim S As OLSettings = F
                        S.Text1.Text = Values(0) : S.Text2.Text = Values(1) : S.Text3.Text = Values(2)
                        S.Text4.Text = Values(3) : S.Text5.Text = Values(4)
                        S.Command1.PerformClick()
                    End Sub, AddressOf Main.Command3.PerformClick)
            OnModal(Sub(F)
                        Dim S As OLSettings = F
                        Assert.Equal(Values(1), S.Text2.Text)
                        S.Text1.Text = "other" : S.Text2.Text = "other"
                        S.Command2.PerformClick()
                    End Sub, AddressOf Main.Command3.PerformClick)
        End Using
        Assert.Equal(Values, Saved())
        Assert.NotEqual(Values(1), RegFunctions.GetValue(OLMainMdl.RegistryKeyString, "Password"))
        ' Clearing the values proves that the next load reads them from the registry.
        OLMainMdl.Account = "" : OLMainMdl.Password = "" : OLMainMdl.EMailAddress = ""
        OLMainMdl.MailServer = "" : OLMainMdl.FromName = ""
        Using Main As New OLMain
            Main.Show()
        End Using
        Assert.Equal(Values, Saved())
    End Sub

    <Fact>
    Public Sub EncryptionWrapsTheKeyAndRoundTrips()
        Dim LongPassword = "a" & New String("x"c, 31) & "a" & "long password"
        Dim Encrypted = OLMainMdl.MyEncrypt(LongPassword)
        ' The 1st and 33rd characters are equal, and the result is expected to repeat at offsets 0
        ' and 64.
        Assert.Equal(Encrypted.Substring(0, 2), Encrypted.Substring(64, 2))
        Assert.Equal(LongPassword, OLMainMdl.MyDecrypt(Encrypted))
        Assert.Equal("", OLMainMdl.MyEncrypt(""))
        Assert.Equal("", OLMainMdl.MyDecrypt(""))
    End Sub
End Class
