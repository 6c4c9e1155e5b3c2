Imports Microsoft
Imports System.ComponentModel

''' <summary>
''' Update notification that starts just off the right edge of the screen and checks for an update
''' on a background worker. If an update exists it slides in, pauses on tmrWait, slides back out and
''' closes. A click anywhere on it hands off to frmDownloadProgress.
''' </summary>
Public Class frmAutoUpdate
    Public err As String
    ''' <summary>
    ''' Written on the worker thread and read in RunWorkerCompleted; a failed check also leaves it
    ''' True.
    ''' </summary>
    Private haveLatestVersion As Boolean
    Private downloadURL As String
    Private fileForumRate As String
    Private alroTraRate As String
    Private latestVersion As String

    ''' <summary>
    ''' Direction for tmrSlide: True moves left into view, False moves right off screen.
    ''' </summary>
    Dim slidingLeft As Boolean

    Private Sub tmrSlide_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSlide.Tick
        If slidingLeft = True Then
            ' The rest position is WorkingArea.Width - (Width + 10). Each tick moves 20 pixels and
            ' may pass that position by up to one step before the next tick snaps back to it; with
            ' width 1920 and form width 300 the rest position is 1610.
            If (Me.Left >= (My.Computer.Screen.WorkingArea.Width - (Me.Width + 10))) Then
                Me.Left = Me.Left - 20
            Else
                Me.Left = My.Computer.Screen.WorkingArea.Width - (Me.Width + 10)
                slidingLeft = False

                ' Swaps timers so the form stays visible until tmrWait fires once.
                Me.tmrSlide.Enabled = False
                Me.tmrWait.Enabled = True
            End If
        Else
            ' Keeps moving right until it passes the screen width, then closes the form.
            If (Me.Left <= (My.Computer.Screen.WorkingArea.Width)) Then
                Me.Left = Me.Left + 20
            Else
                Me.Left = My.Computer.Screen.WorkingArea.Width + 10
                slidingLeft = True
                Me.Close()
            End If
        End If
    End Sub

    Private Sub frmAutoUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.Hand 'Mouse Hand   
        ' Starts 10 pixels past the right edge and 10 pixels above the bottom of the working area.
        Me.Left = My.Computer.Screen.WorkingArea.Width + 10
        Me.Top = My.Computer.Screen.WorkingArea.Height - (Me.Height + 10)

        slidingLeft = True

        ' The update check runs off the UI thread; sliding starts only in RunWorkerCompleted.
        Me.BackgroundAutoUpdate.RunWorkerAsync()
    End Sub

    Private Sub tmrWait_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrWait.Tick
        Me.tmrSlide.Enabled = True
        Me.tmrWait.Enabled = False
    End Sub

    Private Sub BackgroundAutoUpdate_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundAutoUpdate.DoWork
        ' Updater's members fill the fields that picDownload_Click later passes on.
        Dim update As New Updater
        Try
            If Not update.HaveLatestVersion Then
                haveLatestVersion = False
                downloadURL = update.DownloadLink
                latestVersion = update.LatestVersion
            Else
                ''Exit, Already have latest version
                haveLatestVersion = True
                ' The form is closed on its own thread.
                Invoke(New MethodInvoker(AddressOf Me.Close))
            End If
        Catch ex As Exception
            ' A failed check offers no update.
            haveLatestVersion = True
        End Try
    End Sub

    ''' <summary>
    ''' The picture, every label and the form background all start the download.
    ''' </summary>
    Private Sub picDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDownload.Click, _
        lblUpdate.Click, lblUpdateAvailable.Click, lblClickToInstall.Click, MyBase.Click
        frmDownloadProgress.Show()
        frmDownloadProgress.DownloadUpdate(downloadURL, latestVersion)
        Me.Close()
    End Sub

    Private Sub BackgroundAutoUpdate_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundAutoUpdate.RunWorkerCompleted
        ' The form slides in only when an update was found; after a failed check it stays off
        ' screen and is not closed here.
        If haveLatestVersion = False Then
            Me.tmrSlide.Enabled = True
        End If
    End Sub
End Class
