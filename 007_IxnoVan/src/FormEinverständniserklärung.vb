''' <summary>
''' Button1 snapshots Panel2 into a bitmap, lets the user pick a printer, and prints that image on a
''' single page.
''' </summary>
Public Class FormEinverständniserklärung

    Private Sub FormEinverständniserklärung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Prints the white form sheet (Panel2) as it is shown, with the entries made.
        Dim Blatt As New Bitmap(Panel2.Width, Panel2.Height)
        ' The snapshot is taken before the dialog opens, so it holds the entries as they are at
        ' the moment of the click.
        Panel2.DrawToBitmap(Blatt, New Rectangle(0, 0, Blatt.Width, Blatt.Height))
        Dim doc As New Printing.PrintDocument
        ' Drawn unscaled from the margin's top-left corner, and only one page is printed because
        ' HasMorePages is never set.
        AddHandler doc.PrintPage, Sub(s As Object, ev As Printing.PrintPageEventArgs) ev.Graphics.DrawImage(Blatt, ev.MarginBounds.Location)
        Dim dlg As New PrintDialog
        dlg.Document = doc
        If dlg.ShowDialog() = DialogResult.OK Then doc.Print()
        ' Print runs the PrintPage handler before it returns, so disposing the bitmap here is done
        ' after drawing and also when the dialog is cancelled.
        Blatt.Dispose()
    End Sub
End Class
