''' <summary>
''' Places a notice in the bottom-right corner of the screen and fades it using Fade: while Fade is
''' "in", each tmrFade tick raises opacity by 0.1 until it reaches 0.75, and then tmrWait starts;
''' its tick sets Fade to "out".
''' </summary>
Public Class frmInfo

    Public Fade As String

    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
    End Sub

    Private Sub tmrFade_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFade.Tick

        Select Case Fade
            Case "in"
                If Me.Opacity < 0.75 Then
                    Me.Opacity = Me.Opacity + 0.1
                Else
                    ' While Fade is "in" at peak opacity, this branch runs again on every tmrFade
                    ' tick until tmrWait fires once and disables itself.
                    tmrWait.Enabled = True
                End If
            Case "out"
                If Me.Opacity > 0.1 Then
                    Me.Opacity = Me.Opacity - 0.1
                Else
                    ' Once opacity reaches 0.1 or less, fading stops with the form still faintly
                    ' visible and not closed.
                    tmrFade.Enabled = False
                End If

        End Select

    End Sub

    Private Sub tmrWait_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrWait.Tick
        tmrWait.Enabled = False
        Fade = "out"
    End Sub
End Class
