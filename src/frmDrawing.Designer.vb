<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrawing
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDrawing))
        Me.SketchIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmrCursor = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCheckDraw = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundUpdate = New System.ComponentModel.BackgroundWorker
        Me.BackgroundMessage = New System.ComponentModel.BackgroundWorker
        Me.MenuItemUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'SketchIcon
        '
        Me.SketchIcon.ContextMenuStrip = Me.MenuStrip
        Me.SketchIcon.Icon = CType(resources.GetObject("SketchIcon.Icon"), System.Drawing.Icon)
        Me.SketchIcon.Text = "Sketch It 3"
        Me.SketchIcon.Visible = True
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemUpdate, Me.MenuItemAbout, Me.OpenMenuToolStripMenuItem, Me.MenuItemExit})
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(172, 92)
        '
        'tmrCursor
        '
        Me.tmrCursor.Enabled = True
        '
        'tmrCheckDraw
        '
        Me.tmrCheckDraw.Enabled = True
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Interval = 10000
        '
        'BackgroundUpdate
        '
        Me.BackgroundUpdate.WorkerReportsProgress = True
        Me.BackgroundUpdate.WorkerSupportsCancellation = True
        '
        'BackgroundMessage
        '
        Me.BackgroundMessage.WorkerReportsProgress = True
        Me.BackgroundMessage.WorkerSupportsCancellation = True
        '
        'MenuItemUpdate
        '
        Me.MenuItemUpdate.Image = My.Resources.Resources.arrow_rotate_anticlockwise
        Me.MenuItemUpdate.Name = "MenuItemUpdate"
        Me.MenuItemUpdate.Size = New System.Drawing.Size(171, 22)
        Me.MenuItemUpdate.Text = "Check for Updates"
        '
        'MenuItemAbout
        '
        Me.MenuItemAbout.Image = My.Resources.Resources.information
        Me.MenuItemAbout.Name = "MenuItemAbout"
        Me.MenuItemAbout.Size = New System.Drawing.Size(171, 22)
        Me.MenuItemAbout.Text = "About Sketch It"
        '
        'OpenMenuToolStripMenuItem
        '
        Me.OpenMenuToolStripMenuItem.Image = My.Resources.Resources.application_form
        Me.OpenMenuToolStripMenuItem.Name = "OpenMenuToolStripMenuItem"
        Me.OpenMenuToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.OpenMenuToolStripMenuItem.Text = "Open Menu"
        '
        'MenuItemExit
        '
        Me.MenuItemExit.Image = CType(resources.GetObject("MenuItemExit.Image"), System.Drawing.Image)
        Me.MenuItemExit.Name = "MenuItemExit"
        Me.MenuItemExit.Size = New System.Drawing.Size(171, 22)
        Me.MenuItemExit.Text = "Exit Sketch It 2.0"
        '
        'frmDrawing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 700)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmDrawing"
        Me.Opacity = 0.5R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Sketch It 2 - AlroTra"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SketchIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents MenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrCursor As System.Windows.Forms.Timer
    Friend WithEvents tmrCheckDraw As System.Windows.Forms.Timer
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
    Friend WithEvents MenuItemUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundUpdate As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundMessage As System.ComponentModel.BackgroundWorker
End Class
