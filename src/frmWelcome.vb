Public Class frmWelcome

    '   This form helps the user get newbie-acquainted with
    '   Sketch It.

    ' -------------------------------------------------------
    '   Click hooks:

    Private Sub chkShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShow.CheckedChanged

        '   Sets the showWelcome property to the current value
        '   of the checkbox within the program options.

        My.Settings.ShowWelcome = chkShow.Checked
    End Sub

    ' -------------------------------------------------------
    '   Load and unload hooks:

    Private Sub frmWelcome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '   Makes sure all informational panels are properly
        '   positioned on screen (upper left below buttons)

        Dim locWelcome As New Point

        ' The designer lays the three panels side by side at X 12, 468 and 924 so each can be
        ' edited; this moves them all onto the first slot, 12,136, where they overlap.
        locWelcome.X = 12 : locWelcome.Y = 136

        pnlWelcome.Location = locWelcome
        pnlControls.Location = locWelcome
        pnlMenu.Location = locWelcome

    End Sub

    ' ------------------------------------------------------
    '   Menu buttons:

    Private Sub btnControls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnControls.Click

        '   Hides the welcome and menu panels, shows the
        '   controls panel.

        ' Set visibility
        pnlWelcome.Visible = False
        ' Each button sets all three panels so exactly one is visible, since the overlapping
        ' panels would otherwise cover each other.
        pnlControls.Visible = True
        pnlMenu.Visible = False

    End Sub

    Private Sub btnWelcome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWelcome.Click

        '   Hides the controls and menu panels, shows the
        '   welcome panel.

        ' Set visibility
        pnlWelcome.Visible = True
        pnlControls.Visible = False
        pnlMenu.Visible = False
    End Sub

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click

        '   Hides the control and welcome panels, shows the
        '   menu panel.

        ' Set visibility
        pnlWelcome.Visible = False
        pnlControls.Visible = False
        pnlMenu.Visible = True
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        '   Hides this form and shows the help form.

        Me.Hide()
        ' Hide rather than Close keeps this form and its selected panel for when it is shown
        ' again.
        frmHelp.Show()

    End Sub

End Class
