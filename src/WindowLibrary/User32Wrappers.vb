Imports System.Runtime.InteropServices

Namespace WindowLibrary

    ''' <summary>
    ''' The user32 calls that make a form layered and click-through.
    ''' </summary>
    Public Class User32Wrappers

        ''' <summary>
        ''' Index for GetWindowLong and SetWindowLong; -20 selects the extended window style.
        ''' </summary>
        Public Enum GWL As Integer
            ExStyle = -20
        End Enum

        ''' <summary>
        ''' Extended-style bits: Transparent lets clicks fall through to the windows below, and
        ''' Layered must be set before SetLayeredWindowAttributes can take effect.
        ''' </summary>
        <Flags()> _
        Public Enum WS_EX As Integer
            Transparent = &H20
            Layered = &H80000
        End Enum

        ''' <summary>
        ''' With ColorKey, pixels matching crKey are drawn fully see-through and bAlpha is not used.
        ''' </summary>
        Public Enum LWA As Integer
            ColorKey = &H1
        End Enum

        <DllImport("user32.dll")> _
        Public Shared Function GetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As GWL) As Integer
        End Function

        <DllImport("user32.dll")> _
        Public Shared Function SetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As GWL, ByVal dwNewLong As Integer) As Integer
        End Function

        ''' <summary>
        ''' crKey is a Win32 COLORREF (0x00BBGGRR), not a .NET ARGB value.
        ''' </summary>
        <DllImport("user32.dll")> _
        Public Shared Function SetLayeredWindowAttributes(ByVal hWnd As IntPtr, ByVal crKey As Integer, ByVal bAlpha As Byte, ByVal dwFlags As LWA) As Boolean
        End Function

    End Class

End Namespace
