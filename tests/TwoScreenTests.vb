Imports WindowsApplication1.My

''' <summary>
''' Run on two screens (Xvfb +xinerama: 1280x800 and 1024x768, which Mono reports both at 0,0).
''' </summary>
<Collection("Program"), Trait("Screens", "2")>
Public Class TwoScreenTests
    ''' <summary>
    ''' Every test here needs exactly two screens and starts with the menu shown, so with one screen
    ''' each test fails in the constructor before its body runs.
    ''' </summary>
    Public Sub New()
        Assert.Equal(2, Screen.AllScreens.Length)
        ShowMenu()
    End Sub

    <Fact>
    Public Sub DisplayBoxesPlaceTheOverlayAndKeepOneTicked()
        ' Clicking the monitor picture enables the display boxes. With display 1 already ticked,
        ' ticking display 2 makes the overlay the union of both screens, and since both sit at 0,0
        ' that union is 1280x800.
        Click(Function() Forms.frmMenu.picMonitor)
        Assert.True(OnUi(Function() Forms.frmMenu.chkDisplay2.Enabled))
        Click(Function() Forms.frmMenu.chkDisplay2)
        Assert.Equal(New Rectangle(0, 0, 1280, 800), OnUi(Function() Forms.frmDrawing.Bounds))
        Assert.True(MySettings.Default.Display1 And MySettings.Default.Display2)

        ' With display 1 unticked only display 2 remains, so the overlay shrinks to its 1024x768.
        Click(Function() Forms.frmMenu.chkDisplay1)
        Assert.Equal(New Rectangle(0, 0, 1024, 768), OnUi(Function() Forms.frmDrawing.Bounds))
        Assert.False(MySettings.Default.Display1)
        Assert.True(MySettings.Default.Display2)

        ' Unticking the last box ticks display 1 again.
        Click(Function() Forms.frmMenu.chkDisplay2)
        Assert.True(OnUi(Function() Forms.frmMenu.chkDisplay1.Checked And Not Forms.frmMenu.chkDisplay2.Checked))
        Assert.Equal(New Rectangle(0, 0, 1280, 800), OnUi(Function() Forms.frmDrawing.Bounds))
    End Sub

    <Fact>
    Public Sub CaptureTakesTheChosenDisplays()
        ' Each call captures with the given display flags and returns the size of the resulting
        ' oBackground bitmap. Both flags give the union at 0,0, which again is 1280x800.
        Dim capture = Function(first As Boolean, second As Boolean) OnUi(Function()
            CallMenu("CaptureScreen", first, second)
            Return MenuField(Of Bitmap)("oBackground").Size
        End Function)
        Assert.Equal(New Size(1280, 800), capture(True, False))
        Assert.Equal(New Size(1024, 768), capture(False, True))
        Assert.Equal(New Size(1280, 800), capture(True, True))
    End Sub
End Class
