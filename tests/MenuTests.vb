Imports WindowsApplication1.My

<Collection("Program")>
Public Class MenuTests
    ''' <summary>
    ''' Each test starts with the menu shown and its panels closed, through ShowMenu.
    ''' </summary>
    Public Sub New()
        ShowMenu()
    End Sub

    <Fact>
    Public Sub PenColourOkSetsPenSampleAndSettingCancelKeepsThem()
        ' picPen opens the pen panel, which holds picColor, picPreview and the TrackBar.
        Click(Function() Forms.frmMenu.picPen)
        ' The colour is set in the dialog beforehand, so Return accepts Red and Escape later
        ' cancels Blue; the dialog is modal, hence messageBox False.
        OnUi(Sub() Forms.frmMenu.ColorDialog.Color = Color.Red)
        Click(Function() Forms.frmMenu.picColor)
        AnswerBox("Return", False)
        Assert.Equal(Color.Red.ToArgb(), OnUi(Function() Forms.frmDrawing.Pencil.Color.ToArgb()))
        Assert.Equal(Color.Red.ToArgb(), OnUi(Function() Forms.frmMenu.picColor.BackColor.ToArgb()))
        ' The chosen colour is also stored in the settings right away.
        Assert.Equal(Color.Red.ToArgb(), MySettings.Default.LineColor.ToArgb())
        ' Centre of picPreview in screen coordinates, where the pen sample is drawn.
        Dim sample As Point = OnUi(Function() Forms.frmMenu.picPreview.PointToScreen(New Point(Forms.frmMenu.picPreview.Width \ 2, Forms.frmMenu.picPreview.Height \ 2)))
        Assert.True(WaitUntil(Function() ScreenPixel(sample.X, sample.Y).ToArgb() = Color.Red.ToArgb()))

        OnUi(Sub() Forms.frmMenu.ColorDialog.Color = Color.Blue)
        Click(Function() Forms.frmMenu.picColor)
        AnswerBox("Escape", False)
        Assert.Equal(Color.Red.ToArgb(), OnUi(Function() Forms.frmDrawing.Pencil.Color.ToArgb()))
        ' Closing the dialog, even by cancelling, must leave Override False.
        Assert.False(OnUi(Function() Forms.frmMenu.Override))
    End Sub

    <Fact>
    Public Sub PenSizeSetsPenEraserAndSetting()
        Click(Function() Forms.frmMenu.picPen)
        Dim before As Integer = OnUi(Function() Forms.frmMenu.TrackBar.Value)
        ' A click in the middle of the track bar moves its value, so size must differ from before.
        Click(Function() Forms.frmMenu.TrackBar)
        Dim size As Integer = OnUi(Function() Forms.frmMenu.TrackBar.Value)
        Assert.NotEqual(before, size)
        Assert.Equal(size, OnUi(Function() CInt(Forms.frmDrawing.Pencil.Width)))
        ' The eraser is twice the pen width; e.g. size 5 gives an eraser 10 wide.
        Assert.Equal(size * 2, OnUi(Function() CInt(Forms.frmDrawing.Eraser.Width)))
        Assert.Equal(size, MySettings.Default.LineSize)
    End Sub

    <Fact>
    Public Sub MenuIconsShowAndChangeShadeUnderThePointer()
        ' Each icon must show something other than the menu background, and must then change shade
        ' when the pointer is over it.
        For Each icon As Func(Of Control) In New Func(Of Control)() {Function() Forms.frmMenu.picPen, Function() Forms.frmMenu.picMonitor,
                                                                    Function() Forms.frmMenu.picFolder, Function() Forms.frmMenu.picHelp, Function() Forms.frmMenu.picClose}
            Dim centre As Point = OnUi(Function() icon().PointToScreen(New Point(icon().Width \ 2, icon().Height \ 2)))
            ' The pointer is moved away first, so the recorded colour is the icon's shade with no
            ' pointer over it.
            Xdotool("mousemove 0 0")
            Dim shown As Integer
            Assert.True(WaitUntil(Function()
                                      shown = ScreenPixel(centre.X, centre.Y).ToArgb()
                                      Return shown <> OnUi(Function() Forms.frmMenu.BackColor.ToArgb())
                                  End Function))
            Xdotool(String.Format("mousemove {0} {1}", centre.X, centre.Y))
            Assert.True(WaitUntil(Function() ScreenPixel(centre.X, centre.Y).ToArgb() <> shown))
        Next
        Xdotool("mousemove 0 0")
    End Sub

    <Fact>
    Public Sub SettingsComeBackAfterSaving()
        Dim color As Integer = MySettings.Default.LineColor.ToArgb()
        Dim size As Integer = MySettings.Default.LineSize
        ' For sizes 1 to 24 this gives size + 1, and 25 wraps to 1, so the saved value differs
        ' from the old one.
        MySettings.Default.LineSize = size Mod 25 + 1
        MySettings.Default.Save()
        ' After Reload, LineColor and Display1 must come back unchanged even though only LineSize
        ' was set.
        MySettings.Default.Reload()
        Assert.Equal(size Mod 25 + 1, MySettings.Default.LineSize)
        ' The old size is put back in memory only; it is not saved again.
        MySettings.Default.LineSize = size
        Assert.Equal(color, MySettings.Default.LineColor.ToArgb())
        Assert.True(MySettings.Default.Display1)
    End Sub

    <Fact>
    Public Sub WithOneScreenDisplayOneStaysTickedOnThePrimaryScreen()
        Click(Function() Forms.frmMenu.picMonitor)
        ' With a single screen, display 2 cannot be chosen, and clicking display 1 must not untick
        ' it.
        Assert.False(OnUi(Function() Forms.frmMenu.chkDisplay2.Enabled))
        Click(Function() Forms.frmMenu.chkDisplay1)
        Assert.True(OnUi(Function() Forms.frmMenu.chkDisplay1.Checked))
        Assert.Equal(Screen.PrimaryScreen.Bounds, OnUi(Function() Forms.frmDrawing.Bounds))
        Assert.True(MySettings.Default.Display1)
        Assert.False(MySettings.Default.Display2)
    End Sub

    <Fact>
    Public Sub CheckResFollowsAChangeInTheNumberOfScreens()
        ' Xvfb cannot add or remove a screen while it runs, so the menu's list of screens is
        ' changed instead, and the 5-second check is run at once.
        Dim displays = Function() OnUi(Function() MenuField(Of List(Of Screen))("Displays"))
        ' CheckRes_Tick is invoked by reflection with Nothing as the sender, as a timer tick would
        ' call it.
        Dim check = Sub() CallMenu("CheckRes_Tick", Nothing, EventArgs.Empty)

        ' With two screens listed and only one real screen, the check must cut the list to one,
        ' untick display 2 and fit the overlay to the primary screen.
        MySettings.Default.Display2 = True
        OnUi(Sub()
                 displays().Add(Screen.PrimaryScreen)
                 check()
             End Sub)
        Assert.Single(displays())
        Assert.False(MySettings.Default.Display2)
        Assert.Equal(Screen.PrimaryScreen.Bounds, OnUi(Function() Forms.frmDrawing.Bounds))

        ' An empty list makes the check open a MsgBox, so it runs through Post and the box is then
        ' answered with Escape.
        Post(Sub()
                 displays().Clear()
                 check()
             End Sub)
        AnswerBox("Escape")
        ' After the box closes, the list holds one screen again and display 2 stays off.
        Assert.Single(displays())
        Assert.False(MySettings.Default.Display2)
    End Sub

    <Fact>
    Public Sub HelpOpensTheOfflinePageAndClosingResetsOverride()
        Click(Function() Forms.frmMenu.picHelp)
        Click(Function() Forms.frmMenu.picShowHelp)
        ' Mono's WebBrowser has no engine and keeps no Url, so the page that frmHelp_Load names is
        ' looked for beside the program.
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmHelp.Visible)))
        ' Checks that the help page file sits in a Help folder next to the program's assembly.
        Assert.True(IO.File.Exists(IO.Path.GetDirectoryName(GetType(frmHelp).Assembly.Location) & "/Help/SketchHelp.htm"))
        OnUi(Sub() Forms.frmHelp.Close())
        ' Closing frmHelp must leave the menu's Override False.
        Assert.False(OnUi(Function() Forms.frmMenu.Override))
    End Sub

    <Fact>
    Public Sub AboutOpensOnItsTabFromTheTrayAndTheMenu()
        OnUi(Sub() Forms.frmDrawing.MenuItemAbout.PerformClick())
        ' Both the tray item and the menu's picAbout must open frmMisc on its About tab.
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmMisc.Visible AndAlso Forms.frmMisc.Tabs.SelectedTab Is Forms.frmMisc.tabAbout)))
        OnUi(Sub() Forms.frmMisc.Close())

        Click(Function() Forms.frmMenu.picHelp)
        Click(Function() Forms.frmMenu.picAbout)
        Assert.True(OnUi(Function() Forms.frmMisc.Visible AndAlso Forms.frmMisc.Tabs.SelectedTab Is Forms.frmMisc.tabAbout))
        OnUi(Sub() Forms.frmMisc.Close())
    End Sub

    <Fact>
    Public Sub WelcomeShowsOnePanelAtATimeAndSetsShowWelcome()
        ' A new frmWelcome is made instead of using a default instance, and it is created and
        ' shown on the program's thread.
        Dim welcome As frmWelcome = OnUi(Function()
                                              Dim f As New frmWelcome
                                              f.Show()
                                              Return f
                                          End Function)
        Wait(300)
        ' Joins the three panels' Visible flags; e.g. "False,True,False" when only pnlControls is
        ' showing.
        Dim visible = Function() OnUi(Function() welcome.pnlWelcome.Visible & "," & welcome.pnlControls.Visible & "," & welcome.pnlMenu.Visible)
        Click(Function() welcome.btnControls)
        Assert.Equal("False,True,False", visible())
        Click(Function() welcome.btnMenu)
        Assert.Equal("False,False,True", visible())
        Click(Function() welcome.btnWelcome)
        Assert.Equal("True,False,False", visible())
        Dim shown As Boolean = OnUi(Function() welcome.chkShow.Checked)
        ' Ticking chkShow flips ShowWelcome, and the second click puts it back.
        Click(Function() welcome.chkShow)
        Assert.Equal(Not shown, MySettings.Default.ShowWelcome)
        Click(Function() welcome.chkShow)
        ' With the menu hidden, btnHelp on the welcome form's menu panel must open help and hide
        ' the welcome form.
        OnUi(Sub() Forms.frmMenu.Hide())
        Click(Function() welcome.btnMenu)
        Click(Function() welcome.btnHelp)
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmHelp.Visible)))
        Assert.False(OnUi(Function() welcome.Visible))
        OnUi(Sub() Forms.frmHelp.Close())
    End Sub

    <Fact>
    Public Sub ToastFadesInWaitsAndFadesOut()
        OnUi(Sub() Forms.frmMenu.ShowInfo("Toast"))
        ' Opacity reaching 0.75 while Fade is still "in", then Fade turning "out" and opacity
        ' falling below 0.75, traces the toast fading in and then out.
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmInfo.Visible AndAlso Forms.frmInfo.Opacity >= 0.75)))
        Assert.Equal("in", OnUi(Function() Forms.frmInfo.Fade))
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmInfo.Fade = "out" AndAlso Forms.frmInfo.Opacity < 0.75)))
    End Sub

    <Fact>
    Public Sub TrayExitAsksFirst()
        ' Post is used because the exit confirmation is a modal MsgBox; Escape declines it, so the
        ' overlay must stay visible.
        Post(Sub() Forms.frmDrawing.MenuItemExit.PerformClick())
        AnswerBox("Escape")
        Assert.True(OnUi(Function() Forms.frmDrawing.Visible))
    End Sub
End Class
