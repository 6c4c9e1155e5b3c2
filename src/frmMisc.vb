' Shows the running version, loads two rating links in the background when the form opens, and
' checks for updates when asked. Two BackgroundWorkers write to shared form fields, and their
' completion handlers read those fields on the UI thread. BackgroundRatings fills fileForumRate
' and alroTraRate, which are checked before the rating buttons are enabled. backgroundUpdate fills
' err, haveLatestVersion, downloadURL and latestVersion. Its completion handler then shows an
' error, offers a download or shows the up-to-date label.
Imports System.ComponentModel

Public Class frmMisc
    Dim currentVersion As String
    Public err As String
    Dim haveLatestVersion As Boolean
    Dim downloadURL As String
    Dim fileForumRate As String
    Dim alroTraRate As String
    Dim latestVersion As String

    Private Sub frmMisc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        currentVersion = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        lblCurVer.Text = "Current Version: " & currentVersion

        ' The rating buttons keep their current state until this worker finishes and its links
        ' pass IsWebLink.
        BackgroundRatings.RunWorkerAsync()
    End Sub

    Private Sub btnFileForum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFileForum.Click
        Try

            ' The link is checked again on click, so only absolute http or https addresses reach
            ' Process.Start; any other value does nothing.
            If IsWebLink(fileForumRate) Then Process.Start(fileForumRate)

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub btnAlroTra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAlroTra.Click
        Try

            If IsWebLink(alroTraRate) Then Process.Start(alroTraRate)

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub backgroundUpdate_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backgroundUpdate.DoWork
        Dim updates As New Updater
        Try
            ' err is shown by RunWorkerCompleted. The label belongs to the UI thread, so it is
            ' changed there through Invoke.
            If Not updates.HaveLatestVersion() Then
                err = updates.LastError
                Invoke(New MethodInvoker(Sub() lblLatest.Text = "Latest Version: " & updates.LatestVersion))
                haveLatestVersion = False
                ' downloadURL is set only in this branch, and the completion handler reads it only
                ' when haveLatestVersion is False.
                downloadURL = updates.DownloadLink
                latestVersion = updates.LatestVersion
            Else
                err = updates.LastError
                Invoke(New MethodInvoker(Sub() lblLatest.Text = "Latest Version: " & updates.LatestVersion))
                haveLatestVersion = True
                latestVersion = updates.LatestVersion
            End If
        Catch ex As Exception
            ' An exception leaves haveLatestVersion, downloadURL and latestVersion as they were,
            ' and only its message reaches the completion handler.
            err = ex.Message
        End Try
    End Sub

    Private Sub btnUpdateCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateCheck.Click
        frmWait.Show()
        lblUpToDate.Visible = False

        ' While a check is running, a click still shows frmWait and hides the label but does not
        ' start a second run.
        If Not backgroundUpdate.IsBusy Then
            btnUpdateCheck.Enabled = False
            backgroundUpdate.RunWorkerAsync()
        End If
    End Sub

    Private Sub backgroundUpdate_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backgroundUpdate.RunWorkerCompleted
        frmWait.Close()
        btnUpdateCheck.Enabled = True
        ' A non-empty err takes priority over the version result. The value "Cancelled" gives no
        ' message, and err is reset so the next check starts empty.
        If err <> "" Then
            If err = "Cancelled" Then
                'do nothing
            Else : MsgBox(err)
            End If
            err = ""
        Else
            If Not haveLatestVersion Then
                Dim msgRes As MsgBoxResult = MsgBox("An update is available! Do you want to download it now?", MsgBoxStyle.YesNo + MsgBoxStyle.Information)
                If msgRes = MsgBoxResult.Yes Then
                    frmDownloadProgress.Show()
                    frmDownloadProgress.DownloadUpdate(downloadURL, latestVersion)
                    ' This form closes once the download has been started on frmDownloadProgress.
                    Me.Close()
                End If
            Else
                lblUpToDate.Visible = True
            End If
        End If

    End Sub

    Private Sub linkSketchIt_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkSketchIt.LinkClicked
        Process.Start("http://sketchit.example/index.php?option=com_content&task=view&id=37&Itemid=74")
    End Sub


    Private Sub BackgroundRatings_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundRatings.DoWork
        Dim updates As New Updater
        ' An exception from GetXML ends the work before either field is set, so both buttons keep
        ' their state.
        updates.GetXML()

        fileForumRate = updates.FileForumLink
        alroTraRate = updates.AlroTraLink
    End Sub

    Private Sub BackgroundRatings_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundRatings.RunWorkerCompleted
        ' An empty link is skipped before it is parsed, and a link that is not http or https
        ' leaves its button as it is.
        If fileForumRate <> "" AndAlso IsWebLink(fileForumRate) Then
            btnFileForum.Enabled = True
        End If
        If alroTraRate <> "" AndAlso IsWebLink(alroTraRate) Then
            btnAlroTra.Enabled = True
        End If
    End Sub

    Private Shared Function IsWebLink(ByVal link As String) As Boolean
        Dim target As Uri = Nothing
        ' Absolute parsing rejects a relative value such as "rate.html". An ftp address parses but
        ' fails the scheme test.
        Return Uri.TryCreate(link, UriKind.Absolute, target) AndAlso _
            (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps)
    End Function

    Private Sub chkAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto.Click
        ' The setting is saved on every click, so the choice is kept even if the form closes
        ' during a check.
        My.Settings.AutoUpdate = chkAuto.Checked
        My.Settings.Save()
    End Sub
End Class
