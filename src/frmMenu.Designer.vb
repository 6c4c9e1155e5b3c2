<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenu))
        Me.picPen = New System.Windows.Forms.PictureBox
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.picPenSettings = New System.Windows.Forms.PictureBox
        Me.lblColor = New System.Windows.Forms.Label
        Me.lblSize = New System.Windows.Forms.Label
        Me.lblPreview = New System.Windows.Forms.Label
        Me.picColor = New System.Windows.Forms.PictureBox
        Me.picPreview = New System.Windows.Forms.PictureBox
        Me.TrackBar = New System.Windows.Forms.TrackBar
        Me.picMonitor = New System.Windows.Forms.PictureBox
        Me.picFolder = New System.Windows.Forms.PictureBox
        Me.picHelp = New System.Windows.Forms.PictureBox
        Me.pnlPen = New System.Windows.Forms.Panel
        Me.ColorDialog = New System.Windows.Forms.ColorDialog
        Me.picMonitorSettings = New System.Windows.Forms.PictureBox
        Me.lblMonitorInfo = New System.Windows.Forms.Label
        Me.pnlMonitor = New System.Windows.Forms.Panel
        Me.lblSecondary = New System.Windows.Forms.Label
        Me.lblPrimary = New System.Windows.Forms.Label
        Me.chkDisplay2 = New System.Windows.Forms.CheckBox
        Me.chkDisplay1 = New System.Windows.Forms.CheckBox
        Me.pnlFile = New System.Windows.Forms.Panel
        Me.chkLock = New System.Windows.Forms.CheckBox
        Me.lblLock = New System.Windows.Forms.Label
        Me.lblFileInfo = New System.Windows.Forms.Label
        Me.lblPrint = New System.Windows.Forms.Label
        Me.lblSave = New System.Windows.Forms.Label
        Me.lblCopy = New System.Windows.Forms.Label
        Me.picPrint = New System.Windows.Forms.PictureBox
        Me.picSave = New System.Windows.Forms.PictureBox
        Me.picCopy = New System.Windows.Forms.PictureBox
        Me.picFile = New System.Windows.Forms.PictureBox
        Me.pnlFileDisplay = New System.Windows.Forms.Panel
        Me.btnFileContinue = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkFileDisp2 = New System.Windows.Forms.CheckBox
        Me.chkFileDisp1 = New System.Windows.Forms.CheckBox
        Me.lblFileDisp = New System.Windows.Forms.Label
        Me.picFileDisplay = New System.Windows.Forms.PictureBox
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.tmrLock = New System.Windows.Forms.Timer(Me.components)
        Me.pnlClose = New System.Windows.Forms.Panel
        Me.picCloseExit = New System.Windows.Forms.PictureBox
        Me.picCloseClose = New System.Windows.Forms.PictureBox
        Me.lblExit = New System.Windows.Forms.Label
        Me.lblClose = New System.Windows.Forms.Label
        Me.picCloseMenu = New System.Windows.Forms.PictureBox
        Me.pnlHelp = New System.Windows.Forms.Panel
        Me.picAbout = New System.Windows.Forms.PictureBox
        Me.picShowHelp = New System.Windows.Forms.PictureBox
        Me.lblAbout = New System.Windows.Forms.Label
        Me.lblHelp = New System.Windows.Forms.Label
        Me.picHelpMenu = New System.Windows.Forms.PictureBox
        Me.pnlWarning = New System.Windows.Forms.Panel
        Me.btnWarnContinue = New System.Windows.Forms.Button
        Me.lblWarning03 = New System.Windows.Forms.Label
        Me.lblWarning01 = New System.Windows.Forms.Label
        Me.lblWarning02 = New System.Windows.Forms.Label
        Me.picWarning = New System.Windows.Forms.PictureBox
        CType(Me.picPen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPenSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMonitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPen.SuspendLayout()
        CType(Me.picMonitorSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMonitor.SuspendLayout()
        Me.pnlFile.SuspendLayout()
        CType(Me.picPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFileDisplay.SuspendLayout()
        CType(Me.picFileDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlClose.SuspendLayout()
        CType(Me.picCloseExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCloseClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCloseMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHelp.SuspendLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShowHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelpMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWarning.SuspendLayout()
        CType(Me.picWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picPen
        '
        Me.picPen.BackColor = System.Drawing.Color.Transparent
        Me.picPen.Image = CType(resources.GetObject("picPen.Image"), System.Drawing.Image)
        Me.picPen.Location = New System.Drawing.Point(21, 0)
        Me.picPen.Name = "picPen"
        Me.picPen.Size = New System.Drawing.Size(100, 110)
        Me.picPen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPen.TabIndex = 0
        Me.picPen.TabStop = False
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Image = My.Resources.Resources.X
        Me.picClose.Location = New System.Drawing.Point(489, 7)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(100, 100)
        Me.picClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClose.TabIndex = 1
        Me.picClose.TabStop = False
        '
        'picPenSettings
        '
        Me.picPenSettings.Image = My.Resources.Resources.SketchSubMenu
        Me.picPenSettings.Location = New System.Drawing.Point(21, 116)
        Me.picPenSettings.Name = "picPenSettings"
        Me.picPenSettings.Size = New System.Drawing.Size(292, 185)
        Me.picPenSettings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPenSettings.TabIndex = 2
        Me.picPenSettings.TabStop = False
        Me.picPenSettings.Visible = False
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.lblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColor.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblColor.Location = New System.Drawing.Point(6, 12)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(123, 16)
        Me.lblColor.TabIndex = 3
        Me.lblColor.Text = "Click to select color"
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.lblSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblSize.Location = New System.Drawing.Point(162, 12)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(62, 16)
        Me.lblSize.TabIndex = 5
        Me.lblSize.Text = "Line Size"
        '
        'lblPreview
        '
        Me.lblPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.lblPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreview.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblPreview.Location = New System.Drawing.Point(9, 89)
        Me.lblPreview.Name = "lblPreview"
        Me.lblPreview.Size = New System.Drawing.Size(249, 16)
        Me.lblPreview.TabIndex = 7
        Me.lblPreview.Text = "Preview"
        Me.lblPreview.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picColor
        '
        Me.picColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picColor.Location = New System.Drawing.Point(26, 38)
        Me.picColor.Name = "picColor"
        Me.picColor.Size = New System.Drawing.Size(81, 45)
        Me.picColor.TabIndex = 11
        Me.picColor.TabStop = False
        '
        'picPreview
        '
        Me.picPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.picPreview.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPreview.Location = New System.Drawing.Point(9, 115)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(249, 39)
        Me.picPreview.TabIndex = 12
        Me.picPreview.TabStop = False
        '
        'TrackBar
        '
        Me.TrackBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.TrackBar.Location = New System.Drawing.Point(135, 38)
        Me.TrackBar.Maximum = 25
        Me.TrackBar.Minimum = 1
        Me.TrackBar.Name = "TrackBar"
        Me.TrackBar.Size = New System.Drawing.Size(123, 45)
        Me.TrackBar.TabIndex = 13
        Me.TrackBar.Value = 1
        '
        'picMonitor
        '
        Me.picMonitor.BackColor = System.Drawing.Color.Transparent
        Me.picMonitor.Image = My.Resources.Resources.Monitor
        Me.picMonitor.Location = New System.Drawing.Point(141, 7)
        Me.picMonitor.Name = "picMonitor"
        Me.picMonitor.Size = New System.Drawing.Size(100, 100)
        Me.picMonitor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMonitor.TabIndex = 14
        Me.picMonitor.TabStop = False
        '
        'picFolder
        '
        Me.picFolder.BackColor = System.Drawing.Color.Transparent
        Me.picFolder.Image = My.Resources.Resources.Folder
        Me.picFolder.Location = New System.Drawing.Point(258, 5)
        Me.picFolder.Name = "picFolder"
        Me.picFolder.Size = New System.Drawing.Size(100, 100)
        Me.picFolder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFolder.TabIndex = 15
        Me.picFolder.TabStop = False
        '
        'picHelp
        '
        Me.picHelp.BackColor = System.Drawing.Color.Transparent
        Me.picHelp.Image = My.Resources.Resources.help
        Me.picHelp.Location = New System.Drawing.Point(373, 7)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(100, 100)
        Me.picHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picHelp.TabIndex = 16
        Me.picHelp.TabStop = False
        '
        'pnlPen
        '
        Me.pnlPen.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.pnlPen.Controls.Add(Me.lblColor)
        Me.pnlPen.Controls.Add(Me.lblSize)
        Me.pnlPen.Controls.Add(Me.TrackBar)
        Me.pnlPen.Controls.Add(Me.lblPreview)
        Me.pnlPen.Controls.Add(Me.picPreview)
        Me.pnlPen.Controls.Add(Me.picColor)
        Me.pnlPen.Location = New System.Drawing.Point(36, 116)
        Me.pnlPen.Name = "pnlPen"
        Me.pnlPen.Size = New System.Drawing.Size(268, 174)
        Me.pnlPen.TabIndex = 17
        Me.pnlPen.Visible = False
        '
        'picMonitorSettings
        '
        Me.picMonitorSettings.Image = My.Resources.Resources.SketchSubMenu
        Me.picMonitorSettings.Location = New System.Drawing.Point(48, 116)
        Me.picMonitorSettings.Name = "picMonitorSettings"
        Me.picMonitorSettings.Size = New System.Drawing.Size(292, 185)
        Me.picMonitorSettings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMonitorSettings.TabIndex = 18
        Me.picMonitorSettings.TabStop = False
        Me.picMonitorSettings.Visible = False
        '
        'lblMonitorInfo
        '
        Me.lblMonitorInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.lblMonitorInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonitorInfo.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMonitorInfo.Location = New System.Drawing.Point(6, 9)
        Me.lblMonitorInfo.Name = "lblMonitorInfo"
        Me.lblMonitorInfo.Size = New System.Drawing.Size(257, 37)
        Me.lblMonitorInfo.TabIndex = 19
        Me.lblMonitorInfo.Text = "Place a check mark next to the display(s) you want to draw on."
        Me.lblMonitorInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlMonitor
        '
        Me.pnlMonitor.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.pnlMonitor.Controls.Add(Me.lblSecondary)
        Me.pnlMonitor.Controls.Add(Me.lblPrimary)
        Me.pnlMonitor.Controls.Add(Me.chkDisplay2)
        Me.pnlMonitor.Controls.Add(Me.chkDisplay1)
        Me.pnlMonitor.Controls.Add(Me.lblMonitorInfo)
        Me.pnlMonitor.Location = New System.Drawing.Point(63, 121)
        Me.pnlMonitor.Name = "pnlMonitor"
        Me.pnlMonitor.Size = New System.Drawing.Size(268, 169)
        Me.pnlMonitor.TabIndex = 18
        Me.pnlMonitor.Visible = False
        '
        'lblSecondary
        '
        Me.lblSecondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecondary.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblSecondary.Location = New System.Drawing.Point(160, 144)
        Me.lblSecondary.Name = "lblSecondary"
        Me.lblSecondary.Size = New System.Drawing.Size(98, 23)
        Me.lblSecondary.TabIndex = 23
        Me.lblSecondary.Text = "Secondary"
        Me.lblSecondary.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPrimary
        '
        Me.lblPrimary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrimary.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblPrimary.Location = New System.Drawing.Point(29, 144)
        Me.lblPrimary.Name = "lblPrimary"
        Me.lblPrimary.Size = New System.Drawing.Size(98, 23)
        Me.lblPrimary.TabIndex = 22
        Me.lblPrimary.Text = "Primary"
        Me.lblPrimary.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkDisplay2
        '
        Me.chkDisplay2.AutoSize = True
        Me.chkDisplay2.Image = My.Resources.Resources.Monitor
        Me.chkDisplay2.Location = New System.Drawing.Point(143, 49)
        Me.chkDisplay2.Name = "chkDisplay2"
        Me.chkDisplay2.Size = New System.Drawing.Size(115, 100)
        Me.chkDisplay2.TabIndex = 21
        Me.chkDisplay2.UseVisualStyleBackColor = True
        '
        'chkDisplay1
        '
        Me.chkDisplay1.AutoSize = True
        Me.chkDisplay1.Image = My.Resources.Resources.Monitor
        Me.chkDisplay1.Location = New System.Drawing.Point(12, 49)
        Me.chkDisplay1.Name = "chkDisplay1"
        Me.chkDisplay1.Size = New System.Drawing.Size(115, 100)
        Me.chkDisplay1.TabIndex = 20
        Me.chkDisplay1.UseVisualStyleBackColor = True
        '
        'pnlFile
        '
        Me.pnlFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.pnlFile.Controls.Add(Me.chkLock)
        Me.pnlFile.Controls.Add(Me.lblLock)
        Me.pnlFile.Controls.Add(Me.lblFileInfo)
        Me.pnlFile.Controls.Add(Me.lblPrint)
        Me.pnlFile.Controls.Add(Me.lblSave)
        Me.pnlFile.Controls.Add(Me.lblCopy)
        Me.pnlFile.Controls.Add(Me.picPrint)
        Me.pnlFile.Controls.Add(Me.picSave)
        Me.pnlFile.Controls.Add(Me.picCopy)
        Me.pnlFile.Location = New System.Drawing.Point(77, 121)
        Me.pnlFile.Name = "pnlFile"
        Me.pnlFile.Size = New System.Drawing.Size(471, 169)
        Me.pnlFile.TabIndex = 20
        Me.pnlFile.Visible = False
        '
        'chkLock
        '
        Me.chkLock.AutoSize = True
        Me.chkLock.Image = CType(resources.GetObject("chkLock.Image"), System.Drawing.Image)
        Me.chkLock.Location = New System.Drawing.Point(359, 45)
        Me.chkLock.Name = "chkLock"
        Me.chkLock.Size = New System.Drawing.Size(102, 96)
        Me.chkLock.TabIndex = 30
        Me.chkLock.UseVisualStyleBackColor = True
        '
        'lblLock
        '
        Me.lblLock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLock.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblLock.Location = New System.Drawing.Point(362, 146)
        Me.lblLock.Name = "lblLock"
        Me.lblLock.Size = New System.Drawing.Size(99, 23)
        Me.lblLock.TabIndex = 29
        Me.lblLock.Text = "Lock Pen"
        Me.lblLock.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblFileInfo
        '
        Me.lblFileInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.lblFileInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileInfo.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblFileInfo.Location = New System.Drawing.Point(52, 7)
        Me.lblFileInfo.Name = "lblFileInfo"
        Me.lblFileInfo.Size = New System.Drawing.Size(374, 35)
        Me.lblFileInfo.TabIndex = 27
        Me.lblFileInfo.Text = "Click on an icon to perform the associated action"
        Me.lblFileInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPrint
        '
        Me.lblPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrint.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblPrint.Location = New System.Drawing.Point(253, 146)
        Me.lblPrint.Name = "lblPrint"
        Me.lblPrint.Size = New System.Drawing.Size(99, 23)
        Me.lblPrint.TabIndex = 26
        Me.lblPrint.Text = "Print"
        Me.lblPrint.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSave
        '
        Me.lblSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSave.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblSave.Location = New System.Drawing.Point(132, 146)
        Me.lblSave.Name = "lblSave"
        Me.lblSave.Size = New System.Drawing.Size(99, 23)
        Me.lblSave.TabIndex = 25
        Me.lblSave.Text = "Save Screen"
        Me.lblSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCopy
        '
        Me.lblCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopy.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCopy.Location = New System.Drawing.Point(14, 146)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(96, 23)
        Me.lblCopy.TabIndex = 24
        Me.lblCopy.Text = "Copy Screen"
        Me.lblCopy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picPrint
        '
        Me.picPrint.Image = CType(resources.GetObject("picPrint.Image"), System.Drawing.Image)
        Me.picPrint.Location = New System.Drawing.Point(256, 45)
        Me.picPrint.Name = "picPrint"
        Me.picPrint.Size = New System.Drawing.Size(96, 96)
        Me.picPrint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPrint.TabIndex = 3
        Me.picPrint.TabStop = False
        '
        'picSave
        '
        Me.picSave.Image = CType(resources.GetObject("picSave.Image"), System.Drawing.Image)
        Me.picSave.Location = New System.Drawing.Point(135, 45)
        Me.picSave.Name = "picSave"
        Me.picSave.Size = New System.Drawing.Size(96, 96)
        Me.picSave.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSave.TabIndex = 2
        Me.picSave.TabStop = False
        '
        'picCopy
        '
        Me.picCopy.Image = CType(resources.GetObject("picCopy.Image"), System.Drawing.Image)
        Me.picCopy.Location = New System.Drawing.Point(12, 45)
        Me.picCopy.Name = "picCopy"
        Me.picCopy.Size = New System.Drawing.Size(96, 96)
        Me.picCopy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCopy.TabIndex = 1
        Me.picCopy.TabStop = False
        '
        'picFile
        '
        Me.picFile.Image = My.Resources.Resources.SketchSubMenu
        Me.picFile.Location = New System.Drawing.Point(58, 116)
        Me.picFile.Name = "picFile"
        Me.picFile.Size = New System.Drawing.Size(507, 185)
        Me.picFile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFile.TabIndex = 19
        Me.picFile.TabStop = False
        Me.picFile.Visible = False
        '
        'pnlFileDisplay
        '
        Me.pnlFileDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.pnlFileDisplay.Controls.Add(Me.btnFileContinue)
        Me.pnlFileDisplay.Controls.Add(Me.Label1)
        Me.pnlFileDisplay.Controls.Add(Me.Label2)
        Me.pnlFileDisplay.Controls.Add(Me.chkFileDisp2)
        Me.pnlFileDisplay.Controls.Add(Me.chkFileDisp1)
        Me.pnlFileDisplay.Controls.Add(Me.lblFileDisp)
        Me.pnlFileDisplay.Location = New System.Drawing.Point(182, 121)
        Me.pnlFileDisplay.Name = "pnlFileDisplay"
        Me.pnlFileDisplay.Size = New System.Drawing.Size(268, 209)
        Me.pnlFileDisplay.TabIndex = 25
        Me.pnlFileDisplay.Visible = False
        '
        'btnFileContinue
        '
        Me.btnFileContinue.Location = New System.Drawing.Point(62, 170)
        Me.btnFileContinue.Name = "btnFileContinue"
        Me.btnFileContinue.Size = New System.Drawing.Size(142, 31)
        Me.btnFileContinue.TabIndex = 27
        Me.btnFileContinue.Text = "Continue"
        Me.btnFileContinue.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Location = New System.Drawing.Point(160, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 23)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Secondary"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label2.Location = New System.Drawing.Point(29, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 23)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Primary"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkFileDisp2
        '
        Me.chkFileDisp2.AutoSize = True
        Me.chkFileDisp2.Image = My.Resources.Resources.Monitor
        Me.chkFileDisp2.Location = New System.Drawing.Point(143, 49)
        Me.chkFileDisp2.Name = "chkFileDisp2"
        Me.chkFileDisp2.Size = New System.Drawing.Size(115, 100)
        Me.chkFileDisp2.TabIndex = 21
        Me.chkFileDisp2.UseVisualStyleBackColor = True
        '
        'chkFileDisp1
        '
        Me.chkFileDisp1.AutoSize = True
        Me.chkFileDisp1.Checked = True
        Me.chkFileDisp1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFileDisp1.Image = My.Resources.Resources.Monitor
        Me.chkFileDisp1.Location = New System.Drawing.Point(12, 49)
        Me.chkFileDisp1.Name = "chkFileDisp1"
        Me.chkFileDisp1.Size = New System.Drawing.Size(115, 100)
        Me.chkFileDisp1.TabIndex = 20
        Me.chkFileDisp1.UseVisualStyleBackColor = True
        '
        'lblFileDisp
        '
        Me.lblFileDisp.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.lblFileDisp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileDisp.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblFileDisp.Location = New System.Drawing.Point(6, 9)
        Me.lblFileDisp.Name = "lblFileDisp"
        Me.lblFileDisp.Size = New System.Drawing.Size(257, 37)
        Me.lblFileDisp.TabIndex = 19
        Me.lblFileDisp.Text = "Place a check mark next to the display(s) you want to copy."
        Me.lblFileDisp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picFileDisplay
        '
        Me.picFileDisplay.Image = My.Resources.Resources.SketchSubMenu
        Me.picFileDisplay.Location = New System.Drawing.Point(167, 116)
        Me.picFileDisplay.Name = "picFileDisplay"
        Me.picFileDisplay.Size = New System.Drawing.Size(292, 222)
        Me.picFileDisplay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFileDisplay.TabIndex = 24
        Me.picFileDisplay.TabStop = False
        Me.picFileDisplay.Visible = False
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "*.bmp"
        Me.SaveFileDialog.Filter = "BMP|*.bmp|GIF|*.gif|JPEG|*.jpeg|PNG|*.png|TIFF|*.tiff"
        '
        'pnlClose
        '
        Me.pnlClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.pnlClose.Controls.Add(Me.picCloseExit)
        Me.pnlClose.Controls.Add(Me.picCloseClose)
        Me.pnlClose.Controls.Add(Me.lblExit)
        Me.pnlClose.Controls.Add(Me.lblClose)
        Me.pnlClose.Location = New System.Drawing.Point(312, 121)
        Me.pnlClose.Name = "pnlClose"
        Me.pnlClose.Size = New System.Drawing.Size(268, 147)
        Me.pnlClose.TabIndex = 27
        Me.pnlClose.Visible = False
        '
        'picCloseExit
        '
        Me.picCloseExit.Image = My.Resources.Resources.shut
        Me.picCloseExit.Location = New System.Drawing.Point(151, 18)
        Me.picCloseExit.Name = "picCloseExit"
        Me.picCloseExit.Size = New System.Drawing.Size(96, 96)
        Me.picCloseExit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCloseExit.TabIndex = 25
        Me.picCloseExit.TabStop = False
        '
        'picCloseClose
        '
        Me.picCloseClose.Image = My.Resources.Resources.stoptred_copy
        Me.picCloseClose.Location = New System.Drawing.Point(22, 18)
        Me.picCloseClose.Name = "picCloseClose"
        Me.picCloseClose.Size = New System.Drawing.Size(96, 96)
        Me.picCloseClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCloseClose.TabIndex = 24
        Me.picCloseClose.TabStop = False
        '
        'lblExit
        '
        Me.lblExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExit.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblExit.Location = New System.Drawing.Point(148, 117)
        Me.lblExit.Name = "lblExit"
        Me.lblExit.Size = New System.Drawing.Size(98, 23)
        Me.lblExit.TabIndex = 23
        Me.lblExit.Text = "Exit Sketch It!"
        Me.lblExit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblClose
        '
        Me.lblClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblClose.Location = New System.Drawing.Point(19, 117)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(98, 23)
        Me.lblClose.TabIndex = 22
        Me.lblClose.Text = "Close Menu"
        Me.lblClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picCloseMenu
        '
        Me.picCloseMenu.Image = My.Resources.Resources.SketchSubMenu
        Me.picCloseMenu.Location = New System.Drawing.Point(297, 116)
        Me.picCloseMenu.Name = "picCloseMenu"
        Me.picCloseMenu.Size = New System.Drawing.Size(292, 162)
        Me.picCloseMenu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCloseMenu.TabIndex = 26
        Me.picCloseMenu.TabStop = False
        Me.picCloseMenu.Visible = False
        '
        'pnlHelp
        '
        Me.pnlHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.pnlHelp.Controls.Add(Me.picAbout)
        Me.pnlHelp.Controls.Add(Me.picShowHelp)
        Me.pnlHelp.Controls.Add(Me.lblAbout)
        Me.pnlHelp.Controls.Add(Me.lblHelp)
        Me.pnlHelp.Location = New System.Drawing.Point(292, 121)
        Me.pnlHelp.Name = "pnlHelp"
        Me.pnlHelp.Size = New System.Drawing.Size(268, 147)
        Me.pnlHelp.TabIndex = 29
        Me.pnlHelp.Visible = False
        '
        'picAbout
        '
        Me.picAbout.Image = My.Resources.Resources.info_copy
        Me.picAbout.Location = New System.Drawing.Point(151, 18)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(96, 96)
        Me.picAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAbout.TabIndex = 25
        Me.picAbout.TabStop = False
        '
        'picShowHelp
        '
        Me.picShowHelp.Image = My.Resources.Resources.help128_copy
        Me.picShowHelp.Location = New System.Drawing.Point(22, 18)
        Me.picShowHelp.Name = "picShowHelp"
        Me.picShowHelp.Size = New System.Drawing.Size(96, 96)
        Me.picShowHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picShowHelp.TabIndex = 24
        Me.picShowHelp.TabStop = False
        '
        'lblAbout
        '
        Me.lblAbout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblAbout.Location = New System.Drawing.Point(148, 117)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(98, 23)
        Me.lblAbout.TabIndex = 23
        Me.lblAbout.Text = "About"
        Me.lblAbout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHelp
        '
        Me.lblHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblHelp.Location = New System.Drawing.Point(19, 117)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(98, 23)
        Me.lblHelp.TabIndex = 22
        Me.lblHelp.Text = "Help"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picHelpMenu
        '
        Me.picHelpMenu.Image = My.Resources.Resources.SketchSubMenu
        Me.picHelpMenu.Location = New System.Drawing.Point(277, 116)
        Me.picHelpMenu.Name = "picHelpMenu"
        Me.picHelpMenu.Size = New System.Drawing.Size(292, 162)
        Me.picHelpMenu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHelpMenu.TabIndex = 28
        Me.picHelpMenu.TabStop = False
        Me.picHelpMenu.Visible = False
        '
        'pnlWarning
        '
        Me.pnlWarning.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.pnlWarning.Controls.Add(Me.btnWarnContinue)
        Me.pnlWarning.Controls.Add(Me.lblWarning03)
        Me.pnlWarning.Controls.Add(Me.lblWarning01)
        Me.pnlWarning.Controls.Add(Me.lblWarning02)
        Me.pnlWarning.Location = New System.Drawing.Point(178, 123)
        Me.pnlWarning.Name = "pnlWarning"
        Me.pnlWarning.Size = New System.Drawing.Size(268, 167)
        Me.pnlWarning.TabIndex = 31
        Me.pnlWarning.Visible = False
        '
        'btnWarnContinue
        '
        Me.btnWarnContinue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWarnContinue.Location = New System.Drawing.Point(66, 126)
        Me.btnWarnContinue.Name = "btnWarnContinue"
        Me.btnWarnContinue.Size = New System.Drawing.Size(130, 29)
        Me.btnWarnContinue.TabIndex = 29
        Me.btnWarnContinue.Text = "Continue"
        Me.btnWarnContinue.UseVisualStyleBackColor = True
        '
        'lblWarning03
        '
        Me.lblWarning03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning03.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblWarning03.Location = New System.Drawing.Point(6, 93)
        Me.lblWarning03.Name = "lblWarning03"
        Me.lblWarning03.Size = New System.Drawing.Size(259, 19)
        Me.lblWarning03.TabIndex = 26
        Me.lblWarning03.Text = "CTRL + SHIFT +X"
        Me.lblWarning03.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWarning01
        '
        Me.lblWarning01.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning01.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblWarning01.Location = New System.Drawing.Point(6, 7)
        Me.lblWarning01.Name = "lblWarning01"
        Me.lblWarning01.Size = New System.Drawing.Size(259, 29)
        Me.lblWarning01.TabIndex = 25
        Me.lblWarning01.Text = "WARNING"
        Me.lblWarning01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWarning02
        '
        Me.lblWarning02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning02.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblWarning02.Location = New System.Drawing.Point(5, 53)
        Me.lblWarning02.Name = "lblWarning02"
        Me.lblWarning02.Size = New System.Drawing.Size(262, 29)
        Me.lblWarning02.TabIndex = 24
        Me.lblWarning02.Text = "To exit out of the lock mode click press:"
        Me.lblWarning02.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picWarning
        '
        Me.picWarning.Image = My.Resources.Resources.SketchSubMenu
        Me.picWarning.Location = New System.Drawing.Point(163, 118)
        Me.picWarning.Name = "picWarning"
        Me.picWarning.Size = New System.Drawing.Size(292, 183)
        Me.picWarning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarning.TabIndex = 30
        Me.picWarning.TabStop = False
        Me.picWarning.Visible = False
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.SketchMenu
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(603, 344)
        Me.Controls.Add(Me.pnlWarning)
        Me.Controls.Add(Me.picWarning)
        Me.Controls.Add(Me.pnlHelp)
        Me.Controls.Add(Me.picHelpMenu)
        Me.Controls.Add(Me.pnlClose)
        Me.Controls.Add(Me.picCloseMenu)
        Me.Controls.Add(Me.pnlFileDisplay)
        Me.Controls.Add(Me.picFileDisplay)
        Me.Controls.Add(Me.pnlFile)
        Me.Controls.Add(Me.picFile)
        Me.Controls.Add(Me.pnlMonitor)
        Me.Controls.Add(Me.picMonitorSettings)
        Me.Controls.Add(Me.pnlPen)
        Me.Controls.Add(Me.picHelp)
        Me.Controls.Add(Me.picFolder)
        Me.Controls.Add(Me.picMonitor)
        Me.Controls.Add(Me.picPenSettings)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.picPen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMenu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmMenu"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        CType(Me.picPen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPenSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMonitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPen.ResumeLayout(False)
        Me.pnlPen.PerformLayout()
        CType(Me.picMonitorSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMonitor.ResumeLayout(False)
        Me.pnlMonitor.PerformLayout()
        Me.pnlFile.ResumeLayout(False)
        Me.pnlFile.PerformLayout()
        CType(Me.picPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFileDisplay.ResumeLayout(False)
        Me.pnlFileDisplay.PerformLayout()
        CType(Me.picFileDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlClose.ResumeLayout(False)
        Me.pnlClose.PerformLayout()
        CType(Me.picCloseExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCloseClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCloseMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHelp.ResumeLayout(False)
        Me.pnlHelp.PerformLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShowHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelpMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWarning.ResumeLayout(False)
        CType(Me.picWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picPen As System.Windows.Forms.PictureBox
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents picPenSettings As System.Windows.Forms.PictureBox
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblPreview As System.Windows.Forms.Label
    Friend WithEvents picColor As System.Windows.Forms.PictureBox
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents picMonitor As System.Windows.Forms.PictureBox
    Friend WithEvents picFolder As System.Windows.Forms.PictureBox
    Friend WithEvents picHelp As System.Windows.Forms.PictureBox
    Friend WithEvents pnlPen As System.Windows.Forms.Panel
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents picMonitorSettings As System.Windows.Forms.PictureBox
    Friend WithEvents lblMonitorInfo As System.Windows.Forms.Label
    Friend WithEvents pnlMonitor As System.Windows.Forms.Panel
    Friend WithEvents chkDisplay2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplay1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblPrimary As System.Windows.Forms.Label
    Friend WithEvents lblSecondary As System.Windows.Forms.Label
    Friend WithEvents pnlFile As System.Windows.Forms.Panel
    Friend WithEvents picFile As System.Windows.Forms.PictureBox
    Friend WithEvents picPrint As System.Windows.Forms.PictureBox
    Friend WithEvents picSave As System.Windows.Forms.PictureBox
    Friend WithEvents picCopy As System.Windows.Forms.PictureBox
    Friend WithEvents lblPrint As System.Windows.Forms.Label
    Friend WithEvents lblSave As System.Windows.Forms.Label
    Friend WithEvents lblCopy As System.Windows.Forms.Label
    Friend WithEvents lblFileInfo As System.Windows.Forms.Label
    Friend WithEvents pnlFileDisplay As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkFileDisp2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFileDisp1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblFileDisp As System.Windows.Forms.Label
    Friend WithEvents picFileDisplay As System.Windows.Forms.PictureBox
    Friend WithEvents btnFileContinue As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblLock As System.Windows.Forms.Label
    Friend WithEvents chkLock As System.Windows.Forms.CheckBox
    Friend WithEvents tmrLock As System.Windows.Forms.Timer
    Friend WithEvents pnlClose As System.Windows.Forms.Panel
    Friend WithEvents lblExit As System.Windows.Forms.Label
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents picCloseMenu As System.Windows.Forms.PictureBox
    Friend WithEvents picCloseClose As System.Windows.Forms.PictureBox
    Friend WithEvents picCloseExit As System.Windows.Forms.PictureBox
    Friend WithEvents pnlHelp As System.Windows.Forms.Panel
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents picShowHelp As System.Windows.Forms.PictureBox
    Friend WithEvents lblAbout As System.Windows.Forms.Label
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents picHelpMenu As System.Windows.Forms.PictureBox
    Friend WithEvents pnlWarning As System.Windows.Forms.Panel
    Friend WithEvents picWarning As System.Windows.Forms.PictureBox
    Friend WithEvents lblWarning03 As System.Windows.Forms.Label
    Friend WithEvents lblWarning01 As System.Windows.Forms.Label
    Friend WithEvents lblWarning02 As System.Windows.Forms.Label
    Friend WithEvents btnWarnContinue As System.Windows.Forms.Button
End Class
