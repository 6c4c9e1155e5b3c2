<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMisc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMisc))
        Me.Tabs = New System.Windows.Forms.TabControl
        Me.tabUpdate = New System.Windows.Forms.TabPage
        Me.chkAuto = New System.Windows.Forms.CheckBox
        Me.btnUpdateCheck = New System.Windows.Forms.Button
        Me.lblUpToDate = New System.Windows.Forms.Label
        Me.lblLatest = New System.Windows.Forms.Label
        Me.lblCurVer = New System.Windows.Forms.Label
        Me.lblUpdatesTitle = New System.Windows.Forms.Label
        Me.picUpdate = New System.Windows.Forms.PictureBox
        Me.tabAbout = New System.Windows.Forms.TabPage
        Me.WebBrowser = New System.Windows.Forms.WebBrowser
        Me.linkSketchIt = New System.Windows.Forms.LinkLabel
        Me.lblAboutTitle = New System.Windows.Forms.Label
        Me.picAbout = New System.Windows.Forms.PictureBox
        Me.tabReview = New System.Windows.Forms.TabPage
        Me.btnAlroTra = New System.Windows.Forms.Button
        Me.btnFileForum = New System.Windows.Forms.Button
        Me.lblRate = New System.Windows.Forms.Label
        Me.lblRateTitle = New System.Windows.Forms.Label
        Me.picRate = New System.Windows.Forms.PictureBox
        Me.imlTabs = New System.Windows.Forms.ImageList(Me.components)
        Me.backgroundUpdate = New System.ComponentModel.BackgroundWorker
        Me.tmrWaitCheck = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundRatings = New System.ComponentModel.BackgroundWorker
        Me.Tabs.SuspendLayout()
        Me.tabUpdate.SuspendLayout()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAbout.SuspendLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabReview.SuspendLayout()
        CType(Me.picRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tabs
        '
        Me.Tabs.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.Tabs.Controls.Add(Me.tabUpdate)
        Me.Tabs.Controls.Add(Me.tabAbout)
        Me.Tabs.Controls.Add(Me.tabReview)
        Me.Tabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabs.ImageList = Me.imlTabs
        Me.Tabs.Location = New System.Drawing.Point(0, 0)
        Me.Tabs.Multiline = True
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(471, 321)
        Me.Tabs.TabIndex = 0
        '
        'tabUpdate
        '
        Me.tabUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabUpdate.Controls.Add(Me.chkAuto)
        Me.tabUpdate.Controls.Add(Me.btnUpdateCheck)
        Me.tabUpdate.Controls.Add(Me.lblUpToDate)
        Me.tabUpdate.Controls.Add(Me.lblLatest)
        Me.tabUpdate.Controls.Add(Me.lblCurVer)
        Me.tabUpdate.Controls.Add(Me.lblUpdatesTitle)
        Me.tabUpdate.Controls.Add(Me.picUpdate)
        Me.tabUpdate.ImageKey = "network2_1.png"
        Me.tabUpdate.Location = New System.Drawing.Point(71, 4)
        Me.tabUpdate.Name = "tabUpdate"
        Me.tabUpdate.Padding = New System.Windows.Forms.Padding(3)
        Me.tabUpdate.Size = New System.Drawing.Size(396, 313)
        Me.tabUpdate.TabIndex = 0
        '
        'chkAuto
        '
        Me.chkAuto.AutoSize = True
        Me.chkAuto.Location = New System.Drawing.Point(6, 288)
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Size = New System.Drawing.Size(180, 17)
        Me.chkAuto.TabIndex = 6
        Me.chkAuto.Text = "Automatically Check for Updates"
        Me.chkAuto.UseVisualStyleBackColor = True
        '
        'btnUpdateCheck
        '
        Me.btnUpdateCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateCheck.Location = New System.Drawing.Point(73, 224)
        Me.btnUpdateCheck.Name = "btnUpdateCheck"
        Me.btnUpdateCheck.Size = New System.Drawing.Size(245, 43)
        Me.btnUpdateCheck.TabIndex = 2
        Me.btnUpdateCheck.Text = "Check For Updates"
        Me.btnUpdateCheck.UseVisualStyleBackColor = True
        '
        'lblUpToDate
        '
        Me.lblUpToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpToDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUpToDate.Location = New System.Drawing.Point(3, 182)
        Me.lblUpToDate.Name = "lblUpToDate"
        Me.lblUpToDate.Size = New System.Drawing.Size(382, 39)
        Me.lblUpToDate.TabIndex = 5
        Me.lblUpToDate.Text = "Congratulations!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You're up-to-date." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblUpToDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblUpToDate.Visible = False
        '
        'lblLatest
        '
        Me.lblLatest.AutoSize = True
        Me.lblLatest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatest.Location = New System.Drawing.Point(14, 154)
        Me.lblLatest.Name = "lblLatest"
        Me.lblLatest.Size = New System.Drawing.Size(96, 16)
        Me.lblLatest.TabIndex = 4
        Me.lblLatest.Text = "Latest Version:"
        '
        'lblCurVer
        '
        Me.lblCurVer.AutoSize = True
        Me.lblCurVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurVer.Location = New System.Drawing.Point(14, 109)
        Me.lblCurVer.Name = "lblCurVer"
        Me.lblCurVer.Size = New System.Drawing.Size(102, 16)
        Me.lblCurVer.TabIndex = 3
        Me.lblCurVer.Text = "Current Version:"
        '
        'lblUpdatesTitle
        '
        Me.lblUpdatesTitle.Font = New System.Drawing.Font("Comic Sans MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdatesTitle.Location = New System.Drawing.Point(6, 8)
        Me.lblUpdatesTitle.Name = "lblUpdatesTitle"
        Me.lblUpdatesTitle.Size = New System.Drawing.Size(312, 64)
        Me.lblUpdatesTitle.TabIndex = 1
        Me.lblUpdatesTitle.Text = "Sketch It Updates"
        Me.lblUpdatesTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picUpdate
        '
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(324, 8)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.Size = New System.Drawing.Size(64, 64)
        Me.picUpdate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUpdate.TabIndex = 0
        Me.picUpdate.TabStop = False
        '
        'tabAbout
        '
        Me.tabAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabAbout.Controls.Add(Me.WebBrowser)
        Me.tabAbout.Controls.Add(Me.linkSketchIt)
        Me.tabAbout.Controls.Add(Me.lblAboutTitle)
        Me.tabAbout.Controls.Add(Me.picAbout)
        Me.tabAbout.ImageKey = "Symbol-Information.png"
        Me.tabAbout.Location = New System.Drawing.Point(71, 4)
        Me.tabAbout.Name = "tabAbout"
        Me.tabAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAbout.Size = New System.Drawing.Size(396, 313)
        Me.tabAbout.TabIndex = 1
        '
        'WebBrowser
        '
        Me.WebBrowser.Location = New System.Drawing.Point(17, 72)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(371, 217)
        Me.WebBrowser.TabIndex = 5
        Me.WebBrowser.Url = New System.Uri("http://www.sketchit.example/programs/SketchIt3/About/about.html", System.UriKind.Absolute)
        '
        'linkSketchIt
        '
        Me.linkSketchIt.AutoSize = True
        Me.linkSketchIt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkSketchIt.Location = New System.Drawing.Point(225, 292)
        Me.linkSketchIt.Name = "linkSketchIt"
        Me.linkSketchIt.Size = New System.Drawing.Size(166, 16)
        Me.linkSketchIt.TabIndex = 4
        Me.linkSketchIt.TabStop = True
        Me.linkSketchIt.Text = "Go to the Sketch It! website"
        '
        'lblAboutTitle
        '
        Me.lblAboutTitle.Font = New System.Drawing.Font("Comic Sans MS", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutTitle.Location = New System.Drawing.Point(6, 5)
        Me.lblAboutTitle.Name = "lblAboutTitle"
        Me.lblAboutTitle.Size = New System.Drawing.Size(312, 64)
        Me.lblAboutTitle.TabIndex = 3
        Me.lblAboutTitle.Text = "About Sketch It"
        Me.lblAboutTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAbout
        '
        Me.picAbout.Image = CType(resources.GetObject("picAbout.Image"), System.Drawing.Image)
        Me.picAbout.Location = New System.Drawing.Point(324, 5)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(64, 64)
        Me.picAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAbout.TabIndex = 2
        Me.picAbout.TabStop = False
        '
        'tabReview
        '
        Me.tabReview.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabReview.Controls.Add(Me.btnAlroTra)
        Me.tabReview.Controls.Add(Me.btnFileForum)
        Me.tabReview.Controls.Add(Me.lblRate)
        Me.tabReview.Controls.Add(Me.lblRateTitle)
        Me.tabReview.Controls.Add(Me.picRate)
        Me.tabReview.ImageKey = "Thumbs_Up.png"
        Me.tabReview.Location = New System.Drawing.Point(71, 4)
        Me.tabReview.Name = "tabReview"
        Me.tabReview.Padding = New System.Windows.Forms.Padding(3)
        Me.tabReview.Size = New System.Drawing.Size(396, 313)
        Me.tabReview.TabIndex = 2
        '
        'btnAlroTra
        '
        Me.btnAlroTra.Enabled = False
        Me.btnAlroTra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlroTra.Location = New System.Drawing.Point(57, 241)
        Me.btnAlroTra.Name = "btnAlroTra"
        Me.btnAlroTra.Size = New System.Drawing.Size(294, 42)
        Me.btnAlroTra.TabIndex = 8
        Me.btnAlroTra.Text = "Rate on AlroTra"
        Me.btnAlroTra.UseVisualStyleBackColor = True
        '
        'btnFileForum
        '
        Me.btnFileForum.Enabled = False
        Me.btnFileForum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFileForum.Location = New System.Drawing.Point(57, 172)
        Me.btnFileForum.Name = "btnFileForum"
        Me.btnFileForum.Size = New System.Drawing.Size(294, 42)
        Me.btnFileForum.TabIndex = 7
        Me.btnFileForum.Text = "Rate on FileForum"
        Me.btnFileForum.UseVisualStyleBackColor = True
        '
        'lblRate
        '
        Me.lblRate.Font = New System.Drawing.Font("Lucida Sans", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRate.Location = New System.Drawing.Point(14, 91)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(374, 58)
        Me.lblRate.TabIndex = 6
        Me.lblRate.Text = "Tell us what you think of Sketch It!  Click on one of the buttons below to rate S" & _
            "ketch It."
        Me.lblRate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRateTitle
        '
        Me.lblRateTitle.Font = New System.Drawing.Font("Comic Sans MS", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRateTitle.Location = New System.Drawing.Point(6, 5)
        Me.lblRateTitle.Name = "lblRateTitle"
        Me.lblRateTitle.Size = New System.Drawing.Size(312, 64)
        Me.lblRateTitle.TabIndex = 5
        Me.lblRateTitle.Text = "Rate Sketch It"
        Me.lblRateTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picRate
        '
        Me.picRate.Image = CType(resources.GetObject("picRate.Image"), System.Drawing.Image)
        Me.picRate.Location = New System.Drawing.Point(324, 5)
        Me.picRate.Name = "picRate"
        Me.picRate.Size = New System.Drawing.Size(64, 64)
        Me.picRate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRate.TabIndex = 4
        Me.picRate.TabStop = False
        '
        'imlTabs
        '
        Me.imlTabs.ImageStream = CType(resources.GetObject("imlTabs.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTabs.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTabs.Images.SetKeyName(0, "network2_1.png")
        Me.imlTabs.Images.SetKeyName(1, "Symbol-Information.png")
        Me.imlTabs.Images.SetKeyName(2, "Thumbs_Up.png")
        '
        'backgroundUpdate
        '
        Me.backgroundUpdate.WorkerReportsProgress = True
        Me.backgroundUpdate.WorkerSupportsCancellation = True
        '
        'frmMisc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(471, 321)
        Me.Controls.Add(Me.Tabs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmMisc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sketch It!"
        Me.Tabs.ResumeLayout(False)
        Me.tabUpdate.ResumeLayout(False)
        Me.tabUpdate.PerformLayout()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAbout.ResumeLayout(False)
        Me.tabAbout.PerformLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabReview.ResumeLayout(False)
        CType(Me.picRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tabs As System.Windows.Forms.TabControl
    Friend WithEvents tabUpdate As System.Windows.Forms.TabPage
    Friend WithEvents tabAbout As System.Windows.Forms.TabPage
    Friend WithEvents imlTabs As System.Windows.Forms.ImageList
    Friend WithEvents tabReview As System.Windows.Forms.TabPage
    Friend WithEvents lblUpdatesTitle As System.Windows.Forms.Label
    Friend WithEvents picUpdate As System.Windows.Forms.PictureBox
    Friend WithEvents lblAboutTitle As System.Windows.Forms.Label
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents lblRateTitle As System.Windows.Forms.Label
    Friend WithEvents picRate As System.Windows.Forms.PictureBox
    Friend WithEvents btnUpdateCheck As System.Windows.Forms.Button
    Friend WithEvents lblCurVer As System.Windows.Forms.Label
    Friend WithEvents lblLatest As System.Windows.Forms.Label
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents btnAlroTra As System.Windows.Forms.Button
    Friend WithEvents btnFileForum As System.Windows.Forms.Button
    Friend WithEvents lblUpToDate As System.Windows.Forms.Label
    Friend WithEvents tmrWaitCheck As System.Windows.Forms.Timer
    Public WithEvents backgroundUpdate As System.ComponentModel.BackgroundWorker
    Friend WithEvents linkSketchIt As System.Windows.Forms.LinkLabel
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents BackgroundRatings As System.ComponentModel.BackgroundWorker
    Friend WithEvents chkAuto As System.Windows.Forms.CheckBox
End Class
