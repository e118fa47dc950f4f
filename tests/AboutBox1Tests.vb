''' <summary>
''' Opens Form1 and clicks the toolbar button that opens AboutBox1, where an Answers step joins
''' every control's text with "|" and presses "&amp;OK". The asserts then find the title, the
''' version and the instruction texts in that joined string.
''' </summary>
Public Class AboutBox1Tests
    Inherits WorkFolder

    <Fact>
    Sub HowToShowsTitleVersionAndInstructionsAndClosesOnOK()
        Dim form = Open()
        Dim shown As String = ""
        Dim dialogs = New Answers().Answer("AboutBox1", Sub(f)
                                                            shown = String.Join("|", f.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                                            Answers.Press(f, "&OK")
                                                        End Sub)
        form.ToolStripButton1.PerformClick()
        Assert.True(dialogs.Finish())
        Assert.Contains("mFolderHider|Version 1.0.0.0|Hide: ", shown)
        Assert.Contains("Unhide", shown)
        Assert.Contains("Password", shown)
        form.Close()
    End Sub
End Class
