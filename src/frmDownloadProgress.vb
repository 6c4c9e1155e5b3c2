Imports System.Net
Imports System.Runtime.InteropServices
Imports System.IO

''' <summary>
''' Downloads the installer into the temp folder while showing progress, then offers to run it and
''' end the application.
''' </summary>
Public Class frmDownloadProgress
    ''' <summary>
    ''' WithEvents lets the Handles clauses below receive progress and completion events.
    ''' </summary>
    Private WithEvents wc As New Net.WebClient()
    Private updateFilename As String
    ''' <summary>
    ''' CancelAsync still raises DownloadFileCompleted, so this flag stops that handler from
    ''' reporting or prompting.
    ''' </summary>
    Private downloadCancelled As Boolean

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        downloadCancelled = True
        wc.CancelAsync()
        Me.Close()
    End Sub

    Private Sub frmDownloadProgress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Bottom-right corner with a 10-pixel margin, where frmAutoUpdate rests.
        Me.Left = My.Computer.Screen.WorkingArea.Width - (Me.Width + 10)
        Me.Top = My.Computer.Screen.WorkingArea.Height - (Me.Height + 10)
    End Sub

    Public Sub DownloadUpdate(ByVal downloadUrl As String, ByVal latestVer As String)
        ' The Uri constructor throws if the link is empty or malformed.
        Dim URL As New Uri(downloadUrl)
        updateFilename = latestVer
        ' A version such as "2.1.0" becomes "SketchIt_2_1_0.exe"; GetTempPath ends with a
        ' separator, so plain concatenation gives a full path.
        updateFilename = "SketchIt_" & updateFilename.Replace(".", "_") & ".exe"
        wc.DownloadFileAsync(URL, IO.Path.GetTempPath & updateFilename)
    End Sub

#Region "Download Progress"
    Private Sub wc_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles wc.DownloadFileCompleted
        ' On cancel the form was already closed by btnCancel_Click.
        If downloadCancelled = False Then
            ' A failed download leaves a missing or partial file, which is not offered.
            If e.Error IsNot Nothing Then
                MsgBox("The update could not be downloaded: " & e.Error.Message, MsgBoxStyle.Critical)
            ElseIf MsgBox("Download complete! Do you want to close Sketch It and install the update now?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Try
                    ' End stops the whole application right after the installer starts; it is
                    ' skipped if Process.Start throws.
                    System.Diagnostics.Process.Start(IO.Path.GetTempPath & updateFilename)
                    End
                Catch ex As Exception
                    If MsgBox("Hmm, the update doesn't want to start. The update was downloaded to: " & Environment.NewLine _
                              & IO.Path.GetTempPath & updateFilename & Environment.NewLine _
                              & "Do you want to open the file location?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Try
                            ' Opening the temp folder is best effort, and a failure is ignored.
                            System.Diagnostics.Process.Start(IO.Path.GetTempPath)
                        Catch ex2 As Exception
                        End Try
                    End If
                End Try
            End If
            ' Reached after an error, a No answer or a failed launch, since a successful launch
            ' has already ended the program.
            Me.Close()
        End If
    End Sub

    Private Sub wc_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles wc.DownloadProgressChanged
        ' Sizes are shown in decimal megabytes to two places, so 2,500,000 bytes shows as 2.5.
        ProgressBar.Value = e.ProgressPercentage
        lblProgress.Text = Math.Round(e.BytesReceived / (10 ^ 6), 2) & " / " _
            & Math.Round(e.TotalBytesToReceive / (10 ^ 6), 2) & " MB"
    End Sub
#End Region

End Class
