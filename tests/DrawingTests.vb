''' <summary>
''' UI tests for drawing on the overlay. They drive the real pointer and keys through xdotool,
''' holding Ctrl+Shift to draw with the left button or to erase with the right, and judge the result
''' by reading screen pixels against KeyColor, the overlay's see-through colour. The constructor
''' hides the menu and clears all strokes with Ctrl+Shift+Alt, so each test starts from an empty
''' overlay. Each test draws on its own x range of one row, so leftovers from another test cannot
''' pass for its result. The last two tests cover opening the menu and the pen lock.
''' </summary>
<Collection("Program")>
Public Class DrawingTests
    Private Const Row As Integer = 760

    Public Sub New()
        OnUi(Sub()
                 Forms.frmMenu.HideMenuItems()
                 Forms.frmMenu.Hide()
             End Sub)
        Xdotool("keydown ctrl+shift keydown alt keyup alt keyup ctrl+shift")
    End Sub

    ''' <summary>
    ''' Draws from x1 to x2 along Row with button (1 is left and 3 is right in xdotool), holding
    ''' Ctrl+Shift for the whole drag, which is what makes the overlay draw.
    ''' </summary>
    Private Sub DrawLine(ByVal button As Integer, ByVal x1 As Integer, ByVal x2 As Integer)
        Xdotool(String.Format("mousemove {0} {1} keydown ctrl+shift", x1, Row))
        Wait(300)
        Drag(button, x1, Row, x2, Row)
        Xdotool("keyup ctrl+shift")
    End Sub

    ''' <summary>Holds Ctrl+Shift and drags along the row with a button; hands back whether the
    ''' overlay showed the given cursor during the drag.</summary>
    Private Function DragShows(ByVal button As Integer, ByVal x1 As Integer, ByVal x2 As Integer, ByVal cursor As Func(Of Cursor)) As Boolean
        Xdotool(String.Format("mousemove {0} {1} keydown ctrl+shift", x1, Row))
        Wait(300)
        Xdotool("mousedown " & button)
        ' Moves in five steps with integer division; e.g. 100 to 200 stops at 120, 140, 160, 180
        ' and 200.
        For i As Integer = 1 To 5
            Xdotool(String.Format("mousemove {0} {1}", x1 + (x2 - x1) * i \ 5, Row))
        Next
        ' The cursor is checked while the button is still held, before mouseup.
        Dim shown As Boolean = WaitUntil(Function() OnUi(Function() Forms.frmDrawing.Cursor Is cursor()))
        Xdotool(String.Format("mouseup {0} keyup ctrl+shift", button))
        Return shown
    End Function

    <Fact>
    Public Sub LeftDragWithCtrlShiftDrawsInPenColourWithPenCursor()
        Assert.True(DragShows(1, 100, 200, Function() Forms.frmDrawing.PenCursor))
        Dim pen As Integer = OnUi(Function() Forms.frmDrawing.Pencil.Color.ToArgb())
        Assert.True(WaitUntil(Function() ScreenPixel(170, Row).ToArgb() = pen))
        ' UsingPen must be False again once the button is up.
        Assert.False(OnUi(Function() Forms.frmDrawing.UsingPen))
    End Sub

    <Fact>
    Public Sub RightDragErasesWhatItCrossesWithEraserCursor()
        DrawLine(1, 300, 500)
        ' Erases 350 to 400 across the 300 to 500 line: 375 must go back to KeyColor, while 450,
        ' outside the erased stretch, keeps its ink.
        Assert.True(DragShows(3, 350, 400, Function() Forms.frmDrawing.EraserCursor))
        Assert.True(WaitUntil(Function() ScreenPixel(375, Row).ToArgb() = KeyColor.ToArgb()))
        Assert.NotEqual(KeyColor.ToArgb(), ScreenPixel(450, Row).ToArgb())
    End Sub

    <Fact>
    Public Sub CtrlShiftAltClearsEveryStroke()
        DrawLine(1, 550, 650)
        Assert.True(WaitUntil(Function() ScreenPixel(600, Row).ToArgb() <> KeyColor.ToArgb()))
        Xdotool("keydown ctrl+shift keydown alt keyup alt keyup ctrl+shift")
        Assert.True(WaitUntil(Function() ScreenPixel(600, Row).ToArgb() = KeyColor.ToArgb()))
    End Sub

    <Fact>
    Public Sub MenuShowsAndHidesByKeysMiddleClickAndTray()
        ' Ctrl+Shift+Z toggles the menu: the first press shows it and the second hides it.
        Xdotool("mousemove 100 700 keydown ctrl+shift key z")
        Assert.True(OnUi(Function() Forms.frmMenu.Visible))
        Xdotool("key z keyup ctrl+shift")
        Assert.False(OnUi(Function() Forms.frmMenu.Visible))

        ' A middle click with Ctrl+Shift also opens the menu, centred horizontally within 1 px;
        ' e.g. a 1920 px screen and a 600 px menu give x 660.
        Xdotool("mousemove 100 700 keydown ctrl+shift click 2 keyup ctrl+shift")
        Assert.True(OnUi(Function() Forms.frmMenu.Visible))
        Dim p As Point = OnUi(Function() Forms.frmMenu.Location)
        Assert.Equal((Screen.PrimaryScreen.Bounds.Width - OnUi(Function() Forms.frmMenu.Width)) \ 2, p.X, 1)
        OnUi(Sub() Forms.frmMenu.Hide())

        OnUi(Sub() Forms.frmDrawing.OpenMenuToolStripMenuItem.PerformClick())
        Assert.True(OnUi(Function() Forms.frmMenu.Visible))
    End Sub

    <Fact>
    Public Sub PenLockDrawsWithoutKeysUntilCtrlShiftX()
        Xdotool("mousemove 100 700 keydown ctrl+shift key z keyup ctrl+shift")
        Click(Function() Forms.frmMenu.picFolder)
        Click(Function() Forms.frmMenu.chkLock)
        Assert.True(OnUi(Function() Forms.frmMenu.pnlWarning.Visible))
        Click(Function() Forms.frmMenu.btnWarnContinue)
        ' A running tmrLock is the sign that the pen lock is on, and after that a plain drag with
        ' no keys held must draw.
        Assert.True(OnUi(Function() Forms.frmMenu.tmrLock.Enabled))
        Xdotool("mousemove 700 760")
        Wait(500)
        Drag(1, 700, Row, 800, Row)
        Assert.True(WaitUntil(Function() ScreenPixel(750, Row).ToArgb() <> KeyColor.ToArgb()))

        ' Ctrl+Shift+X ends the lock, stops any drawing and announces it in the info toast.
        Xdotool("keydown ctrl+shift key x keyup ctrl+shift")
        Assert.False(OnUi(Function() Forms.frmMenu.tmrLock.Enabled))
        Assert.False(OnUi(Function() Forms.frmDrawing.Drawing))
        Assert.Equal("Pen lock disabled", OnUi(Function() Forms.frmInfo.lblInfo.Text))

        ' Unticking the box in the menu also ends the lock. While it is on, the pointer rests on
        ' the menu before a click, so that the click does not draw.
        Xdotool("mousemove 100 700 keydown ctrl+shift key z keyup ctrl+shift")
        Click(Function() Forms.frmMenu.picFolder)
        Click(Function() Forms.frmMenu.chkLock)
        Click(Function() Forms.frmMenu.btnWarnContinue)
        Xdotool("keydown ctrl+shift key z keyup ctrl+shift")
        For Each control As Func(Of Control) In New Func(Of Control)() {Function() Forms.frmMenu.picFolder, Function() Forms.frmMenu.chkLock}
            Dim p As Point = OnUi(Function() control().PointToScreen(New Point(control().Width \ 2, control().Height \ 2)))
            Xdotool(String.Format("mousemove {0} {1}", p.X, p.Y))
            Wait(300)
            Click(control)
        Next
        Xdotool("mousemove 700 760")
        Wait(500)
        Assert.False(OnUi(Function() Forms.frmMenu.chkLock.Checked Or Forms.frmMenu.tmrLock.Enabled Or Forms.frmDrawing.Drawing))
    End Sub
End Class
