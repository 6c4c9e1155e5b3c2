''' <summary>
''' Checks the program's state right after start: the drawing overlay is visible and as wide as the
''' primary screen, the menu's size slider and colour swatch match the saved line settings, the
''' welcome form is open exactly when ShowWelcome says so, and the tray icon shows. It then holds
''' Ctrl+Shift through xdotool over the overlay and expects drawing only while the keys are down.
''' </summary>
<Collection("Program")>
Public Class StartTests
    <Fact>
    Public Sub StartShowsOverlayWithHooksSettingsAndWelcome()
        Dim started = OnUi(Function() New With {
            .Overlay = Forms.frmDrawing.Visible,
            .Width = Forms.frmDrawing.Width,
            .Size = Forms.frmMenu.TrackBar.Value,
            .Color = Forms.frmMenu.picColor.BackColor,
            .Welcome = Application.OpenForms.OfType(Of frmWelcome).Any(),
            .Tray = Forms.frmDrawing.SketchIcon.Visible})
        Assert.True(started.Overlay)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Width, started.Width)
        Assert.Equal(WindowsApplication1.My.Settings.LineSize, started.Size)
        ' Colours are compared by ToArgb because Color equality also compares names, so a named
        ' colour and the same ARGB value would differ.
        Assert.Equal(WindowsApplication1.My.Settings.LineColor.ToArgb(), started.Color.ToArgb())
        Assert.Equal(WindowsApplication1.My.Settings.ShowWelcome, started.Welcome)
        Assert.True(started.Tray)

        ' The hooks are installed: Ctrl+Shift held on the overlay turns drawing on.
        Xdotool("mousemove 600 700")
        Xdotool("keydown ctrl+shift")
        Assert.True(OnUi(Function() Forms.frmDrawing.Drawing))
        Xdotool("keyup ctrl+shift")
        Assert.False(OnUi(Function() Forms.frmDrawing.Drawing))
    End Sub
End Class
