' Stand-in for ComponentOne's C1.C1Pdf, which no registry serves: only the members that Form1 uses.
' The PDF itself is written by PdfSharpCore.
Imports PdfSharpCore.Drawing
Imports PdfSharpCore.Pdf

Namespace C1.C1Pdf

    Public Class C1PdfDocument

        Private document As PdfDocument
        Private graphics As XGraphics

        ' The text of the last RTF drawn: a document is drawn page by page from the same RTF.
        Private lastRtf As String
        Private lastText As String

        Public Sub New()
            Clear()
        End Sub

        ''' <summary>A Letter page, in points.</summary>
        Public ReadOnly Property PageRectangle As RectangleF
            Get
                Return New RectangleF(0, 0, 612, 792)
            End Get
        End Property

        ''' <summary>Starts the document anew on one empty page.</summary>
        Public Sub Clear()
            document = New PdfDocument()
            NewPage()
        End Sub

        Public Sub NewPage()
            If graphics IsNot Nothing Then graphics.Dispose()
            Dim page As PdfPage = document.AddPage()
            page.Width = PageRectangle.Width
            page.Height = PageRectangle.Height
            graphics = XGraphics.FromPdfPage(page)
        End Sub

        ''' <summary>
        ''' Draws the text of rtf from character first, wrapped to the width of rc, line by line down
        ''' to its bottom. Returns the index of the first character that did not fit, or
        ''' Integer.MaxValue once all is drawn.
        ''' </summary>
        Public Function DrawStringRtf(rtf As String, font As Font, brush As Brush, rc As RectangleF, first As Integer) As Integer
            If Not String.Equals(rtf, lastRtf) Then
                Using box As New RichTextBox
                    box.Rtf = rtf
                    lastText = box.Text
                End Using
                lastRtf = rtf
            End If
            Dim text As String = lastText
            Dim pdfFont As New XFont(font.Name, font.SizeInPoints, CType(font.Style, XFontStyle))
            Dim pdfBrush As New XSolidBrush(XColor.FromArgb(CType(brush, SolidBrush).Color.ToArgb()))
            Dim lineHeight As Double = pdfFont.GetHeight()
            Dim top As Double = rc.Top
            Dim pos As Integer = first
            While pos < text.Length AndAlso top + lineHeight <= rc.Bottom
                Dim lineEnd As Integer = FitLine(text, pos, pdfFont, rc.Width)
                graphics.DrawString(text.Substring(pos, lineEnd - pos), pdfFont, pdfBrush, rc.Left, top, XStringFormats.TopLeft)
                top += lineHeight
                ' The space or line feed that ended the line is not carried to the next one.
                pos = If(lineEnd < text.Length AndAlso (text(lineEnd) = " "c OrElse text(lineEnd) = vbLf), lineEnd + 1, lineEnd)
            End While
            Return If(pos < text.Length, pos, Integer.MaxValue)
        End Function

        ''' <summary>
        ''' Where the line that starts at start ends: at the last space before it grows wider than
        ''' width, or at the end of its paragraph. A word wider than a line is cut where it stops
        ''' fitting, after one character at the least.
        ''' </summary>
        Private Function FitLine(text As String, start As Integer, font As XFont, width As Double) As Integer
            Dim paragraphEnd As Integer = text.IndexOf(vbLf, start)
            If paragraphEnd < 0 Then paragraphEnd = text.Length
            Dim lineEnd As Integer = start
            For i As Integer = start + 1 To paragraphEnd
                If i < paragraphEnd AndAlso text(i) <> " "c Then Continue For
                If graphics.MeasureString(text.Substring(start, i - start), font).Width > width Then Exit For
                lineEnd = i
            Next
            If lineEnd = start AndAlso paragraphEnd > start Then
                lineEnd = start + 1
                While lineEnd < paragraphEnd AndAlso graphics.MeasureString(text.Substring(start, lineEnd + 1 - start), font).Width <= width
                    lineEnd += 1
                End While
            End If
            Return lineEnd
        End Function

        Public Sub Save(path As String)
            graphics.Dispose()
            graphics = Nothing
            document.Save(path)
        End Sub

    End Class

End Namespace
