Imports System.IO

''' <summary>
''' The Noter tab.
''' </summary>
Public Class NoterTests
    <Fact>
    Public Sub NoterTabsOpenFromTheToolboxAndFromShowNoter()
        Ui.Run(Sub()
                   Dim split = Ui.Split()
                   ' The toolbox button opens a Noter in the second pane, and ShowNoter opens one
                   ' in the first pane.
                   split.btnNoter.RaiseClick()
                   Assert.IsType(Of Noter)(split.WebPages2.SelectedPage.Controls(0))
                   split.ShowNoter()
                   Assert.Equal("Noter", split.WebPages1.SelectedPage.Text)
                   Assert.IsType(Of Noter)(split.WebPages1.SelectedPage.Controls(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub NotesAreSavedAndOpenedAsWordDocumentsAndSentToANewTab()
        Dim document = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".docx")
        Ui.Run(Sub()
                   Dim split = Ui.Split()
                   split.ShowNoter()
                   Dim notes = CType(split.WebPages1.SelectedPage.Controls(0), Noter)
                   ' The ampersand and the line break give both the file round trip and the HTML
                   ' export something to encode.
                   notes.RadRichTextBox1.Text = "First & one" & vbCrLf & "Second"
                   ' The dialog's answer is scheduled before the click that shows it, because the
                   ' dialog blocks until it is answered.
                   User.ChooseFile(notes.S, document)
                   notes.ButtonItem3.RaiseClick()
                   ' Clearing the text first makes the later equality prove that the text came
                   ' back from the file.
                   notes.RadRichTextBox1.Text = ""
                   User.ChooseFile(notes.O, document)
                   notes.ButtonItem2.RaiseClick()
                   Assert.Equal("First & one" & vbCrLf & "Second", notes.RadRichTextBox1.Text)

                   ' The notes go to a new tab in the main window, with one paragraph per line and
                   ' the ampersand written as &amp;.
                   notes.ButtonItem4.RaiseClick()
                   Dim main = Light.My.MyProject.Forms.MainBrowser.WebPages
                   Dim sent = CType(main.SelectedPage.Controls(0), WebKit.WebKitBrowser).DocumentText
                   Assert.Contains("<p>First &amp; one</p>", sent)
                   Assert.Contains("<p>Second</p>", sent)

                   ' Saving to this path is expected to fail, and a message box captioned Light
                   ' must appear and have its text captured.
                   User.ChooseFile(notes.S, "/proc/notes.docx")
                   Dim said = User.Answer("Light")
                   notes.ButtonItem3.RaiseClick()
                   Assert.NotNull(said())
               End Sub)
        File.Delete(document)
    End Sub

    <Fact>
    Public Sub SpellCheckShowsTheUnknownWordsWithSuggestions()
        Ui.Run(Sub()
                   Dim split = Ui.Split()
                   split.ShowNoter()
                   Dim notes = CType(split.WebPages1.SelectedPage.Controls(0), Noter)
                   notes.RadRichTextBox1.Text = "Helo wrld, this is fine"
                   ' The test expects one message that starts with the first unknown word, gives
                   ' suggestions after each unknown word and leaves correct words out.
                   Dim said = User.Answer("Spell check")
                   notes.ButtonItem5.RaiseClick()
                   Assert.StartsWith("Helo: ", said())
                   Assert.Contains("Hello", said())
                   Assert.Contains("wrld: ", said())
                   Assert.DoesNotContain("fine", said())
               End Sub)
    End Sub
End Class
