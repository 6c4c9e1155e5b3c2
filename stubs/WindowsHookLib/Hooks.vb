' Stand-in for the third-party WindowsHookLib. Instead of a system-wide low-level hook it
' installs a message filter, so it sees the keys and the mouse on the program's own windows.

Public Class KeyEventArgs
    Inherits EventArgs
    Public ReadOnly Control As Boolean
    Public ReadOnly Shift As Boolean
    Public ReadOnly Alt As Boolean
    Public ReadOnly KeyValue As Integer
    Public Handled As Boolean

    Public Sub New(ByVal keyData As Keys)
        Control = (keyData And Keys.Control) = Keys.Control
        Shift = (keyData And Keys.Shift) = Keys.Shift
        Alt = (keyData And Keys.Alt) = Keys.Alt
        KeyValue = keyData And Keys.KeyCode
    End Sub
End Class

Public Class MouseEventArgs
    Inherits EventArgs
    Public ReadOnly Button As MouseButtons
    ''' <summary>Screen coordinates, as a low-level hook gives them.</summary>
    Public ReadOnly X As Integer
    Public ReadOnly Y As Integer
    Public Handled As Boolean

    Public Sub New(ByVal button As MouseButtons, ByVal location As Drawing.Point)
        Me.Button = button
        X = location.X
        Y = location.Y
    End Sub
End Class

Public MustInherit Class Hook
    Implements IMessageFilter

    Private installed As Boolean

    Public Sub InstallHook(ByVal throwOnError As Boolean)
        ' throwOnError is ignored here, because adding a message filter has no install failure to
        ' report.
        If Not installed Then Application.AddMessageFilter(Me)
        installed = True
    End Sub

    Public Sub RemoveHook(ByVal throwOnError As Boolean)
        If installed Then Application.RemoveMessageFilter(Me)
        installed = False
    End Sub

    ''' <summary>Returns True to swallow the message.</summary>
    Public MustOverride Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
End Class

Public Class LLKeyboardHook
    Inherits Hook
    Private Const WM_KEYDOWN As Integer = &H100, WM_KEYUP As Integer = &H101
    Private Const WM_SYSKEYDOWN As Integer = &H104, WM_SYSKEYUP As Integer = &H105

    Public Event KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
    Public Event KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)

    Public Overrides Function PreFilterMessage(ByRef m As Message) As Boolean
        If m.Msg <> WM_KEYDOWN And m.Msg <> WM_KEYUP And m.Msg <> WM_SYSKEYDOWN And m.Msg <> WM_SYSKEYUP Then Return False
        Dim down As Boolean = (m.Msg = WM_KEYDOWN Or m.Msg = WM_SYSKEYDOWN)
        Dim key As Keys = CType(m.WParam.ToInt32() And &HFFFF, Keys)
        ' The modifier that this message presses or releases counts as held only on its way down.
        Dim modifiers As Keys = Control.ModifierKeys
        modifiers = SetModifier(modifiers, Keys.Control, key = Keys.ControlKey, down)
        modifiers = SetModifier(modifiers, Keys.Shift, key = Keys.ShiftKey, down)
        modifiers = SetModifier(modifiers, Keys.Alt, key = Keys.Menu, down)
        Dim e As New KeyEventArgs(key Or modifiers)
        If down Then RaiseEvent KeyDown(Me, e) Else RaiseEvent KeyUp(Me, e)
        Return e.Handled
    End Function

    Private Shared Function SetModifier(ByVal modifiers As Keys, ByVal modifier As Keys, ByVal isThisKey As Boolean, ByVal down As Boolean) As Keys
        If Not isThisKey Then Return modifiers
        If down Then Return modifiers Or modifier
        Return modifiers And Not modifier
    End Function
End Class

Public Class LLMouseHook
    Inherits Hook
    Private Const WM_MOUSEMOVE As Integer = &H200
    Private Const WM_LBUTTONDOWN As Integer = &H201, WM_LBUTTONUP As Integer = &H202
    Private Const WM_RBUTTONDOWN As Integer = &H204, WM_RBUTTONUP As Integer = &H205
    Private Const WM_MBUTTONDOWN As Integer = &H207, WM_MBUTTONUP As Integer = &H208

    Public Event MouseDown(ByVal sender As IntPtr, ByVal e As MouseEventArgs)
    Public Event MouseMove(ByVal sender As IntPtr, ByVal e As MouseEventArgs)
    Public Event MouseUp(ByVal sender As IntPtr, ByVal e As MouseEventArgs)

    Public Overrides Function PreFilterMessage(ByRef m As Message) As Boolean
        Dim e As MouseEventArgs
        Select Case m.Msg
            Case WM_MOUSEMOVE
                ' Unlike a Windows low-level mouse hook, which gets the event's screen point in
                ' its hook data, this stub reads Control.MousePosition when the message is
                ' filtered, so the position can lag behind where the event happened.
                e = New MouseEventArgs(MouseButtons.None, Control.MousePosition)
                RaiseEvent MouseMove(m.HWnd, e)
            Case WM_LBUTTONDOWN, WM_RBUTTONDOWN, WM_MBUTTONDOWN
                e = New MouseEventArgs(ButtonOf(m.Msg), Control.MousePosition)
                RaiseEvent MouseDown(m.HWnd, e)
            Case WM_LBUTTONUP, WM_RBUTTONUP, WM_MBUTTONUP
                e = New MouseEventArgs(ButtonOf(m.Msg - 1), Control.MousePosition)
                RaiseEvent MouseUp(m.HWnd, e)
            Case Else
                Return False
        End Select
        Return e.Handled
    End Function

    Private Shared Function ButtonOf(ByVal downMessage As Integer) As MouseButtons
        Select Case downMessage
            Case WM_LBUTTONDOWN : Return MouseButtons.Left
            Case WM_RBUTTONDOWN : Return MouseButtons.Right
            Case Else : Return MouseButtons.Middle
        End Select
    End Function
End Class
