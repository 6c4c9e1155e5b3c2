Imports System.IO
Imports WindowsApplication1.My

<Collection("Program")>
Public Class UpdateTests
    Implements IDisposable
    ''' <summary>
    ''' A local temp file stands in as the update's download, reached through a file URI so no
    ''' server is needed. The failure test deletes it to make the download fail.
    ''' </summary>
    Private ReadOnly download As String = Path.Combine(Path.GetTempPath(), "update-download.bin")

    Public Sub New()
        ' The checks change the forms from the program's thread only; a change from a worker
        ' thread then throws.
        Control.CheckForIllegalCrossThreadCalls = True
    End Sub

    ''' <summary>
    ''' Turns the cross-thread check off again, since xUnit builds and disposes a new instance for
    ''' every test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    ''' <summary>Points UpdateUrl at an update XML naming this version plus the given step.</summary>
    Private Function Publish(ByVal minorStep As Integer) As String
        Dim current As Version = OnUi(Function() MyProject.Application.Info.Version)
        ' Only major.minor is published. For a version 2.5, a step of 1 gives "2.6", 0 gives "2.5"
        ' and -1 gives "2.4".
        Dim latest As String = current.Major & "." & (current.Minor + minorStep)
        File.WriteAllText(download, "download")
        Dim xml As String = Path.Combine(Path.GetTempPath(), "update-test.xml")
        ' The rating links point at loopback addresses and are only compared as text or used to
        ' enable buttons.
        File.WriteAllText(xml, "<update><version>" & latest & "</version><download>" & New Uri(download).AbsoluteUri &
                          "</download><fileforum>http://127.0.0.1/ff</fileforum><alrotra>http://127.0.0.1/at</alrotra></update>")
        ' Updaters and forms that check afterwards read the update XML from this local path.
        MySettings.Default("UpdateUrl") = xml
        Return latest
    End Function

    <Fact>
    Public Sub UpdaterComparesTheLatestVersionWithTheProgramsOwn()
        Dim updater As New Updater
        Dim latest As String = Publish(1)
        ' A version one minor step ahead is newer, so HaveLatestVersion returns False and fills
        ' LatestVersion, DownloadLink and FileForumLink from the XML.
        Assert.False(OnUi(Function() updater.HaveLatestVersion()))
        Assert.Equal(latest, updater.LatestVersion)
        Assert.Equal(New Uri(download).AbsoluteUri, updater.DownloadLink)
        Assert.Equal("http://127.0.0.1/ff", updater.FileForumLink)
        ' Equal and older versions both count as up to date.
        Publish(0)
        Assert.True(OnUi(Function() New Updater().HaveLatestVersion()))
        Publish(-1)
        Assert.True(OnUi(Function() New Updater().HaveLatestVersion()))

        ' Nothing is expected to answer on loopback port 1. A failed read still reports up to date
        ' but leaves a non-empty LastError.
        MySettings.Default("UpdateUrl") = "http://127.0.0.1:1/update.xml"
        updater = New Updater
        Assert.True(OnUi(Function() updater.HaveLatestVersion()))
        Assert.NotEqual("", updater.LastError)
    End Sub

    <Fact>
    Public Sub AboutEnablesRatingsAndCheckAnswersBothWays()
        Publish(0)
        OnUi(Sub() Forms.frmMisc.Show())
        ' The About form reads the XML without blocking, so the test polls until both rating
        ' buttons are enabled.
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmMisc.btnFileForum.Enabled And Forms.frmMisc.btnAlroTra.Enabled)))
        Assert.Contains(OnUi(Function() MyProject.Application.Info.Version.Major & "."), OnUi(Function() Forms.frmMisc.lblCurVer.Text))

        OnUi(Sub() Forms.frmMisc.btnUpdateCheck.PerformClick())
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmMisc.lblUpToDate.Visible)))

        Dim latest As String = Publish(1)
        OnUi(Sub() Forms.frmMisc.btnUpdateCheck.PerformClick())
        ' A newer version raises a message box. After Escape answers it, the latest-version label
        ' shows the published number.
        AnswerBox("Escape")
        Assert.Equal("Latest Version: " & latest, OnUi(Function() Forms.frmMisc.lblLatest.Text))
        OnUi(Sub() Forms.frmMisc.Close())
    End Sub

    <Fact>
    Public Sub TrayCheckAnswersInItsMenuTextAndShowsAReadError()
        Dim text = Function() OnUi(Function() Forms.frmDrawing.MenuItemUpdate.Text)
        Publish(0)
        OnUi(Sub() Forms.frmDrawing.MenuItemUpdate.PerformClick())
        ' The tray item first reports no updates and then returns to its normal text, so both
        ' states are awaited in that order.
        Assert.True(WaitUntil(Function() text() = "No updates available"))
        Assert.True(WaitUntil(Function() text() = "Check for Updates"))

        MySettings.Default("UpdateUrl") = "http://127.0.0.1:1/update.xml"
        OnUi(Sub() Forms.frmDrawing.MenuItemUpdate.PerformClick())
        ' The error is shown once, when the check completes.
        AnswerBox("Escape")
        Wait(1000)
        Assert.False(MessageBoxOpen())
        Assert.True(WaitUntil(Function() text() = "Check for Updates"))

        Publish(1)
        OnUi(Sub() Forms.frmDrawing.MenuItemUpdate.PerformClick())
        AnswerBox("Escape")
        Assert.False(MessageBoxOpen())
        Assert.Equal("Update Available", text())
        ' A newer version leaves the item reading Update Available. The text is reset so later
        ' tests start from Check for Updates.
        OnUi(Sub() Forms.frmDrawing.MenuItemUpdate.Text = "Check for Updates")
    End Sub

    <Fact>
    Public Sub AutomaticCheckSlidesInOnlyForANewerVersion()
        Publish(0)
        OnUi(Sub() Forms.frmAutoUpdate.Show())
        ' For an equal version the form closes itself within the two-second wait. For a newer one,
        ' its slide or wait timer runs instead.
        Wait(2000)
        Assert.False(OnUi(Function() Application.OpenForms.OfType(Of frmAutoUpdate).Any()))
        Publish(1)
        OnUi(Sub() Forms.frmAutoUpdate.Show())
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmAutoUpdate.tmrSlide.Enabled Or Forms.frmAutoUpdate.tmrWait.Enabled)))
        OnUi(Sub() Forms.frmAutoUpdate.Close())
    End Sub

    <Fact>
    Public Sub DownloadLandsInTheTempFolderThenOffersToStartIt()
        Dim latest As String = Publish(1)
        ' Dots become underscores in the target name, so version 2.6 lands as SketchIt_2_6.exe in
        ' the temp folder.
        Dim target As String = Path.Combine(Path.GetTempPath(), "SketchIt_" & latest.Replace(".", "_") & ".exe")
        File.Delete(target)
        OnUi(Sub()
                 Forms.frmDownloadProgress.Show()
                 Forms.frmDownloadProgress.DownloadUpdate(New Uri(download).AbsoluteUri, latest)
             End Sub)
        ' Escape answers the box offering to start the downloaded file. The file's content must
        ' match the source.
        AnswerBox("Escape")
        Assert.Equal("download", File.ReadAllText(target))

        ' A download that fails says so and offers nothing to start.
        File.Delete(download)
        OnUi(Sub()
                 Forms.frmDownloadProgress.Show()
                 Forms.frmDownloadProgress.DownloadUpdate(New Uri(download).AbsoluteUri, latest)
             End Sub)
        Dim box As Form = Nothing
        Assert.True(WaitUntil(Function()
                                  box = OpenBox(True)
                                  Return box IsNot Nothing
                              End Function))
        ' The failure box must offer no Yes button, that is, nothing to start.
        Assert.DoesNotContain("Yes", OnUi(Function() String.Join(",", box.Controls.Cast(Of Control).Select(Function(c) c.Text))))
        AnswerBox("Escape")
    End Sub
    <Fact>
    Public Sub CancelStopsTheDownloadWithoutOffer()
        ' A server on this machine that takes the request and never answers.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        ' Port 0 lets the system pick a free port. The listener accepts connections but never
        ' replies, so the download stays pending until cancelled.
        Dim port As Integer = CType(silent.LocalEndpoint, Net.IPEndPoint).Port
        OnUi(Sub()
                 Forms.frmDownloadProgress.Show()
                 Forms.frmDownloadProgress.DownloadUpdate("http://127.0.0.1:" & port & "/setup.exe", "9.9")
             End Sub)
        Wait(500)
        ' Cancelling must close the progress form and, unlike a failed download, leave no message
        ' box open.
        Click(Function() Forms.frmDownloadProgress.btnCancel)
        Assert.True(WaitUntil(Function() Not OnUi(Function() Application.OpenForms.OfType(Of frmDownloadProgress).Any())))
        Wait(1000)
        Assert.False(MessageBoxOpen())
        silent.Stop()
    End Sub
End Class
