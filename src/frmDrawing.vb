' Lets the user draw over other programs on a layered window, using global low-level keyboard and
' mouse hooks in place of the form's own input events. Holding Ctrl+Shift sets Drawing. A
' mouse-down then starts a stroke with the pen (left button) or the eraser (right button), each
' move adds a point and redraws the stroke, and mouse-up ends it. Two timers poll these shared
' flags: one switches the window between click-through and input-taking when Drawing changes, and
' the other swaps the cursor. Update checks run on background workers, which report back through
' Invoke and through the text of the update menu item.
Imports WindowsApplication1.WindowLibrary.User32Wrappers
Imports WindowsApplication1.WindowLibrary.GDI32Wrappers
Imports System.Runtime.InteropServices

Public Class frmDrawing

    'Set up API to make window transparent
    Public Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Long, ByVal hWndInsertAfter As Long, ByVal X As Long, ByVal Y As Long, ByVal cx As Long, ByVal cy As Long, ByVal wFlags As Long) As Long
    Private Const HWND_TOPMOST As Short = -1
    Private Const SWP_NOSIZE As Short = 1
    Private Const SWP_NOMOVE As Short = 2

    ''' <summary>
    ''' Error text from the last update check. Empty means no error, and
    ''' BackgroundUpdate_RunWorkerCompleted clears it after showing it.
    ''' </summary>
    Public err As String
    ''' <summary>
    ''' Set by BackgroundUpdate_DoWork and read by BackgroundUpdate_RunWorkerCompleted to decide
    ''' whether to offer a download.
    ''' </summary>
    Dim haveLatestVersion As Boolean
    ''' <summary>
    ''' Kept with latestVersion so a later click on "Update Available" can pass both to
    ''' frmDownloadProgress without checking again.
    ''' </summary>
    Dim downloadURL As String
    Dim fileForumRate As String
    Dim alroTraRate As String
    Dim latestVersion As String

    'Dimension base variables to set up the Drawing Tool
    Dim Line As Graphics
    ''' <summary>
    ''' Colour and width come from My.Settings in Load, which overrides the defaults set there.
    ''' </summary>
    Public Pencil As Pen
    Public PenCursor As Cursor
    Public Eraser As Pen
    Public EraserCursor As Cursor
    ''' <summary>
    ''' Holds the points of the stroke in progress. MouseDown replaces it and MouseUp disposes it.
    ''' MouseMove only uses it while UsingPen or UsingEraser is set, and MouseUp clears both flags.
    ''' </summary>
    Dim PenPath As Drawing2D.GraphicsPath
    ''' <summary>
    ''' True while Ctrl+Shift is held. Both hooks and both timers read it.
    ''' </summary>
    Public Drawing As Boolean
    ''' <summary>
    ''' The last Drawing value that tmrCheckDraw applied to the window style. It lets the timer act
    ''' only on changes.
    ''' </summary>
    Public OldDraw As Boolean

    'To load the cursor (icon file) from the temp folder.
    <DllImport("user32.dll")> _
    Private Shared Function LoadCursorFromFile(ByVal lpFileName As String) As IntPtr
    End Function

    'Initial extended style of the window
    Dim m_InitialStyle As Integer

    'Hook keyboard and mouse events
    Private WithEvents KeyboardHook As New WindowsHookLib.LLKeyboardHook
    Private WithEvents MouseHook As New WindowsHookLib.LLMouseHook

    'Define other variables for pen dimension
    Dim allowedList As New List(Of IntPtr)
    ''' <summary>
    ''' At most one of these two is set. MouseDown starts a stroke only when both are False, so
    ''' pressing a second button during a stroke does nothing.
    ''' </summary>
    Public UsingPen As Boolean
    Public UsingEraser As Boolean
    Public PopupMenu As Boolean

    Private Sub frmDrawing_Disposed(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles Me.Disposed
        Line.Dispose()
        Pencil.Dispose()
        PenPath.Dispose()
        PenCursor.Dispose()
        EraserCursor.Dispose()

        ' Removing the hooks stops global input from being sent to a form that no longer exists.
        KeyboardHook.RemoveHook(True)
        MouseHook.RemoveHook(True)
    End Sub

    Private Sub frmDrawing_Load(ByVal sender As Object, _
                                ByVal e As System.EventArgs) _
                                Handles MyBase.Load
        'Stores the initial window style and makes the window transparent
        m_InitialStyle = GetWindowLong(Me.Handle, GWL.ExStyle)
        ' This must follow the read above. Both SetFormTo methods OR their flags onto
        ' m_InitialStyle, so reading the style after this call would keep WS_EX.Transparent in it,
        ' and opaque mode could never clear it.
        SetFormToTransparent()

        OldDraw = False
        Drawing = False

        ' If installing a hook fails, the form still loads but none of the keyboard or mouse
        ' shortcuts work.
        Try
            KeyboardHook.InstallHook(True)
            MouseHook.InstallHook(True)
        Catch ex As Exception

            MsgBox("Could not hook the keyboard and mouse. Restarting Sketch It may fix the problem.")
        End Try

        'Initiate Line with Graphics subroutine
        Line = Graphics.FromHwnd(Handle)
        PenPath = New Drawing2D.GraphicsPath

        'Display the SketchIcon
        SketchIcon.Visible = True

        'Set line color and thickness
        Pencil = New Pen(Color.Black, 5)
        ' This colour is the same one SetFormTo* passes as the colour key, so eraser strokes turn
        ' pixels see-through rather than white.
        Eraser = New Pen(Color.FromArgb(254, 255, 255), 5)

        'Loads cursor
        LoadCursors()

        'Indicate version in SketchIcon and Close button
        SketchIcon.Text = "Sketch It! " & String.Format("{0}.{1}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        MenuItemExit.Text = "Exit Sketch It! " & String.Format("{0}.{1}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        'Settings
        Pencil.Color = My.Settings.LineColor
        ' The saved values are also copied onto frmMenu's controls, so the menu opens showing the
        ' current settings.
        frmMenu.picColor.BackColor = My.Settings.LineColor
        Pencil.Width = My.Settings.LineSize
        frmMenu.TrackBar.Value = My.Settings.LineSize
        ' The eraser is twice the line width, as the size slider sets it. For example, a size of 5
        ' gives 10.
        Eraser.Width = My.Settings.LineSize * 2
        frmMenu.chkDisplay1.Checked = My.Settings.Display1
        frmMenu.chkDisplay2.Checked = My.Settings.Display2
        ' Called after both display checkboxes are set, so it sees the saved choice.
        frmMenu.SetupDisplays()

        'Show welcome!
        If My.Settings.ShowWelcome = True Then
            Dim welcome As New frmWelcome
            welcome.Show()
        End If

        frmMisc.chkAuto.Checked = My.Settings.AutoUpdate
        ' tmrUpdate disables itself on its first tick, so frmAutoUpdate opens at most once per
        ' run.
        Me.tmrUpdate.Enabled = My.Settings.AutoUpdate
    End Sub

    Private Sub MenuItemExit_Click(ByVal sender As Object, _
                               ByVal e As System.EventArgs) _
                               Handles MenuItemExit.Click
        Dim response As Integer
        response = MsgBox("Are you sure you want to close Sketch It " & String.Format("{0}.{1}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor) & "?", _
                   MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Quit?")
        If response = vbYes Then
            ' The icon is disposed before End, because End stops the process at once without
            ' running the form's closing code.
            SketchIcon.Dispose()
            End
        End If
    End Sub

    ''' <summary>
    ''' WS_EX.Transparent lets mouse clicks pass through to the windows beneath. The colour key
    ''' makes every pixel of that colour invisible. With only LWA.ColorKey given, the alpha of 255
    ''' is not used.
    ''' </summary>
    Public Sub SetFormToTransparent()
        SetWindowLong(Me.Handle, GWL.ExStyle, m_InitialStyle Or WS_EX.Layered Or WS_EX.Transparent)
        SetLayeredWindowAttributes(Me.Handle, RGB(254, 255, 255), 255, LWA.ColorKey)
    End Sub

    Public Sub SetFormToOpaque()
        ' WS_EX.Transparent is dropped so the window takes input while drawing. Layering and the
        ' colour key stay, so unpainted areas still show what lies beneath.
        SetWindowLong(Me.Handle, GWL.ExStyle, m_InitialStyle Or WS_EX.Layered)
        SetLayeredWindowAttributes(Me.Handle, RGB(254, 255, 255), 255, LWA.ColorKey)
    End Sub

    ''' <summary>
    ''' LoadCursorFromFile needs a path, so each embedded cursor is written to a temp file, loaded
    ''' from it, and then deleted.
    ''' </summary>
    Private Sub LoadCursors()
        Dim filename As String

        'Loads the Pencil Cursor
        filename = System.IO.Path.GetTempFileName()
        System.IO.File.WriteAllBytes(filename, My.Resources.PenCursor)
        PenCursor = New Cursor(LoadCursorFromFile(filename))
        System.IO.File.Delete(filename)

        'Loads the Eraser Cursor
        filename = System.IO.Path.GetTempFileName()
        System.IO.File.WriteAllBytes(filename, My.Resources.EraserCursor)
        EraserCursor = New Cursor(LoadCursorFromFile(filename))
        System.IO.File.Delete(filename)
    End Sub

    Private Sub KeyboardHook_KeyDown(ByVal sender As Object, _
                  ByVal e As WindowsHookLib.KeyEventArgs) Handles KeyboardHook.KeyDown

        ' The order of the branches matters. Ctrl+Shift+Alt is tested first so that it clears the
        ' drawing instead of reaching the plain Ctrl+Shift branch at the end, which catches any
        ' other key pressed with both modifiers down.
        If e.Control And e.Shift And e.Alt Then
            ' Filling with the colour-key colour makes the whole window see-through again, which
            ' erases every stroke.
            Line.Clear(Color.FromArgb(254, 255, 255))
            e.Handled = True
        ElseIf e.Control And e.Shift And e.KeyValue = Keys.Z Then
            If frmMenu.Visible = True Then
                frmMenu.HideMenuItems()
                frmMenu.Hide()
            Else
                frmMenu.Show()
                frmMenu.Focus()
            End If
            ' Marking the key handled keeps this toggle shortcut from reaching the focused
            ' program.
            e.Handled = True
        ElseIf e.Control And e.Shift And e.KeyValue = Keys.X Then
            'Unlock?
            If frmMenu.tmrLock.Enabled = True Then
                frmMenu.chkLock.Checked = False
                frmMenu.tmrLock.Enabled = False
                ' Unlike the other branches, this one leaves e.Handled unset, so the key also
                ' reaches the focused program.
                Drawing = False
                frmMenu.ShowInfo("Pen lock disabled")
            End If
        ElseIf e.Control And e.Shift Then
            Show()
            Focus()
            ' Only the flag is set here. tmrCheckDraw notices the change on its next tick and
            ' makes the window take input.
            Drawing = True
            e.Handled = True
        End If
    End Sub

    Private Sub KeyboardHook_KeyUp(ByVal sender As Object, _
                 ByVal e As WindowsHookLib.KeyEventArgs) Handles KeyboardHook.KeyUp
        ' This equals Drawing And Not (Control And Shift). For example, releasing Shift while Ctrl
        ' is still held stops drawing.
        If (Drawing And Not e.Control) Or (Drawing And Not e.Shift) Then
            Drawing = False
        End If
    End Sub
   
    Private Sub MouseHook_MouseDown(ByVal sender As IntPtr, ByVal e As WindowsHookLib.MouseEventArgs) Handles MouseHook.MouseDown
        If e.Button = MouseButtons.Left And _
            Drawing = True And _
            UsingPen = False And UsingEraser = False Then
            PenPath = New Drawing2D.GraphicsPath
            ' Each stroke gets a fresh path, so redrawing it in MouseMove never repeats earlier
            ' strokes.
            PenPath.StartFigure()
            UsingPen = True
            ' A handled click does not reach the window under the cursor. Clicks that match no
            ' branch pass through.
            e.Handled = True
        ElseIf e.Button = MouseButtons.Right And _
            Drawing = True And _
            UsingEraser = False And UsingPen = False Then
            PenPath = New Drawing2D.GraphicsPath
            PenPath.StartFigure()
            UsingEraser = True
            e.Handled = True
        ElseIf e.Button = MouseButtons.Middle And _
        Drawing = True And _
        UsingPen = False And UsingEraser = False Then
            frmMenu.Show()
            e.Handled = True
        End If
    End Sub

    Private Sub MouseHook_MouseMove(ByVal sender As IntPtr, ByVal e As WindowsHookLib.MouseEventArgs) Handles MouseHook.MouseMove
        Dim p As Point
        ' Hook coordinates are screen coordinates, so each branch maps them before adding them to
        ' the path.
        If Drawing = True Then
            If UsingPen = True Then
                'Using Pen
                Try
                    If frmMenu.AddSpace = True Then
                        ' Example: with the form at (-1920, 0) and the mouse at (-1000, 300), this
                        ' gives (920, 300). The subtracting branch below gives the same result for
                        ' a negative Location, but for a form at (1920, 0) and a mouse at (2000,
                        ' 50) it gives (80, 50) where this branch gives (3920, 50).
                        p.X = e.X + Math.Abs(Me.Location.X)
                        p.Y = e.Y + Math.Abs(Me.Location.Y)
                        ' A zero-length segment adds one point. Inside an open figure,
                        ' GraphicsPath joins it to the previous point, which builds the stroke as
                        ' a polyline.
                        PenPath.AddLine(p.X, p.Y, p.X, p.Y)
                    ElseIf frmMenu.AddSpace = False And frmMenu.chkDisplay1.Checked = False Then
                        p.X = e.X - Me.Location.X
                        p.Y = e.Y - Me.Location.Y
                        PenPath.AddLine(p.X, p.Y, p.X, p.Y)
                    Else
                        PenPath.AddLine(e.X, e.Y, e.X, e.Y)
                    End If
                    ' The whole path is redrawn on each move, so the work per move grows with the
                    ' length of the stroke.
                    Line.DrawPath(Pencil, PenPath)
                Catch ex As Exception
                    ' Any failure while adding or drawing drops only this one point.
                    Exit Sub
                End Try
            ElseIf UsingEraser = True Then
                'Using Eraser
                Try
                    If frmMenu.AddSpace = True Then
                        p.X = e.X + Math.Abs(Me.Location.X)
                        p.Y = e.Y + Math.Abs(Me.Location.Y)
                        PenPath.AddLine(p.X, p.Y, p.X, p.Y)
                    ElseIf frmMenu.AddSpace = False And frmMenu.chkDisplay1.Checked = False Then
                        p.X = e.X - Me.Location.X
                        p.Y = e.Y - Me.Location.Y
                        PenPath.AddLine(p.X, p.Y, p.X, p.Y)
                    Else
                        PenPath.AddLine(e.X, e.Y, e.X, e.Y)
                    End If
                    ' Same mapping as the pen branch, but drawn with Eraser, which paints the
                    ' colour key.
                    Line.DrawPath(Eraser, PenPath)
                Catch ex As Exception
                    Exit Sub
                End Try
            End If
        End If
    End Sub

    Private Sub MouseHook_MouseUp(ByVal sender As System.IntPtr, _
                                  ByVal e As WindowsHookLib.MouseEventArgs) Handles MouseHook.MouseUp
        ' While Drawing is set, every release is swallowed, even one with no stroke in progress.
        ' This keeps the release from reaching the program beneath.
        If Drawing = True Or UsingPen = True Or UsingEraser = True Then
            e.Handled = True
            UsingPen = False
            UsingEraser = False
            PenPath.Dispose()
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub frmDrawing_Resize(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The Graphics of the old size is released before one of the new size is made.
        If Line IsNot Nothing Then Line.Dispose()
        Line = Graphics.FromHwnd(Handle)
    End Sub

    Private Sub OpenMenuToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                                Handles OpenMenuToolStripMenuItem.Click
        frmMenu.Show()
    End Sub

    Private Sub tmrCursor_Tick(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles tmrCursor.Tick
        If Drawing = True Then
            ' Each cursor is compared before it is assigned, so a tick with nothing to change does
            ' no work. While Drawing is set with no stroke in progress, the cursor stays as it
            ' was.
            If UsingPen = True And Cursor <> PenCursor Then
                Cursor = PenCursor
            ElseIf UsingEraser = True And Cursor <> EraserCursor Then
                Cursor = EraserCursor
            End If
        Else
            If Cursor <> Cursors.Arrow Then
                Cursor = Cursors.Arrow
            End If
        End If
    End Sub

    Private Sub tmrCheckDraw_Tick(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles tmrCheckDraw.Tick
        ' Load sets OldDraw and Drawing to False together, so nothing happens until Drawing first
        ' changes. From False to True, the window becomes opaque and topmost. From True to False,
        ' it returns to click-through.
        If OldDraw <> Drawing Then
            If Drawing = True Then
                SetFormToOpaque()
                Focus()
                TopMost = True
            Else
                SetFormToTransparent()
            End If
            OldDraw = Drawing
        End If
    End Sub

    Private Sub MenuItemUpdate_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles MenuItemUpdate.Click
        ' The menu text doubles as this item's state. These Case strings must match exactly the
        ' texts set in BackgroundUpdate_DoWork and BackgroundMessage_DoWork.
        Select Case MenuItemUpdate.Text
            Case "Check for Updates"
                MenuItemUpdate.Text = "Checking for Updates..."
                MenuItemUpdate.Image = My.Resources.smallUpdate
                MenuStrip.Visible = True
                ' The text is changed before the worker starts, so a second click during the check
                ' matches no Case and does not start the busy worker again.
                BackgroundUpdate.RunWorkerAsync()
            Case "Update Available"
                Dim response As Integer
                response = MsgBox("An update is available! Do you want to download it now?", vbYesNo + vbInformation)
                If response = vbYes Then
                    frmDownloadProgress.Show()
                    frmDownloadProgress.DownloadUpdate(downloadURL, latestVersion)
                End If
        End Select

    End Sub

    Private Sub BackgroundUpdate_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundUpdate.DoWork
        ' Runs on a worker thread, so every change to the menu item goes through Invoke.
        Dim update As New Updater

        Try
            ' err is shown by RunWorkerCompleted. The menu item belongs to the UI thread, so it is
            ' changed there through Invoke.
            If update.HaveLatestVersion() = False Then
                ' In both branches LastError is copied into err. If it is not empty,
                ' RunWorkerCompleted shows it instead of offering a download.
                err = update.LastError
                Invoke(New MethodInvoker(Sub()
                                             MenuItemUpdate.Image = My.Resources.arrow_rotate_anticlockwise
                                             MenuItemUpdate.Text = "Update Available"
                                         End Sub))
                haveLatestVersion = False
                downloadURL = update.DownloadLink
                latestVersion = update.LatestVersion
            Else
                err = update.LastError
                Invoke(New MethodInvoker(Sub() MenuItemUpdate.Image = My.Resources.arrow_rotate_anticlockwise))
                haveLatestVersion = True
                latestVersion = update.LatestVersion
                ' If an earlier "No updates available" message is still showing, the text is reset
                ' here rather than starting that worker again.
                If BackgroundMessage.IsBusy = True Then
                    Invoke(New MethodInvoker(Sub() MenuItemUpdate.Text = "Check for Updates"))
                Else
                    BackgroundMessage.RunWorkerAsync()
                End If

            End If
        Catch ex As Exception
            ' A failed check is shown by RunWorkerCompleted, which then offers no download, and
            ' the item can be clicked again.
            err = ex.Message
            Invoke(New MethodInvoker(Sub() MenuItemUpdate.Text = "Check for Updates"))
        End Try
    End Sub

    Private Sub BackgroundUpdate_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundUpdate.RunWorkerCompleted
        ' An err of "Cancelled" is cleared without a message box. With an empty err, a download is
        ' offered only when DoWork found an update.
        If Not err = "" Then
            If Not err = "Cancelled" Then
                MsgBox(err)
            End If
            err = ""
        Else
            If haveLatestVersion = False Then
                Dim response As Integer
                response = MsgBox("An update is available! Do you want to download it now?", vbYesNo + vbInformation)
                If response = vbYes Then
                    frmDownloadProgress.Show()
                    frmDownloadProgress.DownloadUpdate(downloadURL, latestVersion)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' The two-second pause runs on the worker thread, so the UI keeps responding while the message
    ''' is shown.
    ''' </summary>
    Private Sub BackgroundMessage_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundMessage.DoWork
        Invoke(New MethodInvoker(Sub() MenuItemUpdate.Text = "No updates available"))
        Threading.Thread.Sleep(2000)
        Invoke(New MethodInvoker(Sub() MenuItemUpdate.Text = "Check for Updates"))

    End Sub

    Private Sub tmrUpdate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        ' Disabled first so that this one-shot timer opens frmAutoUpdate only once.
        tmrUpdate.Enabled = False
        frmAutoUpdate.Show()
    End Sub

    Private Sub MenuItemAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemAbout.Click
        frmMisc.Show()
        ' Opens frmMisc straight at its About tab.
        frmMisc.Tabs.SelectedTab = frmMisc.tabAbout
    End Sub
End Class
