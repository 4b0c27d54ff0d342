''' <summary>
''' Opens the templates window from OLMain, adds two templates and puts the first one's text into
''' the message. It reopens the window and deletes the second template. It then checks the saved
''' file.
''' </summary>
Public Class TemplatesTests
    <Fact>
    Public Sub AddSelectAndDeleteFromTheMainWindow()
        OLMainMdl.TemplateFileName = IO.Path.GetTempFileName()
        Using Main As New OLMain
            Main.Show()
            OnModal(Sub(F)
                        Dim T As OLTSSMSTemplates = F
                        T.Text1.Text = "no name"
                        ' Adding with the text "no name" but no label is refused with a warning
                        ' and adds nothing.
                        OnModal(Sub(Box)
                                    Assert.Equal("Insufficient Data", Box.Text)
                                    Box.Close()
                                End Sub, AddressOf T.Command3.PerformClick)
                        Assert.Equal(0, T.List1.Items.Count)
                        T.Text1.Text = "first text" : T.Text2.Text = "first" : T.Command3.PerformClick()
                        T.Text1.Text = "second text" : T.Text2.Text = "second" : T.Command3.PerformClick()
                        T.List1.SelectedIndex = 0
                        T.Command1.PerformClick()
                    End Sub, AddressOf Main.Command2.PerformClick)
            ' Choosing a template copies its text into the main window's message box.
            Assert.Equal("first text", Main.Text1.Text)
            OnModal(Sub(F)
                        Dim T As OLTSSMSTemplates = F
                        T.List1.SelectedIndex = 1
                        T.Command4.PerformClick()
                        Assert.Equal({"first"}, T.List1.Items.Cast(Of String)())
                        T.Command2.PerformClick()
                    End Sub, AddressOf Main.Command2.PerformClick)
        End Using
        ' The file keeps each template as a "%LABEL%" line followed by its text, and the deleted
        ' template is gone.
        Assert.Equal({"%LABEL%first", "first text"}, IO.File.ReadAllLines(OLMainMdl.TemplateFileName))
    End Sub
End Class
