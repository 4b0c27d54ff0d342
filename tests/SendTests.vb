''' <summary>
''' Each test gets a new instance, a local SMTP server on port 25 and a shown OLMain with an account
''' and two recipients. PressSend clicks Send and answers the resulting window through OnModal, then
''' reports its title. Body checks that exactly one mail arrived and returns its lines. Sends
''' without an account must first pass through OLEval, and they carry only the first recipient and
''' 100 characters of text. Failures must show a warning and deliver nothing.
''' </summary>
Public Class SendTests
    Implements IDisposable
    Private ReadOnly Server As SimpleSmtpServer = SimpleSmtpServer.Start(25)
    Private ReadOnly Main As New OLMain

    Public Sub New()
        Main.Show()
        OLMainMdl.Account = "acct" : OLMainMdl.Password = "pw" : OLMainMdl.AllowEvaluation = 0
        OLMainMdl.EMailAddress = "me@example.org" : OLMainMdl.FromName = "Me" : OLMainMdl.MailServer = "localhost"
        Main.Text2.Text = "0711;0722"
        ' The 120 characters exceed the evaluation cut of 100, so truncation is visible.
        Main.Text1.Text = New String("x"c, 120)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        Server.Dispose()
    End Sub

    ' Presses "Send message" and answers the window it opens with Answer; returns that window's title.
    Private Function PressSend(ByVal Answer As Action(Of Form)) As String
        Dim Title As String = Nothing
        OnModal(Sub(F)
                    Title = F.Text
                    Answer(F)
                End Sub, AddressOf Main.Command1.PerformClick)
        Return Title
    End Function

    Private Function Body() As String()
        Assert.Equal(1, Server.ReceivedEmailCount)
        Dim Mail = Server.ReceivedEmail(0)
        Assert.Equal("me@example.org", Mail.FromAddress.Address)
        Assert.Equal(OLMainMdl.MailAddressString, Mail.ToAddresses(0).Address)
        ' Carriage returns and trailing whitespace are removed, so only the KEY=value lines
        ' remain.
        Return Mail.MessageParts(0).BodyData.Replace(vbCr, "").TrimEnd().Split(vbLf)
    End Function

    <Fact>
    Public Sub WithAnAccountMailsAllNumbersAndTheWholeText()
        Assert.Equal("Message Sent", PressSend(Sub(F) F.Close()))
        Assert.Equal({"ACCOUNT=acct", "PASSWORD=" & OLMainMdl.MyEncrypt("pw"), "NUMBERS=0711;0722", "MESSAGE=" & Main.Text1.Text}, Body())
    End Sub

    <Fact>
    Public Sub WithoutAnAccountOnlyOLEvalsFirstButtonAllowsAnEvaluationMessage()
        OLMainMdl.Account = ""
        ' OLEval's second button leaves evaluation off. The first button turns it on, but that
        ' send still ends without a mail.
        Assert.Equal("Evaluation", PressSend(Sub(F) DirectCast(F, OLEval).Command2.PerformClick()))
        Assert.Equal(0, OLMainMdl.AllowEvaluation)
        Assert.Equal("Evaluation", PressSend(Sub(F) DirectCast(F, OLEval).Command1.PerformClick()))
        Assert.Equal(0, Server.ReceivedEmailCount)
        Assert.Equal("Message Sent", PressSend(Sub(F) F.Close()))
        Assert.Equal({"ACCOUNT=Evaluation", "PASSWORD=", "NUMBERS=0711", "MESSAGE=" & New String("x"c, 100)}, Body())
    End Sub

    <Fact>
    Public Sub EmptyRecipientsOrAMailFailureOnlyShowAWarning()
        Main.Text2.Text = ""
        Assert.Equal("Insufficient Data", PressSend(Sub(F) F.Close()))
        Main.Text2.Text = "0711"
        OLMainMdl.MailServer = ""
        ' An empty server name makes the send fail, so the title is the error box's.
        Assert.Equal("Send Message", PressSend(Sub(F) F.Close()))
        Assert.Equal(0, Server.ReceivedEmailCount)
    End Sub
End Class
