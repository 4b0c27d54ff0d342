Option Strict Off
Option Explicit On
Friend Class OLMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Starts at -1, which matches no column, so the first header click always sorts ascending.
    ''' </summary>
    Dim SortColumn As Integer = -1
    Dim SortOrder As System.Windows.Forms.SortOrder
    ''' <summary>
    ''' Builds a mail whose body holds the account, the encrypted password, the recipients and the
    ''' message as KEY=value lines, then sends it through the configured server. Every outcome ends
    ''' in a message box.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim SendAccount As String = Account
        Dim SendPassword As String = Password
        Dim Numbers As String = Text2.Text
        Dim Message As String = Text1.Text
        ' Both fields are required. Focus goes to the recipients box even when only the message is
        ' missing.
        If Numbers = "" Or Message = "" Then
            MsgBox("You must supply the recipients and the message text...", MsgBoxStyle.Exclamation, "Insufficient Data")
            Text2.Focus()
            Exit Sub
        End If
        ' With no stored account, the first send only shows OLEval until AllowEvaluation is
        ' nonzero. That press sends nothing.
        If Account = "" Then
            If AllowEvaluation = 0 Then
                Dim Frm As New OLEval
                Frm.ShowDialog(Me)
                Exit Sub
            End If
            SendAccount = EVAL_ACCOUNT
            SendPassword = ""
            ' An evaluation send uses only the first recipient and the first 100 characters, so
            ' "0711;0722" becomes "0711".
            Numbers = Split(Numbers, ";")(0)
            Message = Strings.Left(Message, 100)
        End If
        Try
            Dim Mail As New System.Net.Mail.MailMessage(New System.Net.Mail.MailAddress(EMailAddress, FromName), New System.Net.Mail.MailAddress(MailAddressString))
            Mail.Body = "ACCOUNT=" & SendAccount & vbCrLf & "PASSWORD=" & MyEncrypt(SendPassword) & vbCrLf & "NUMBERS=" & Numbers & vbCrLf & "MESSAGE=" & Message
            Dim Client As New System.Net.Mail.SmtpClient(MailServer)
            Client.Send(Mail)
            MsgBox("The message was sent...", MsgBoxStyle.Information, "Message Sent")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Send Message")
        End Try
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim Frm As New OLTSSMSTemplates
        Frm.ShowDialog(Me)
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Dim Frm As New OLSettings
        Frm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Publishes this form through myFrmRef and loads the shared settings from the registry before
    ''' the contacts. The password is stored encrypted and held here as plain text.
    ''' </summary>
    Private Sub OLMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        myFrmRef = Me
        Account = GetValue(RegistryKeyString, "Account")
        Password = MyDecrypt(GetValue(RegistryKeyString, "Password"))
        EMailAddress = GetValue(RegistryKeyString, "EMailAddress")
        MailServer = GetValue(RegistryKeyString, "MailServer")
        FromName = GetValue(RegistryKeyString, "FromName")
        LoadContacts()
    End Sub

    ''' <summary>
    ''' Clears the list before refilling it, so a repeated call does not duplicate rows. A missing
    ''' file leaves the list empty.
    ''' </summary>
    Public Sub LoadContacts()
        Dim ContactsFileName As String = ContactsDirectory & "\" & "TSSMSContacts.txt"
        ListView1.Items.Clear()
        If IO.File.Exists(ContactsFileName) Then
            For Each LI As String In IO.File.ReadAllLines(ContactsFileName)
                ' Lines without a comma are skipped. The split stops at the first comma, so
                ' "Name,0711,x" gives the text "Name" and the second column "0711,x".
                If InStr(LI, ",") > 0 Then ListView1.Items.Add(New System.Windows.Forms.ListViewItem(Split(LI, ",", 2)))
            Next
        End If
    End Sub

    Private Sub ListView1_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' Only a repeat click on the column already sorted ascending turns it descending. Any
        ' other click, including a third on the same column, sorts ascending.
        If eventArgs.Column = SortColumn And SortOrder = System.Windows.Forms.SortOrder.Ascending Then
            SortOrder = System.Windows.Forms.SortOrder.Descending
        Else
            SortOrder = System.Windows.Forms.SortOrder.Ascending
        End If
        SortColumn = eventArgs.Column
        ListView1.ListViewItemSorter = New OLListViewSort.clsListviewSorter(SortColumn, SortOrder)
    End Sub

    Private Sub ListView1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' Appends the chosen contact's number, joined with ";", so "0911" followed by "0100" gives
        ' "0911;0100", the form that Command1_Click splits.
        If Text2.Text <> "" Then Text2.Text = Text2.Text & ";"
        Text2.Text = Text2.Text & ListView1.SelectedItems(0).SubItems(1).Text
    End Sub
End Class
