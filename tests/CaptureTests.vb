Imports System.Drawing.Imaging
Imports System.IO

<Collection("Program")>
Public Class CaptureTests
    Private Const Row As Integer = 740

    ''' <summary>Draws a stroke to find in the capture, then opens the menu's display choice.</summary>
    Private Sub StartCapture(ByVal modeButton As Func(Of Control))
        Xdotool("keydown ctrl+shift keydown alt keyup alt keyup ctrl+shift")
        Xdotool(String.Format("mousemove 900 {0} keydown ctrl+shift", Row))
        Wait(300)
        Drag(1, 900, Row, 1000, Row)
        Xdotool("keyup ctrl+shift")
        OnUi(Sub() Forms.frmMenu.Show())
        Wait(300)
        Click(Function() Forms.frmMenu.picFolder)
        Click(modeButton)
        Assert.True(OnUi(Function() Forms.frmMenu.chkFileDisp1.Checked))
    End Sub

    Private Shared Sub AssertIsScreen(ByVal capture As Bitmap)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, capture.Size)
        Assert.Equal(OnUi(Function() Forms.frmDrawing.Pencil.Color).ToArgb(), capture.GetPixel(950, Row).ToArgb())
        Assert.Equal(KeyColor.ToArgb(), capture.GetPixel(950, Row - 20).ToArgb())
    End Sub

    <Fact>
    Public Sub CopyScreenPutsTheCaptureOnTheClipboard()
        StartCapture(Function() Forms.frmMenu.picCopy)
        Click(Function() Forms.frmMenu.btnFileContinue)
        Wait(500)
        ' Mono's clipboard does not give its own image back, so the capture it was handed is read
        ' from the menu.
        Assert.True(OnUi(Function() Clipboard.ContainsImage()))
        AssertIsScreen(OnUi(Function() CType(GetType(frmMenu).GetField("oBackground", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.frmMenu), Bitmap)))
        Assert.Equal("Screenshot sent to clipboard.", OnUi(Function() Forms.frmInfo.lblInfo.Text))
    End Sub

    <Fact>
    Public Sub SaveScreenWritesEachFormat()
        Dim formats() As ImageFormat = {ImageFormat.Bmp, ImageFormat.Gif, ImageFormat.Jpeg, ImageFormat.Png, ImageFormat.Tiff}
        For index As Integer = 1 To formats.Length
            Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".img")
            StartCapture(Function() Forms.frmMenu.picSave)
            OnUi(Sub()
                     Forms.frmMenu.SaveFileDialog.FileName = file
                     Forms.frmMenu.SaveFileDialog.FilterIndex = index
                 End Sub)
            Click(Function() Forms.frmMenu.btnFileContinue)
            Wait(1500)
            Xdotool("key Return")
            Wait(1500)
            Using saved As New Bitmap(file)
                Assert.Equal(formats(index - 1).Guid, saved.RawFormat.Guid)
                Assert.Equal(Screen.PrimaryScreen.Bounds.Size, saved.Size)
                ' The overlay's corner, in the formats that keep colours exactly.
                If index <> 2 And index <> 3 Then Assert.Equal(KeyColor.ToArgb(), saved.GetPixel(10, 10).ToArgb())
            End Using
            Assert.Equal("Picture saved to: " & file, OnUi(Function() Forms.frmInfo.lblInfo.Text))
        Next
    End Sub
End Class
