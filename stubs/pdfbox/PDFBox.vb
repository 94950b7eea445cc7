' STAND-IN for the PDFBox library (namespaces org.apache.pdfbox.pdmodel and org.apache.pdfbox.util).
' PDFBox itself is not served by any package registry, so this small library offers only the
' members the program calls (PDDocument.load, PDDocument.close, PDFTextStripper.getText) and hands
' the text extraction to the PdfPig package (UglyToad.PdfPig).
Imports System
Imports System.Text
Imports UglyToad.PdfPig

Namespace org.apache.pdfbox.pdmodel
    ''' <summary>An opened PDF file.</summary>
    Public Class PDDocument
        Friend ReadOnly Dokument As PdfDocument

        Private Sub New(dokument As PdfDocument)
            Me.Dokument = dokument
        End Sub

        ''' <summary>Opens the PDF file at the given path.</summary>
        Public Shared Function load(input As String) As PDDocument
            Return New PDDocument(PdfDocument.Open(input))
        End Function

        Public Sub close()
            Dokument.Dispose()
        End Sub
    End Class
End Namespace

Namespace org.apache.pdfbox.util
    ''' <summary>Takes the plain text out of a PDDocument, page after page.</summary>
    Public Class PDFTextStripper
        Public Function getText(doc As org.apache.pdfbox.pdmodel.PDDocument) As String
            Dim tekst As New StringBuilder()
            For Each strona In doc.Dokument.GetPages()
                Dim linia As New StringBuilder()
                Dim ostatnieY As Double = Double.NaN
                For Each slowo In strona.GetWords()
                    Dim y As Double = slowo.BoundingBox.Bottom
                    If Not Double.IsNaN(ostatnieY) AndAlso Math.Abs(y - ostatnieY) > 1 Then
                        tekst.Append(linia.ToString()).Append(vbCrLf)
                        linia.Clear()
                    End If
                    If linia.Length > 0 Then linia.Append(" "c)
                    linia.Append(slowo.Text)
                    ostatnieY = y
                Next
                tekst.Append(linia.ToString()).Append(vbCrLf)
            Next
            Return tekst.ToString()
        End Function
    End Class
End Namespace
