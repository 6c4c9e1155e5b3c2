<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.TabCtrlHelp = New System.Windows.Forms.TabControl
        Me.TabOnline = New System.Windows.Forms.TabPage
        Me.BrowserOnline = New System.Windows.Forms.WebBrowser
        Me.TabOffline = New System.Windows.Forms.TabPage
        Me.BrowserOffline = New System.Windows.Forms.WebBrowser
        Me.TabCtrlHelp.SuspendLayout()
        Me.TabOnline.SuspendLayout()
        Me.TabOffline.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCtrlHelp
        '
        Me.TabCtrlHelp.Controls.Add(Me.TabOnline)
        Me.TabCtrlHelp.Controls.Add(Me.TabOffline)
        Me.TabCtrlHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCtrlHelp.Location = New System.Drawing.Point(0, 0)
        Me.TabCtrlHelp.Name = "TabCtrlHelp"
        Me.TabCtrlHelp.SelectedIndex = 0
        Me.TabCtrlHelp.Size = New System.Drawing.Size(526, 532)
        Me.TabCtrlHelp.TabIndex = 0
        '
        'TabOnline
        '
        Me.TabOnline.Controls.Add(Me.BrowserOnline)
        Me.TabOnline.Location = New System.Drawing.Point(4, 22)
        Me.TabOnline.Name = "TabOnline"
        Me.TabOnline.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOnline.Size = New System.Drawing.Size(518, 506)
        Me.TabOnline.TabIndex = 0
        Me.TabOnline.Text = "Online"
        Me.TabOnline.UseVisualStyleBackColor = True
        '
        'BrowserOnline
        '
        Me.BrowserOnline.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BrowserOnline.Location = New System.Drawing.Point(3, 3)
        Me.BrowserOnline.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BrowserOnline.Name = "BrowserOnline"
        Me.BrowserOnline.Size = New System.Drawing.Size(512, 500)
        Me.BrowserOnline.TabIndex = 0
        Me.BrowserOnline.Url = New System.Uri("http://sketchit.example/programs/SketchIt3/Help/SketchHelp.htm", System.UriKind.Absolute)
        '
        'TabOffline
        '
        Me.TabOffline.Controls.Add(Me.BrowserOffline)
        Me.TabOffline.Location = New System.Drawing.Point(4, 22)
        Me.TabOffline.Name = "TabOffline"
        Me.TabOffline.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOffline.Size = New System.Drawing.Size(518, 506)
        Me.TabOffline.TabIndex = 1
        Me.TabOffline.Text = "Offline"
        Me.TabOffline.UseVisualStyleBackColor = True
        '
        'BrowserOffline
        '
        Me.BrowserOffline.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BrowserOffline.Location = New System.Drawing.Point(3, 3)
        Me.BrowserOffline.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BrowserOffline.Name = "BrowserOffline"
        Me.BrowserOffline.Size = New System.Drawing.Size(512, 500)
        Me.BrowserOffline.TabIndex = 2
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 532)
        Me.Controls.Add(Me.TabCtrlHelp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHelp"
        Me.Text = "Sketch It! Help"
        Me.TabCtrlHelp.ResumeLayout(False)
        Me.TabOnline.ResumeLayout(False)
        Me.TabOffline.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabCtrlHelp As System.Windows.Forms.TabControl
    Friend WithEvents TabOnline As System.Windows.Forms.TabPage
    Friend WithEvents BrowserOnline As System.Windows.Forms.WebBrowser
    Friend WithEvents TabOffline As System.Windows.Forms.TabPage
    Friend WithEvents BrowserOffline As System.Windows.Forms.WebBrowser
End Class
