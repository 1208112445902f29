' Stand-in for Telerik WinControls' rich text editor (Telerik.WinControls.RichTextBox and its file
' formats) and its spell checker, which can't be had here. Word documents are read and written by the
' DocumentFormat.OpenXml package and words are checked by the WeCantSpell.Hunspell package against
' Debian's en_US Hunspell dictionary (package hunspell-en-us).
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Wordprocessing
Imports Telerik.WinControls.RichTextBox.Model
Imports WeCantSpell.Hunspell

Namespace Telerik.WinControls.RichTextBox.Model

    ''' <summary>
    ''' A document: its paragraphs of plain text.
    ''' </summary>
    Public Class RadDocument
        Friend ReadOnly Paragraphs As New List(Of String)
    End Class

End Namespace

Namespace Telerik.WinControls.RichTextBox

    ''' <summary>
    ''' An editable text box; each line is a paragraph of its Document.
    ''' </summary>
    Public Class RadRichTextBox
        Inherits TextBox

        Public Sub New()
            Multiline = True
            AcceptsReturn = True
            ScrollBars = ScrollBars.Vertical
        End Sub

        Public Property Document As RadDocument
            Get
                Dim result As New RadDocument()
                result.Paragraphs.AddRange(Text.Replace(vbCr, "").Split(CChar(vbLf)))
                Return result
            End Get
            Set(value As RadDocument)
                Text = String.Join(vbCrLf, value.Paragraphs)
            End Set
        End Property
    End Class

End Namespace

Namespace Telerik.WinControls.RichTextBox.FileFormats.OpenXml.Docx

    ''' <summary>
    ''' Reads and writes Word documents, one Word paragraph for each paragraph.
    ''' </summary>
    Public Class DocxFormatProvider
        Public Function Import(input As Stream) As RadDocument
            Dim result As New RadDocument()
            Using word = WordprocessingDocument.Open(input, False)
                result.Paragraphs.AddRange(word.MainDocumentPart.Document.Body.Elements(Of Paragraph)().Select(Function(p) p.InnerText))
            End Using
            Return result
        End Function

        Public Sub Export(document As RadDocument, output As Stream)
            Using word = WordprocessingDocument.Create(output, WordprocessingDocumentType.Document)
                Dim paragraphs = document.Paragraphs.Select(Function(p) New Paragraph(New Run(New Text(p) With {.Space = SpaceProcessingModeValues.Preserve})))
                word.AddMainDocumentPart().Document = New Wordprocessing.Document(New Body(paragraphs))
            End Using
        End Sub
    End Class

End Namespace

Namespace Telerik.WinControls.RichTextBox.FileFormats.Html

    ''' <summary>
    ''' Writes a document as an HTML page, one p element for each paragraph.
    ''' </summary>
    Public Class HtmlFormatProvider
        Public Function Export(document As RadDocument) As String
            Return New XElement("html", New XElement("body", document.Paragraphs.Select(Function(p) New XElement("p", p)))).ToString()
        End Function
    End Class

End Namespace

Namespace Telerik.WinControls.UI

    ''' <summary>
    ''' Checks each word of a text box and shows the unknown words with their suggestions.
    ''' </summary>
    Public Class RadSpellChecker
        Inherits Component

        Private Shared ReadOnly Words As New Lazy(Of WordList)(Function() WordList.CreateFromFiles("/usr/share/hunspell/en_US.dic"))

        Public Sub Check(box As Telerik.WinControls.RichTextBox.RadRichTextBox)
            Dim unknown = Regex.Matches(box.Text, "[\p{L}']+").Cast(Of Match)().Select(Function(m) m.Value.Trim("'"c)).
                Where(Function(word) word <> "" AndAlso Not Words.Value.Check(word)).Distinct().ToList()
            Dim report = If(unknown.Count = 0, "No spelling mistakes were found.",
                String.Join(vbCrLf, unknown.Select(Function(word) word & ": " & String.Join(", ", Words.Value.Suggest(word)))))
            MessageBox.Show(report, "Spell check")
        End Sub
    End Class

End Namespace
