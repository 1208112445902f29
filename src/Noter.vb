Imports Telerik.WinControls.RichTextBox
Imports Telerik.WinControls.RichTextBox.FileFormats.Html
Imports Telerik.WinControls.RichTextBox.Model
Imports Telerik.WinControls.RichTextBox.FileFormats
Imports Telerik.WinControls.RichTextBox.FileFormats.Xaml
Imports Telerik.WinControls.RichTextBox.FileFormats.OpenXml
Imports Telerik.WinControls.RichTextBox.FileFormats.OpenXml.Docx
Imports Telerik.WinControls.RichTextBox.FileFormats.Rtf
Imports Telerik.WinControls.RichTextBox.FileFormats.Csv
Imports Telerik.WinControls.UI
Imports System.IO

Public Class Noter
    ''' <summary>
    ''' Opens a new tab and then casts the first control of the selected page to WebKitBrowser, so
    ''' NewTab must run first; the browser then shows the editor's content exported as HTML.
    ''' </summary>
    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        With MainBrowser
            Dim provider As HtmlFormatProvider = New HtmlFormatProvider()

            .NewTab()
            CType(.WebPages.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).DocumentText = provider.Export(RadRichTextBox1.Document)
        End With
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Try
            ' Saves the editor's document in DOCX format, and any export or stream error is
            ' reported in a message box rather than raised.
            Dim provider As New DocxFormatProvider()

            ' Nothing is written unless ShowDialog returns OK.
            If S.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' The Using block closes the stream even when Export throws partway.
                Using output As Stream = S.OpenFile()
                    provider.Export(RadRichTextBox1.Document, output)
                End Using
            End If
        Catch ex As Exception
            Telerik.WinControls.RadMessageBox.Show(ex.Message, "Light", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
        End Try
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        Try
            ' Loads a DOCX file into the editor, and failures only produce a message box.
            Dim provider As New DocxFormatProvider()

            If O.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The file is opened read-only and is closed once Import finishes or fails.
                Using input As FileStream = New FileStream(O.FileName, FileMode.Open, FileAccess.Read)
                    ' The editor's document is replaced only after Import returns, so on a failed
                    ' import the current content stays in place.
                    RadRichTextBox1.Document = provider.Import(input)
                End Using
            End If
        Catch ex As Exception
            Telerik.WinControls.RadMessageBox.Show(ex.Message, "Light", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
        End Try
    End Sub

    Private Sub ButtonItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        ' Runs the spell checker against the editor's current document.
        Me.RadSpellChecker1.Check(Me.RadRichTextBox1)
    End Sub
End Class
