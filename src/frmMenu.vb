Public Class frmMenu
    ''' <summary>
    ''' True while the mouse is over a menu control or a dialog is open. tmrLock reads it to turn
    ''' frmDrawing.Drawing off, so clicks on the menu do not draw.
    ''' </summary>
    Public Override As Boolean
    Private Declare Function CreateDC Lib "gdi32" Alias "CreateDCA" (ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As String, ByVal lpInitData As String) As Integer
    Private Declare Function CreateCompatibleDC Lib "GDI32" (ByVal hDC As Integer) As Integer
    Private Declare Function CreateCompatibleBitmap Lib "GDI32" (ByVal hDC As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As Integer
    Private Declare Function GetDeviceCaps Lib "gdi32" (ByVal hdc As Integer, ByVal nIndex As Integer) As Integer
    Private Declare Function SelectObject Lib "GDI32" (ByVal hDC As Integer, ByVal hObject As Integer) As Integer
    Private Declare Function BitBlt Lib "GDI32" (ByVal desthDC As Integer, ByVal destX As Integer, ByVal destY As Integer, ByVal destW As Integer, ByVal destH As Integer, ByVal srchDC As Integer, ByVal srcX As Integer, ByVal srcY As Integer, ByVal op As Integer) As Integer
    Private Declare Function DeleteDC Lib "GDI32" (ByVal hDC As Integer) As Integer
    Private Declare Function DeleteObject Lib "GDI32" (ByVal hObj As Integer) As Integer
    Private Const SRCCOPY As Integer = &HCC0020
    Private oBackground As Bitmap
    Private Mode As String
    Private WithEvents CheckRes As Timer
    Private Displays As New List(Of Screen)
    Private Display As Screen
    ''' <summary>
    ''' Set by SetExtended. It is True when some screen lies left of or above the primary screen, so
    ''' the drawing form starts at a negative coordinate.
    ''' </summary>
    Public AddSpace As Boolean

    '' Enable Override The drawing that is done on the secondary display
    '' is temporarily disabled
    Private Sub Enable_Override() Handles picColor.MouseEnter, TrackBar.MouseEnter, chkDisplay2.MouseEnter, _
        chkDisplay1.MouseEnter, picPrint.MouseEnter, picSave.MouseEnter, picCopy.MouseEnter, _
        chkFileDisp2.MouseEnter, chkFileDisp1.MouseEnter, btnFileContinue.MouseEnter, chkLock.MouseEnter, _
        picCloseClose.MouseEnter, picCloseExit.MouseEnter, picAbout.MouseEnter, picShowHelp.MouseEnter, _
        btnWarnContinue.MouseEnter
        Override = True
    End Sub
    '' Disable Override - Drawing on the secondary display is disabled
    Private Sub Disable_Override() Handles picColor.MouseLeave, TrackBar.MouseLeave, chkDisplay2.MouseLeave, _
        chkDisplay1.MouseLeave, picPrint.MouseLeave, picSave.MouseLeave, picCopy.MouseLeave, _
        chkFileDisp2.MouseLeave, chkFileDisp1.MouseLeave, btnFileContinue.MouseLeave, chkLock.MouseLeave, _
        picCloseClose.MouseLeave, picCloseExit.MouseLeave, picAbout.MouseLeave, picShowHelp.MouseLeave, _
        btnWarnContinue.MouseLeave
        Override = False
    End Sub
    '' Same as chkDisplay1 except it works with the file menu
    Private Sub chkFileDisp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFileDisp2.Click
        ' At least one display must stay selected. With one display, or when display 2 is
        ' unticked, display 1 is forced on.
        If Displays.Count = 1 Or chkFileDisp2.Checked = False Then
            chkFileDisp1.Checked = True
        End If
    End Sub
    '' Same as chkDisplay1 except it works with the file menu
    Private Sub chkFileDisp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFileDisp1.Click
        If Displays.Count = 1 Or chkFileDisp2.Checked = False Then
            chkFileDisp1.Checked = True
        End If
    End Sub

    Private Sub btnFileContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileContinue.Click
        ' The menu is hidden before capturing. Otherwise this TopMost form would appear in the
        ' screenshot. DoEvents lets the hide happen and the windows below repaint first.
        HideMenuItems()
        Me.Hide()
        Application.DoEvents()
        ' Mode is set by picCopy, picSave or picPrint. If none of them ran, nothing is captured.
        If Mode = "Copy" Then
            ' Copy Screen
            Call CopyScreen(chkFileDisp1.Checked, chkFileDisp2.Checked)
        ElseIf Mode = "Save" Then
            ' Save Screen
            Call SaveScreen(chkFileDisp1.Checked, chkFileDisp2.Checked)
        ElseIf Mode = "Print" Then
            ' Print Screen
            Call PrintScreen(chkFileDisp1.Checked, chkFileDisp2.Checked)
        End If
    End Sub

    ' Also on MouseDown: under Mono the pressed border recreates the picture box, and its Click is lost.
    Private Sub picCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCopy.Click, picCopy.MouseDown
        Mode = "Copy"
        lblFileDisp.Text = "Place a check mark next to the display(s) you want to copy."
        HideFileMenu()
        ShowFileDisplayMenu()
    End Sub

    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, picSave.MouseDown
        Mode = "Save"
        lblFileDisp.Text = "Place a check mark next to the display(s) you want to save."
        HideFileMenu()
        ShowFileDisplayMenu()
    End Sub
    '' In order to print the screen, you must first take a screenshot.
    '' Then store that screenshot in a variable that can later be used 
    '' by the print form.
    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click, picPrint.MouseDown
        Mode = "Print"
        lblFileDisp.Text = "Place a check mark next to the display(s) you want to print."
        HideFileMenu()
        ShowFileDisplayMenu()
    End Sub
    Private Sub CaptureScreen(ByVal Screen1 As Boolean, ByVal Screen2 As Boolean)
        Dim sDriverName As String = "DISPLAY"
        Dim sDeviceName As String = ""
        Dim sOutput As String = ""
        Dim sInitData As String = ""
        Dim hDc As Integer
        Dim hMDC As Integer
        Dim oldBitmap As Integer
        Dim HPic As Integer
        Dim nH, nW, R, XX, YY, XL, YL As Integer
        ' The screen DC is the source and the compatible memory DC is the target. Both are deleted
        ' at the end of this method.
        hDc = CreateDC(sDriverName, sDeviceName, sOutput, sInitData)
        hMDC = CreateCompatibleDC(hDc)

        ' XX and YY start at 0, so the primary screen's origin is always part of the minimum. With
        ' both displays, XX/YY hold the smallest X/Y of any screen and XL/YL the largest.
        If Screen1 = True And Screen2 = True Then
            For Each Display In Screen.AllScreens
                If Display.Bounds.X < XX Then XX = Display.Bounds.X
                If Display.Bounds.Y < YY Then YY = Display.Bounds.Y
                If Display.Bounds.X > XL Then XL = Display.Bounds.X
                If Display.Bounds.Y > YL Then YL = Display.Bounds.Y
            Next
        ElseIf Screen1 = True Then
            XX = Screen.PrimaryScreen.Bounds.X
            YY = Screen.PrimaryScreen.Bounds.Y
        ElseIf Screen2 = True Then
            ' Screen.AllScreens(1) needs at least two screens. Choosing the second display alone
            ' is only possible when a second screen exists.
            XX = Screen.AllScreens(1).Bounds.X
            YY = Screen.AllScreens(1).Bounds.Y
        End If

        If Screen1 = True And Screen2 = True Then
            For Each Display In Screen.AllScreens
                If Display.Bounds.Width > nW Then nW = Display.Bounds.Width
                If Display.Bounds.Height > nH Then nH = Display.Bounds.Height
            Next
            ' Size of the combined capture is the largest screen's width/height plus the offset to
            ' the furthest screen. Example: primary 1920x1080 at (0,0) and a second screen at
            ' (-1280,0) give XX = -1280 and nW = 1920 + 1280 = 3200. With the second screen at
            ' (1920,0), nW = 1920 + XL = 3840.
            If Math.Abs(XX) + Math.Abs(YY) > 0 Then
                nW += Math.Abs(XX)
                nH += Math.Abs(YY)
            Else
                nW += XL
                nH += YL
            End If
        ElseIf Screen1 = True Then
            nW = Screen.PrimaryScreen.Bounds.Width
            nH = Screen.PrimaryScreen.Bounds.Height
        ElseIf Screen2 = True Then
            nW = Screen.AllScreens(1).Bounds.Width
            nH = Screen.AllScreens(1).Bounds.Height
        End If

        HPic = CreateCompatibleBitmap(hDc, nW, nH)
        oldBitmap = SelectObject(hMDC, HPic)
        ' The memory DC receives nW x nH pixels read from the screen, starting at XX,YY.
        R = BitBlt(hMDC, 0, 0, nW, nH, hDc, XX, YY, SRCCOPY)
        ' The bitmap is swapped back out of the memory DC before conversion. This returns it to a
        ' state where Image.FromHbitmap can read it.
        HPic = SelectObject(hMDC, oldBitmap)
        R = DeleteDC(hDc)
        R = DeleteDC(hMDC)
        Me.oBackground = Image.FromHbitmap(New System.IntPtr(HPic))
        ' Image.FromHbitmap builds its own Bitmap, so the GDI bitmap handle is released here.
        DeleteObject(HPic)
    End Sub
    Private Sub CopyScreen(ByVal Display1 As Boolean, ByVal Display2 As Boolean)
        CaptureScreen(Display1, Display2)
        ' Store the screenshot in the clipboard
        My.Computer.Clipboard.SetImage(oBackground)
        ShowInfo("Screenshot sent to clipboard.")
    End Sub
    Private Sub PrintScreen(ByVal Display1 As Boolean, ByVal Display2 As Boolean)
        CaptureScreen(Display1, Display2)
        frmPrint.picPreview.Image = oBackground
        ' Override stays True after the print form opens, so the lock timer keeps drawing off
        ' until a menu control's MouseLeave clears it.
        Override = True
        Call frmPrint.Show()
    End Sub
    Private Sub SaveScreen(ByVal Display1 As Boolean, ByVal Display2 As Boolean)
        CaptureScreen(Display1, Display2)
        ' The capture happens before the dialog opens, so the dialog is not in the image.
        ' Cancelling discards the capture.
        If SaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Not SaveFileDialog.FileName = "" Then
            ' FilterIndex is 1-based and follows the order of the designer's filter string: BMP,
            ' GIF, JPEG, PNG, TIFF.
            Select Case SaveFileDialog.FilterIndex
                Case Is = 1
                    oBackground.Save(SaveFileDialog.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                Case Is = 2
                    oBackground.Save(SaveFileDialog.FileName, System.Drawing.Imaging.ImageFormat.Gif)
                Case Is = 3
                    oBackground.Save(SaveFileDialog.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                Case Is = 4
                    oBackground.Save(SaveFileDialog.FileName, System.Drawing.Imaging.ImageFormat.Png)
                Case Is = 5
                    oBackground.Save(SaveFileDialog.FileName, System.Drawing.Imaging.ImageFormat.Tiff)
            End Select
            ShowInfo("Picture saved to: " & SaveFileDialog.FileName)
        End If
    End Sub

    Private Sub chkLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLock.Click
        HideMenuItems()
        ' HideMenuItems also hides the lock warning. The warning is shown again only when the box
        ' becomes checked; tmrLock is then switched on in btnWarnContinue_Click. Unticking the box
        ' ends the lock as Ctrl+Shift+X does.
        If chkLock.Checked = True Then
            ShowLockWarning()
        Else
            tmrLock.Enabled = False
            frmDrawing.Drawing = False
        End If
    End Sub
    ' The tmrLock timer continually allows or blocks drawing,
    ' depending on whether the override is active.
    Private Sub tmrLock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLock.Tick
        ' Drawing is enabled whenever the pointer is off the menu controls. This runs only while
        ' the lock is on.
        If Override = False Then
            frmDrawing.Drawing = True
        Else
            frmDrawing.Drawing = False
        End If
    End Sub

    Private Sub picColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picColor.Click
        ' Keeps drawing blocked while the modal colour dialog is open. The sample is redrawn even
        ' when the dialog is cancelled.
        Override = True
        ' Open the color dialog so that the user may select a color.
        If ColorDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' set the pencil to the given color.
            frmDrawing.Pencil.Color = ColorDialog.Color
            ' Update the color selector.
            picColor.BackColor = frmDrawing.Pencil.Color
            ' Save the selected color in the settings.
            My.Settings.LineColor = ColorDialog.Color
        End If
        ' Update the sample line.
        DrawSample()
        Override = False
    End Sub

    Private Sub TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar.Scroll
        ' Set the line size to correspond to the pen size selector.
        frmDrawing.Pencil.Width = TrackBar.Value
        ' The eraser is always twice the pen width. The TrackBar range 1..25 gives eraser widths
        ' 2..50.
        frmDrawing.Eraser.Width = TrackBar.Value * 2
        My.Settings.LineSize = TrackBar.Value
        ' Update the sample line.
        DrawSample()
    End Sub


    Private Sub chkDisplay1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisplay1.Click
        ' Keeps at least one display selected, then applies the matching layout and saves it to
        ' the settings.
        If Displays.Count = 1 Or chkDisplay2.Checked = False Then
            chkDisplay1.Checked = True
        End If

        If chkDisplay1.Checked = True And chkDisplay2.Checked = True Then
            '' Set Main Display to Extended
            SetExtended()
            My.Settings.Display1 = True
            My.Settings.Display2 = True
        ElseIf chkDisplay1.Checked = True Then
            '' Set Main Display to Primary
            SetPrimary()
            My.Settings.Display1 = True
            My.Settings.Display2 = False
        ElseIf chkDisplay2.Checked = True Then
            '' Set Main Display to Secondary
            SetSecondary()
            My.Settings.Display1 = False
            My.Settings.Display2 = True
        End If
    End Sub
    Private Sub chkDisplay2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisplay2.Click
        ' Unticking display 2 always re-ticks display 1, so the drawing area falls back to the
        ' primary screen.
        If chkDisplay2.Checked = False Then
            chkDisplay1.Checked = True
        End If
        If chkDisplay1.Checked = True And chkDisplay2.Checked = True Then
            ' Set Main Display to Extended
            SetExtended()
            My.Settings.Display1 = True
            My.Settings.Display2 = True
        ElseIf chkDisplay2.Checked = True Then
            '' Set Main Display to Secondary
            SetSecondary()
            My.Settings.Display1 = False
            My.Settings.Display2 = True
        ElseIf chkDisplay1.Checked = True Then
            '' Set Main Display to Primary
            SetPrimary()
            My.Settings.Display1 = True
            My.Settings.Display2 = False
        End If
    End Sub
    ''' <summary>
    ''' Setup the displays and check if there are more than one monitors connected. If there are then disable the
    ''' second checkbox. If the user only wishes to use one screen, then check the first checkbox.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetupDisplays()
        ' Get the amount of displays.
        GetDisplays()
        ' Set up the resolution checker timer. Resolution checker
        ' is used to make sure that the drawing screen is re-sized
        ' whenever the resolution is changed.
        CheckRes = New Timer
        ' Checks every 5 seconds. Only a change in the number of screens is acted on.
        CheckRes.Interval = 5000
        CheckRes.Enabled = True
        ' Initialize the displays based on the current settings.
        If My.Settings.Display1 = True And My.Settings.Display2 = True Then
            ' Saved settings asking for a second display fall back to the primary screen when only
            ' one screen is connected. If both settings are False, no layout is applied here.
            If Displays.Count > 1 Then
                SetExtended()
            Else
                SetPrimary()
            End If
        ElseIf My.Settings.Display1 = True Then
            SetPrimary()
        ElseIf My.Settings.Display2 = True Then
            If Displays.Count > 1 Then
                SetSecondary()
            Else
                SetPrimary()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Get the displays connected to the system. If there is only one display
    ''' then disable the display 2 option.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetDisplays()
        ' Clear the Displays list.
        Displays.Clear()
        ' Loop through all screens
        For Each Display In Screen.AllScreens
            ' Add the current screen to the list of displays.
            Displays.Add(Display)
        Next
        ' If there's only one display then
        ' disable the display2 checkbox and
        ' set display1 checkbox to checked.
        If Displays.Count = 1 Then
            ' With one screen the display 2 options are disabled and display 1 is forced on in
            ' both the monitor and file menus.
            chkDisplay2.Enabled = False
            chkDisplay1.Checked = True
            chkFileDisp2.Enabled = False
            chkFileDisp1.Checked = True
        ElseIf Displays.Count >= 2 Then
            chkDisplay2.Enabled = True
            chkFileDisp2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Setup the form at the location of the primary screen.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetPrimary()
        Dim L As New Point
        ' Get the working area of the screen.
        L.X = Screen.PrimaryScreen.WorkingArea.X
        L.Y = Screen.PrimaryScreen.WorkingArea.Y
        ' Set the width of the form as the width of the screen.
        frmDrawing.Width = Screen.PrimaryScreen.Bounds.Width
        ' Set the height of the form as the height of the screen.
        frmDrawing.Height = Screen.PrimaryScreen.Bounds.Height
        ' Set the location of the form to the position of the working screen.
        frmDrawing.Location = L
    End Sub
    ''' <summary>
    ''' Setup the form on the second screen.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetSecondary()
        Dim L As New Point
        ' Get the working area of the second screen.
        L.X = Screen.AllScreens(1).WorkingArea.X
        L.Y = Screen.AllScreens(1).WorkingArea.Y
        ' Set the width of the form to the width of the screen.
        frmDrawing.Width = Screen.AllScreens(1).Bounds.Width
        ' Set the height of the form to the height of the screen.
        frmDrawing.Height = Screen.AllScreens(1).Bounds.Height
        ' Set the location of the form to the position of the second screen.
        frmDrawing.Location = L
    End Sub
    ''' <summary>
    ''' Setup the form spanning the two screens. The form will automatically
    ''' be placed so the the primary screen is located at the top left of
    ''' the drawing area. This is done so that, no matter which screen the
    ''' form is expanded from, it wil always be located there.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetExtended()
        Dim L As New Point
        Dim eX As Integer
        Dim eY As Integer
        Dim sX As Integer
        Dim sY As Integer
        Dim nW As Integer
        Dim nH As Integer
        ' Loop through the screens to get the limit of the X and Y coordinate.
        For Each Display As Screen In Screen.AllScreens
            ' Screens with a location less than 0 means the screen has been expanded 
            ' from the left side of the primary screen. Screens to the right of it will be 
            ' expanded tothe right of it.
            ' Screens with a positive X value appear to the right of
            ' the primary screen. Screens with a negative X value appear
            ' to the left of the primary screen. It can also be said that
            ' Screens with a negative Y value appear above the primary screen, 
            ' and positive Y values appear below the primary screen.
            If Display.Bounds.X < sX Then sX = Display.Bounds.X
            If Display.Bounds.Y < sY Then sY = Display.Bounds.Y
            If Display.Bounds.X > eX Then eX = Display.Bounds.X
            If Display.Bounds.Y > eY Then eY = Display.Bounds.Y
            ' Get the width and height of the screen.
            If Display.Bounds.Width > nW Then nW = Display.Bounds.Width
            If Display.Bounds.Height > nH Then nH = Display.Bounds.Height
        Next
        
        ' Example: primary 1920x1080 at (0,0) and a 1280x1024 screen at (-1280,0). This gives
        ' width 1920 + 1280 = 3200, height 1080 and location (-1280,0).
        If Math.Abs(sX) + Math.Abs(sY) > 0 Then
            ' Set the width: Width + X Limit (the width of the screen(S) to the left/top of the primary screen) 
            ' Set the height: Height + Y Limit (the height of the screen(s) above/below the primary screen)
            ' Set the drawing form location to include the limit coordinates.
            AddSpace = True
            frmDrawing.Width = nW + Math.Abs(sX)
            frmDrawing.Height = nH + Math.Abs(sY)
            L.X = sX
            L.Y = sY
            frmDrawing.Location = L
        Else
            ' Set the width: Width + X Limit (the width of the screen(S) to the right of the primary screen) 
            ' Set the height: Height + Y Limit (the height of the screen(s) below the primary screen)
            ' Set the drawing form location to include the limit coordinates.
            AddSpace = False
            ' Example: the second screen at (1920,0) gives width 1920 + 1920 = 3840, height 1080
            ' and location (0,0).
            frmDrawing.Width = nW + eX
            frmDrawing.Height = nH + eY
            L.X = sX
            L.Y = sY
            frmDrawing.Location = L

        End If
    End Sub

    ''' <summary>
    ''' Add an event for the timer. Every time the timer is raised it should
    ''' check to see if any of the displays were changed and then update the
    ''' form accordingly.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CheckRes_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckRes.Tick
        ' Check if there is a different number of screens.
        Dim CurrentScreens As Integer
        ' If there are no changes then there is no need to do anything.
        If Displays.Count = Screen.AllScreens.Length Then
            ' Do Nothing
        Else
            ' Get the number of screens from the last check.
            CurrentScreens = Displays.Count
            ' If a monitor was removed, fall back to the primary screen.
            ' If a monitor was added, ask whether to extend the drawing form onto it.
            If CurrentScreens > Screen.AllScreens.Length Then
                ' Forgets display 2 and saves that choice, with display 1, so the next start also
                ' uses the primary screen.
                GetDisplays()
                SetPrimary()
                chkDisplay2.Checked = False
                My.Settings.Display1 = True
                My.Settings.Display2 = False
            ElseIf CurrentScreens < Screen.AllScreens.Length Then
                ' The list is refreshed before the prompt. A timer tick while the message box is
                ' open then sees matching counts and does not ask again.
                GetDisplays()
                If MsgBox("You've connected a new display device to your computer. Would you like to use it with Sketch It?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = vbYes Then
                    SetExtended()
                    chkDisplay2.Checked = True
                    My.Settings.Display2 = True
                End If
            End If
        End If
    End Sub
    Private Sub picPen_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPen.MouseEnter
        picPen.Image = My.Resources.PenMenuSelected
        Override = True
    End Sub
    Private Sub picPen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPen.MouseLeave
        picPen.Image = My.Resources.PenMenu
        Override = False
    End Sub
    Private Sub picClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseEnter
        picClose.Image = My.Resources.XSelected
        Override = True
    End Sub
    Private Sub picClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseLeave
        picClose.Image = My.Resources.X
        Override = False
    End Sub
    Private Sub picMonitor_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMonitor.MouseEnter
        picMonitor.Image = My.Resources.MonitorSelected
        Override = True
    End Sub
    Private Sub picMonitor_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMonitor.MouseLeave
        picMonitor.Image = My.Resources.Monitor
        Override = False
    End Sub
    Private Sub picFolder_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFolder.MouseEnter
        picFolder.Image = My.Resources.FolderSelected
        Override = True
    End Sub
    Private Sub picFolder_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFolder.MouseLeave
        picFolder.Image = My.Resources.Folder
        Override = False
    End Sub
    Private Sub picHelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHelp.MouseEnter
        picHelp.Image = My.Resources.HelpSelected
        Override = True
    End Sub
    Private Sub picHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHelp.MouseLeave
        picHelp.Image = My.Resources.help
        Override = False
    End Sub
    Private Sub picShowHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picShowHelp.Click
        Override = True
        HideMenuItems()
        Me.Hide()
        frmHelp.Show()
    End Sub
    Private Sub picAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAbout.Click
        Override = True
        HideMenuItems()
        Me.Hide()
        frmMisc.Show()
        frmMisc.Tabs.SelectedTab = frmMisc.tabAbout
    End Sub
    Private Sub picCloseClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCloseClose.Click
        HideMenuItems()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' End stops the program at once. Form closing events do not run.
    ''' </summary>
    Private Sub picCloseExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCloseExit.Click
        End
    End Sub

    Private Sub picCopy_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCopy.MouseDown
        picCopy.BorderStyle = BorderStyle.FixedSingle
    End Sub
    Private Sub picCopy_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCopy.MouseUp
        picCopy.BorderStyle = BorderStyle.None
    End Sub
    Private Sub picSave_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSave.MouseDown
        picSave.BorderStyle = BorderStyle.FixedSingle
    End Sub
    Private Sub picSave_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSave.MouseUp
        picSave.BorderStyle = BorderStyle.None
    End Sub
    Private Sub picPrint_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPrint.MouseDown
        picPrint.BorderStyle = BorderStyle.FixedSingle
    End Sub
    Private Sub picPrint_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPrint.MouseUp
        picPrint.BorderStyle = BorderStyle.None
    End Sub
    Private Sub picPen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPen.Click
        ' Clicking the icon of an open submenu closes it. Clicking another icon closes the current
        ' submenu and opens that one.
        If pnlPen.Visible = False Then
            HideMenuItems()
            ShowPenMenu()
        Else
            HideMenuItems()
        End If
    End Sub

    Private Sub picMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMonitor.Click
        If pnlMonitor.Visible = False Then
            HideMenuItems()
            ShowMonitorMenu()
        Else
            HideMenuItems()
        End If
    End Sub

    Private Sub picFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFolder.Click
        If pnlFile.Visible = False Then
            HideMenuItems()
            ShowFileMenu()
        Else
            HideMenuItems()
        End If
    End Sub

    Private Sub picHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHelp.Click
        If pnlHelp.Visible = False Then
            HideMenuItems()
            ShowHelpMenu()
        Else
            HideMenuItems()
        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        If pnlClose.Visible = False Then
            HideMenuItems()
            ShowCloseMenu()
        Else
            HideMenuItems()
        End If
    End Sub
    ''' <summary>
    ''' Each submenu is a panel drawn over a stretched background picture. Both must always be shown
    ''' and hidden together.
    ''' </summary>
    Public Sub HideMenuItems()
        HidePenMenu()
        HideMonitorMenu()
        HideFileMenu()
        HideFileDisplayMenu()
        HideHelpMenu()
        HideCloseMenu()
        HideLockWarning()
    End Sub

    Private Sub ShowPenMenu()
        pnlPen.Visible = True
        picPenSettings.Visible = True
    End Sub

    Private Sub HidePenMenu()
        pnlPen.Visible = False
        picPenSettings.Visible = False
    End Sub

    Private Sub ShowMonitorMenu()
        pnlMonitor.Visible = True
        picMonitorSettings.Visible = True
    End Sub

    Private Sub HideMonitorMenu()
        pnlMonitor.Visible = False
        picMonitorSettings.Visible = False
    End Sub

    Private Sub ShowFileMenu()
        pnlFile.Visible = True
        picFile.Visible = True
    End Sub

    Private Sub HideFileMenu()
        pnlFile.Visible = False
        picFile.Visible = False
    End Sub
    Private Sub ShowFileDisplayMenu()
        pnlFileDisplay.Visible = True
        picFileDisplay.Visible = True
    End Sub
    Private Sub HideFileDisplayMenu()
        pnlFileDisplay.Visible = False
        picFileDisplay.Visible = False
    End Sub

    Private Sub ShowHelpMenu()
        pnlHelp.Visible = True
        picHelpMenu.Visible = True
    End Sub
    Private Sub HideHelpMenu()
        pnlHelp.Visible = False
        picHelpMenu.Visible = False
    End Sub
    Private Sub ShowCloseMenu()
        pnlClose.Visible = True
        picCloseMenu.Visible = True
    End Sub
    Private Sub HideCloseMenu()
        pnlClose.Visible = False
        picCloseMenu.Visible = False
    End Sub
    Private Sub ShowLockWarning()
        pnlWarning.Visible = True
        picWarning.Visible = True
    End Sub
    Private Sub HideLockWarning()
        pnlWarning.Visible = False
        picWarning.Visible = False
    End Sub
    ''' <summary>
    ''' The colour key RGB(10, 10, 10) must match the form's BackColor and TransparencyKey. Pixels
    ''' of that colour become see-through, leaving only the menu images visible.
    ''' </summary>
    Private Sub SetFormToTransparent()
        ' Transparent form controls
        WindowLibrary.User32Wrappers.SetLayeredWindowAttributes(Me.Handle, RGB(10, 10, 10), 255, WindowLibrary.User32Wrappers.LWA.ColorKey)
    End Sub

    Private Sub frmMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFormToTransparent()
        PositionForm()
    End Sub
    Public Sub ShowInfo(ByVal Message As String)
        frmInfo.lblInfo.Text = Message
        ' frmInfo fades in by itself through its own timer.
        frmInfo.Fade = "in"
        frmInfo.tmrFade.Enabled = True
        frmInfo.Show()
    End Sub

    Public Sub DrawSample()
        Dim g As Graphics
        Dim p1, p2 As Point

        p1 = New Point
        p2 = New Point

        ' Get a graphics object for the picPreview control.
        g = Graphics.FromHwnd(picPreview.Handle)

        ' Refresh erases the previous sample line before the new one is drawn. The line is not
        ' repainted later, so any repaint clears it.
        picPreview.Refresh()

        ' The start of the line - x-coordinate is 0, and the y-coordinate is 
        ' 1/2 the height of the Preview picture box control.
        p1.X = 0
        ' For the 39-pixel-high preview, 39 / 2 = 19.5 rounds to 20.
        p1.Y = CInt(picPreview.Height / 2)

        ' The end of the line - x-coordinate is the width of the preview picture
        ' box control and the y-value is 1/2 the height of the preview picture 
        ' box control.
        p2.X = picPreview.Width
        p2.Y = CInt(picPreview.Height / 2)

        ' Draw the line.
        g.DrawLine(frmDrawing.Pencil, p1.X, p1.Y, p2.X, p2.Y)
        g.Dispose()
    End Sub

    Private Sub PositionForm()
        Dim p As New Point
        ' Centres the menu on the primary screen. With 1920x1080 and the 603x344 form, X = 960 -
        ' 301.5 = 658.5, which rounds to 658, and Y = 540 - 172 = 368.
        p.X = CInt((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2))
        p.Y = CInt((Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
        Me.Location = p
    End Sub

    Private Sub btnWarnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarnContinue.Click
        Me.Hide()
        HideMenuItems()
        ' Lock the pen.
        tmrLock.Enabled = chkLock.Checked ' Only enable lock pen if chkLock is checked.
    End Sub
End Class
