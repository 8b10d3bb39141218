''' <summary>
''' Print preview of the selected tab's document, as Form1.PrintDocument1 lays it out, with a button
''' that prints it.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Mono's preview leaves its own controller on the document, and a later preview or print
        ' would run through it; each starts from the standard one.
        Form1.PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
        PrintPreviewControl1.Document = Form1.PrintDocument1

    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click

        Form1.PrintDialog1.Document = Form1.PrintDocument1

        If Form1.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
            Form1.PrintDocument1.Print()

        End If

    End Sub

End Class
