Imports System.Threading
Imports WindowsApplication1.My

''' <summary>
''' Starts the program once for all tests, the way its Main does, on a thread of its own, and
''' runs test code on that thread, where its forms live.
''' </summary>
Friend Module Program
    Private mainForm As Form

    Private Sub Start()
        Dim ui As New Thread(Sub() Call New MyApplication().Run(New String() {}))
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Dim waited As Integer
        Do Until mainForm IsNot Nothing AndAlso mainForm.IsHandleCreated AndAlso mainForm.Visible
            If waited > 60000 Then Throw New TimeoutException("The program did not start.")
            Thread.Sleep(100)
            waited += 100
            mainForm = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) TypeOf f Is frmDrawing)
        Loop
    End Sub

    ''' <summary>Runs code on the program's thread and hands back its result.</summary>
    Public Function OnUi(Of T)(ByVal code As Func(Of T)) As T
        SyncLock GetType(Program)
            If mainForm Is Nothing Then Start()
        End SyncLock
        Return CType(mainForm.Invoke(code), T)
    End Function

    Public Sub OnUi(ByVal code As Action)
        OnUi(Function()
                 code()
                 Return True
             End Function)
    End Sub

    ''' <summary>Starts code on the program's thread without waiting, for code that opens a modal box.</summary>
    Public Sub Post(ByVal code As Action)
        OnUi(Function() True)
        mainForm.BeginInvoke(code)
    End Sub

    ''' <summary>The program's default form instances (My.Forms); use them inside OnUi only.</summary>
    Public ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>Lets the program's timers and painting run for a while.</summary>
    Public Sub Wait(ByVal milliseconds As Integer)
        Thread.Sleep(milliseconds)
        OnUi(Sub() Application.DoEvents())
    End Sub

    ''' <summary>Looks at a condition until it holds, letting the program's thread run between looks, for
    ''' up to 20 seconds; hands back whether it held.</summary>
    Public Function WaitUntil(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(20)
        Do Until condition()
            If Date.Now > deadline Then Return False
            Wait(100)
        Loop
        Return True
    End Function

    ''' <summary>Hides the welcome screen and shows the menu with none of its panels open.</summary>
    Public Sub ShowMenu()
        OnUi(Sub()
                 For Each welcome As frmWelcome In Application.OpenForms.OfType(Of frmWelcome).ToList()
                     welcome.Hide()
                 Next
                 Forms.frmMenu.Show()
                 Forms.frmMenu.HideMenuItems()
             End Sub)
        Wait(300)
    End Sub

    ''' <summary>Drives the pointer and keyboard as a user does (xdotool).</summary>
    Public Sub Xdotool(ByVal arguments As String)
        Using p As Process = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        Thread.Sleep(150)
    End Sub

    ''' <summary>The MsgBox (Mono's MessageBoxForm), or else the modal dialog, that is open, or Nothing.</summary>
    Public Function OpenBox(ByVal messageBox As Boolean) As Form
        Return OnUi(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(
            Function(f) f.Visible AndAlso If(messageBox, f.GetType().Name = "MessageBoxForm", f.Modal)))
    End Function

    Public Function MessageBoxOpen() As Boolean
        Return OpenBox(True) IsNot Nothing
    End Function

    ''' <summary>Waits for a MsgBox (or a modal dialog) to open, asserts that it did, answers it with a
    ''' key and waits for it to close.</summary>
    Public Sub AnswerBox(ByVal key As String, Optional ByVal messageBox As Boolean = True)
        Dim box As Form = Nothing
        Assert.True(WaitUntil(Function()
                                  box = OpenBox(messageBox)
                                  Return box IsNot Nothing
                              End Function))
        Xdotool("key " & key)
        Assert.True(WaitUntil(Function() Not OnUi(Function() box.Visible)))
    End Sub

    ''' <summary>A private field of the menu, such as the capture it last took; use inside OnUi only.</summary>
    Public Function MenuField(Of T)(ByVal name As String) As T
        Return CType(GetType(frmMenu).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.frmMenu), T)
    End Function

    ''' <summary>Calls a private method of the menu; use inside OnUi only.</summary>
    Public Sub CallMenu(ByVal name As String, ByVal ParamArray arguments() As Object)
        GetType(frmMenu).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.frmMenu, arguments)
    End Sub
End Module

Friend Module Input
    ''' <summary>The colour the overlay is cleared to, which makes it see-through.</summary>
    Public ReadOnly KeyColor As Color = Color.FromArgb(254, 255, 255)

    ''' <summary>Clicks a control where it is on the screen.</summary>
    Public Sub Click(ByVal control As Func(Of Control), Optional ByVal button As Integer = 1)
        Dim p As Point = OnUi(Function() control().PointToScreen(New Point(control().Width \ 2, control().Height \ 2)))
        Xdotool(String.Format("mousemove {0} {1} click {2}", p.X, p.Y, button))
        Wait(300)
    End Sub

    ''' <summary>Drags along a row of the screen with a button held.</summary>
    Public Sub Drag(ByVal button As Integer, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        Xdotool(String.Format("mousemove {0} {1} mousedown {2}", x1, y1, button))
        For i As Integer = 1 To 8
            Xdotool(String.Format("mousemove {0} {1}", x1 + (x2 - x1) * i \ 8, y1 + (y2 - y1) * i \ 8))
        Next
        Xdotool("mouseup " & button)
    End Sub

    Public Function ScreenPixel(ByVal x As Integer, ByVal y As Integer) As Color
        Wait(200)
        Using b As New Bitmap(1, 1)
            Using g As Graphics = Graphics.FromImage(b)
                g.CopyFromScreen(x, y, 0, 0, New Size(1, 1))
            End Using
            Return b.GetPixel(0, 0)
        End Using
    End Function
End Module
