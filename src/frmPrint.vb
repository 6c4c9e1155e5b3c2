' Prints the image in picPreview on a printer the user picks, stretched to fill the page. While
' this form is shown it keeps frmMenu.Override True, and every way of leaving it clears that flag.
Imports System.Drawing.Printing
Public Class frmPrint

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click, Print.Click

        If PrintDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen printer's settings are copied to the document before Print, so the output
            ' goes to that printer.
            PrintDocument.PrinterSettings = PrintDialog.PrinterSettings
            PrintDocument.Print()
            ' The form is hidden rather than closed, so it can be shown again later.
            Me.Hide()
            frmMenu.Override = False
        End If

    End Sub

    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage

        ' The image is stretched to the page bounds with a 5-unit margin, ignoring its aspect
        ' ratio; an 850 by 1100 page gives 840 by 1090 at (5,5).
        e.Graphics.DrawImage(picPreview.Image, 5, 5, PrintDocument.DefaultPageSettings.Bounds.Width - 10, PrintDocument.DefaultPageSettings.Bounds.Height - 10)

    End Sub

    Private Sub PageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetup.Click

        PageSetupDialog.ShowDialog()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click, CloseToolStripMenuItem.Click
        Me.Hide()
        frmMenu.Override = False
    End Sub

    Private Sub frmPrint_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed

        frmMenu.Override = False

    End Sub

    ''' <summary>
    ''' Override is True while shown; Print, Cancel, Close and disposal reset it.
    ''' </summary>
    Private Sub frmPrint_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        frmMenu.Override = True
    End Sub
End Class
