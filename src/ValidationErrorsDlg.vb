''' <summary>
''' Shows the text of tbErrors in a print preview: the print button binds PrintDocument1 to the
''' preview dialog, whose rendering raises PrintPage, which draws the whole text in 12-point Arial
''' from the page's top-left corner.
''' </summary>
Public Class ValidationErrorsDlg
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Using fnt As New Font("Arial", 12)
            Dim strWhatToPrint As String = tbErrors.Text
            e.Graphics.DrawString(strWhatToPrint, fnt, Brushes.Black, 0, 0)
        End Using
        ' Reporting no more pages makes every preview or print a single page.
        e.HasMorePages = False
    End Sub
End Class
