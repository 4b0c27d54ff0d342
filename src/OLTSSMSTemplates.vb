Option Strict Off
Option Explicit On
Friend Class OLTSSMSTemplates
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Template texts, kept parallel by index to TNL and to the List1 items while loaded. TNCnt
    ''' counts the used slots, and the arrays always keep one spare slot at the end.
    ''' </summary>
    Dim TNA() As String
    Dim TNL() As String
    Dim TNCnt As Short = 0
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        If List1.SelectedIndex = -1 Then
            MsgBox("There is no template selected...", MsgBoxStyle.Exclamation, "No Template Selected")
            List1.Focus()
            Exit Sub
        Else
            ' The list index maps straight into TNA because LoadTemplates adds items to List1 in
            ' the same order that it fills the arrays.
            myFrmRef.Text1.Text = TNA(List1.SelectedIndex)
            Me.Close()
        End If
    End Sub
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        If Text1.Text = "" Or Text2.Text = "" Then
            MsgBox("You must supply the template text and a template name...", MsgBoxStyle.Exclamation, "Insufficient Data")
            Text1.Focus()
            Exit Sub
        End If
        ' Puts the new template in the spare slot and grows the arrays so a spare slot remains.
        ' Line breaks become spaces because the file stores each text on a single line.
        TNCnt = TNCnt + 1
        ReDim Preserve TNA(TNCnt)
        ReDim Preserve TNL(TNCnt)
        TNA(TNCnt - 1) = Replace(Text1.Text, vbCrLf, " ")
        TNL(TNCnt - 1) = "%LABEL%" & Text2.Text
        ' Saving and then reloading rebuilds List1 and both arrays from the file, which keeps
        ' their indexes aligned.
        SaveTemplates()
        LoadTemplates()
        Text1.Text = ""
        Text2.Text = ""
        List1.Focus()

    End Sub

    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        If List1.SelectedIndex = -1 Then
            MsgBox("There is no template selected...", MsgBoxStyle.Exclamation, "No Template Selected")
            List1.Focus()
            Exit Sub
        End If
        ' Deletion only marks the entry. SaveTemplates skips marked entries, so the reload drops
        ' them.
        TNA(List1.SelectedIndex) = "**DELETED**"
        SaveTemplates()
        LoadTemplates()
        List1.Focus()
    End Sub

    Private Sub TSSMSTemplates_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LoadTemplates()
    End Sub

    ''' <summary>
    ''' Rebuilds all state from the file. A line starting with %LABEL% opens an entry, and the next
    ''' line is its text. Shorter lines and lines without the prefix are skipped. A missing file
    ''' leaves an empty list. A read error is reported, and whatever was read before it is kept.
    ''' </summary>
    Public Sub LoadTemplates()
        Dim LI As String
        Dim SRdr As IO.StreamReader
        TNCnt = 0
        ReDim TNA(TNCnt)
        ReDim TNL(TNCnt)
        List1.Items.Clear()
        Try
            If IO.File.Exists(TemplateFileName) Then
                SRdr = New IO.StreamReader(TemplateFileName)
                Do While SRdr.Peek <> -1
                    LI = SRdr.ReadLine
                    If Len(LI) >= 7 Then
                        If LI.Substring(0, 7) = "%LABEL%" Then
                            TNCnt = TNCnt + 1
                            ReDim Preserve TNA(TNCnt)
                            ReDim Preserve TNL(TNCnt)
                            TNL(TNCnt - 1) = LI
                            List1.Items.Add(Replace(LI, "%LABEL%", ""))
                            TNA(TNCnt - 1) = SRdr.ReadLine
                        End If
                    End If
                Loop
                SRdr.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & TemplateFileName & vbCrLf & "The template file could not be accessed...", MsgBoxStyle.Exclamation, "Open Template File")
        End Try
    End Sub

    Public Sub SaveTemplates()
        Dim SavWtr As IO.StreamWriter
        Try
            ' Passing False overwrites the whole file, so every entry that is not marked must be
            ' in the arrays before saving.
            SavWtr = New IO.StreamWriter(TemplateFileName, False)
            For X As Short = 0 To TNCnt - 1
                If TNA(X) <> "**DELETED**" Then
                    SavWtr.WriteLine(TNL(X))
                    SavWtr.WriteLine(TNA(X))
                End If
            Next
            SavWtr.Close()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & TemplateFileName & vbCrLf & "Possibly you do not have sufficient permission...", MsgBoxStyle.Exclamation, "Save Template File")
        End Try
    End Sub


End Class
