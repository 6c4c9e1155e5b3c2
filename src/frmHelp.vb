''' <summary>
''' Displays the local help page in a browser control and sets frmMenu.Override to False when the
''' form is disposed.
''' </summary>
Public Class frmHelp

    Private Sub frmHelp_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Me.Hide()
        frmMenu.Override = False
    End Sub

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path is built from the application's own directory, so the Help folder must sit
        ' beside the executable.
        Dim HelpPath As New Uri(My.Application.Info.DirectoryPath + "/Help/SketchHelp.htm")
        Me.BrowserOffline.Url = HelpPath
    End Sub
End Class
