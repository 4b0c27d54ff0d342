' Shows a notice explaining the evaluation limits and lets the user choose whether to continue in
' evaluation mode. Command1 sets AllowEvaluation to True and closes the form, while Command2 only
' closes it, so after the form closes AllowEvaluation reflects the user's choice.
Option Strict Off
Option Explicit On
Friend Class OLEval
	Inherits System.Windows.Forms.Form

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' The flag is set before Close, so it already holds True once the form has closed.
        AllowEvaluation = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Declining leaves AllowEvaluation as it was rather than resetting it to False.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub OLEval_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The first assignment replaces any existing text, and each later line appends a paragraph
        ' followed by a blank line.
        Text1.Text = "This is an evaluation version of the software." & vbCrLf & vbCrLf
        Text1.Text = Text1.Text & "You may send a limited number of messages using this evaluation version. Evaluation messages are limited to 100 characters." & vbCrLf & vbCrLf
        Text1.Text = Text1.Text & "The evaluation version only accepts the first recipient you supply." & vbCrLf & vbCrLf
        Text1.Text = Text1.Text & "Enter an account and password using the settings button to turn this evaluation version into a full live version." & vbCrLf & vbCrLf
        Text1.Text = Text1.Text & "If you want to continue and send the message in evaluation mode, choose the appropriate button below and click on the send message button again." & vbCrLf & vbCrLf

    End Sub
End Class
