''' <summary>
''' Cancel stores "Cancelled" in frmMisc.err and asks frmMisc.backgroundUpdate to stop before
''' closing.
''' </summary>
Public Class frmWait

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        frmMisc.err = "Cancelled"
        frmMisc.backgroundUpdate.CancelAsync()
        Me.Close()
    End Sub
End Class
