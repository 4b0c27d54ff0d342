Option Strict Off
Option Explicit On
Friend Class OLMain
    Inherits System.Windows.Forms.Form
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim Frm As New OLTSSMSTemplates
        Frm.ShowDialog(Me)
    End Sub

    Private Sub OLMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        myFrmRef = Me
    End Sub
End Class
