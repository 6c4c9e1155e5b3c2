Imports System.Drawing.Imaging
Imports System.IO

''' <summary>
''' The Program collection keeps these tests from running alongside the other classes that drive the
''' same running program and the one shared pointer.
''' </summary>
<Collection("Program")>
Public Class CaptureTests
    ''' <summary>
    ''' Row of the test stroke, which runs from x 900 to 1000, so pixel 950 lies on the ink and 950,
    ''' Row - 20 lies on the cleared overlay.
    ''' </summary>
    Private Const Row As Integer = 740
    ''' <summary>
    ''' The menu must show this colour at onMenu before a capture, and AssertIsScreen requires that
    ''' the capture not contain it there.
    ''' </summary>
    Private Shared ReadOnly MenuColour As Color = Color.FromArgb(10, 10, 10)

    ''' <summary>Draws a stroke to find in the capture, then opens the menu's display choice.
    ''' Returns a point where the menu shows its own colour, which the capture must not show.</summary>
    Private Function StartCapture(ByVal modeButton As Func(Of Control)) As Point
        ' Ctrl+Shift+Alt first clears strokes left by earlier tests, the same key path that
        ' DrawingTests.CtrlShiftAltClearsEveryStroke checks.
        Xdotool("keydown ctrl+shift keydown alt keyup alt keyup ctrl+shift")
        ' The pointer is placed and Ctrl+Shift held, and 300 ms pass, so the program has seen the
        ' keys before the button goes down.
        Xdotool(String.Format("mousemove 900 {0} keydown ctrl+shift", Row))
        Wait(300)
        Drag(1, 900, Row, 1000, Row)
        Xdotool("keyup ctrl+shift")
        OnUi(Sub() Forms.frmMenu.Show())
        Wait(300)
        ' picFolder opens the panel that holds modeButton and btnFileContinue.
        Click(Function() Forms.frmMenu.picFolder)
        Click(modeButton)
        ' Display 1 must already be ticked as the screen to capture.
        Assert.True(OnUi(Function() Forms.frmMenu.chkFileDisp1.Checked))
        Dim menu As Rectangle = OnUi(Function() Forms.frmMenu.Bounds)
        ' Point 20 px in from the menu's left edge at half its height; e.g. a menu at 100,200
        ' sized 300x80 gives 120,240.
        Dim onMenu As New Point(menu.X + 20, menu.Y + menu.Height \ 2)
        ' Waiting here lets the menu paint first, so a capture that lacks this colour has left the
        ' menu out, rather than catching the menu before it was drawn.
        Assert.True(WaitUntil(Function() ScreenPixel(onMenu.X, onMenu.Y).ToArgb() = MenuColour.ToArgb()))
        Return onMenu
    End Function

    ''' <summary>
    ''' A capture counts as the screen when it is the primary screen's full size, shows the pen
    ''' colour on the stroke at 950, shows the key colour 20 rows above, and lacks the menu colour
    ''' at onMenu.
    ''' </summary>
    Private Shared Sub AssertIsScreen(ByVal capture As Bitmap, ByVal onMenu As Point)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, capture.Size)
        Assert.Equal(OnUi(Function() Forms.frmDrawing.Pencil.Color).ToArgb(), capture.GetPixel(950, Row).ToArgb())
        Assert.Equal(KeyColor.ToArgb(), capture.GetPixel(950, Row - 20).ToArgb())
        Assert.NotEqual(MenuColour.ToArgb(), capture.GetPixel(onMenu.X, onMenu.Y).ToArgb())
    End Sub

    <Fact>
    Public Sub CopyScreenPutsTheCaptureOnTheClipboard()
        Dim onMenu As Point = StartCapture(Function() Forms.frmMenu.picCopy)
        Click(Function() Forms.frmMenu.btnFileContinue)
        ' The info toast's text is the sign that the copy finished.
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmInfo.lblInfo.Text) = "Screenshot sent to clipboard."))
        ' Mono's clipboard does not give its own image back, so the capture it was handed is read
        ' from the menu.
        Assert.True(OnUi(Function() Clipboard.ContainsImage()))
        ' oBackground is the menu's private field that holds the capture it took.
        AssertIsScreen(OnUi(Function() MenuField(Of Bitmap)("oBackground")), onMenu)
    End Sub

    <Fact>
    Public Sub SaveScreenWritesEachFormat()
        ' Listed in the save dialog's filter order, so FilterIndex index (1-based) must produce
        ' formats(index - 1); e.g. index 3 must write a JPEG.
        Dim formats() As ImageFormat = {ImageFormat.Bmp, ImageFormat.Gif, ImageFormat.Jpeg, ImageFormat.Png, ImageFormat.Tiff}
        For index As Integer = 1 To formats.Length
            ' The fixed .img extension leaves FilterIndex as the only thing that can pick the
            ' format, which RawFormat then checks.
            Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".img")
            Dim onMenu As Point = StartCapture(Function() Forms.frmMenu.picSave)
            OnUi(Sub()
                     Forms.frmMenu.SaveFileDialog.FileName = file
                     Forms.frmMenu.SaveFileDialog.FilterIndex = index
                 End Sub)
            Click(Function() Forms.frmMenu.btnFileContinue)
            ' Return accepts the save dialog, which is a modal dialog rather than a MsgBox, hence
            ' messageBox False.
            AnswerBox("Return", False)
            Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmInfo.lblInfo.Text) = "Picture saved to: " & file))
            Using saved As New Bitmap(file)
                Assert.Equal(formats(index - 1).Guid, saved.RawFormat.Guid)
                Assert.Equal(Screen.PrimaryScreen.Bounds.Size, saved.Size)
                ' The stroke and the overlay, in the formats that keep colours exactly.
                If index <> 2 And index <> 3 Then AssertIsScreen(saved, onMenu)
            End Using
        Next
    End Sub
    <Fact>
    Public Sub PrintShowsTheCaptureAndPrintsItOnThePage()
        ' Files already in the folder are counted first, so success is a rise in the count,
        ' whatever earlier runs left there.
        Dim printed As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
        Dim before As Integer = If(Directory.Exists(printed), Directory.GetFiles(printed).Length, 0)
        Dim onMenu As Point = StartCapture(Function() Forms.frmMenu.picPrint)
        Click(Function() Forms.frmMenu.btnFileContinue)
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmPrint.Visible)))
        ' A copy of the preview image is checked, so the capture the print form shows is the one
        ' tested.
        AssertIsScreen(OnUi(Function() New Bitmap(Forms.frmPrint.picPreview.Image)), onMenu)

        Click(Function() Forms.frmPrint.btnPrint)
        AnswerBox("Return", False)
        Assert.True(WaitUntil(Function() Directory.Exists(printed) AndAlso Directory.GetFiles(printed).Length > before))
        Assert.True(WaitUntil(Function() Not OnUi(Function() Forms.frmPrint.Visible)))
        ' Override must read False again once printing has ended.
        Assert.False(OnUi(Function() Forms.frmMenu.Override))
    End Sub

    <Fact>
    Public Sub PrintFormPageSetupAndCancelResetOverride()
        ' frmPrint is shown directly with a blank 10x10 image, skipping the capture steps, and
        ' showing it must set the menu's Override.
        OnUi(Sub()
                 Forms.frmPrint.picPreview.Image = New Bitmap(10, 10)
                 Forms.frmPrint.Show()
             End Sub)
        Assert.True(WaitUntil(Function() OnUi(Function() Forms.frmMenu.Override)))
        ' Post is used because the page setup dialog is modal, so Invoke would not return until it
        ' closed.
        Post(Sub() Forms.frmPrint.PageSetup.PerformClick())
        AnswerBox("Escape", False)
        Click(Function() Forms.frmPrint.btnCancel)
        ' Checks both at once: the form is hidden and Override is back to False.
        Assert.False(OnUi(Function() Forms.frmPrint.Visible Or Forms.frmMenu.Override))
    End Sub
End Class
