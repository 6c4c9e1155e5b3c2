<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWelcome))
        Me.pnlWelcome = New System.Windows.Forms.Panel
        Me.lblWelcome02 = New System.Windows.Forms.Label
        Me.lblWelcome01 = New System.Windows.Forms.Label
        Me.picWelcome = New System.Windows.Forms.PictureBox
        Me.chkShow = New System.Windows.Forms.CheckBox
        Me.pnlControls = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblControls06 = New System.Windows.Forms.Label
        Me.picScreen = New System.Windows.Forms.PictureBox
        Me.lblControls05 = New System.Windows.Forms.Label
        Me.lblControls04 = New System.Windows.Forms.Label
        Me.picEraser = New System.Windows.Forms.PictureBox
        Me.lblControls03 = New System.Windows.Forms.Label
        Me.lblControls02 = New System.Windows.Forms.Label
        Me.picPen = New System.Windows.Forms.PictureBox
        Me.lblControls01 = New System.Windows.Forms.Label
        Me.pnlMenu = New System.Windows.Forms.Panel
        Me.btnHelp = New System.Windows.Forms.Button
        Me.picIcon = New System.Windows.Forms.PictureBox
        Me.lblMenu02 = New System.Windows.Forms.Label
        Me.lblMenu01 = New System.Windows.Forms.Label
        Me.btnMenu = New System.Windows.Forms.Button
        Me.btnControls = New System.Windows.Forms.Button
        Me.btnWelcome = New System.Windows.Forms.Button
        Me.pnlWelcome.SuspendLayout()
        CType(Me.picWelcome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEraser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlWelcome
        '
        Me.pnlWelcome.Controls.Add(Me.lblWelcome02)
        Me.pnlWelcome.Controls.Add(Me.lblWelcome01)
        Me.pnlWelcome.Controls.Add(Me.picWelcome)
        Me.pnlWelcome.Location = New System.Drawing.Point(12, 136)
        Me.pnlWelcome.Name = "pnlWelcome"
        Me.pnlWelcome.Size = New System.Drawing.Size(450, 351)
        Me.pnlWelcome.TabIndex = 3
        '
        'lblWelcome02
        '
        Me.lblWelcome02.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome02.Location = New System.Drawing.Point(20, 181)
        Me.lblWelcome02.Name = "lblWelcome02"
        Me.lblWelcome02.Size = New System.Drawing.Size(412, 144)
        Me.lblWelcome02.TabIndex = 2
        Me.lblWelcome02.Text = "This guide will help you get quickly acquainted with Sketch It so that you can st" & _
            "art drawing all over your computer! When you're ready to continue, click on one " & _
            "of the buttons above."
        Me.lblWelcome02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWelcome01
        '
        Me.lblWelcome01.AutoSize = True
        Me.lblWelcome01.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome01.Location = New System.Drawing.Point(114, 148)
        Me.lblWelcome01.Name = "lblWelcome01"
        Me.lblWelcome01.Size = New System.Drawing.Size(235, 29)
        Me.lblWelcome01.TabIndex = 1
        Me.lblWelcome01.Text = "Welcome to Sketch It!"
        '
        'picWelcome
        '
        Me.picWelcome.Image = Global.WindowsApplication1.My.Resources.Resources.SketchItNews
        Me.picWelcome.InitialImage = Global.WindowsApplication1.My.Resources.Resources.SketchItNews
        Me.picWelcome.Location = New System.Drawing.Point(161, 13)
        Me.picWelcome.Name = "picWelcome"
        Me.picWelcome.Size = New System.Drawing.Size(127, 132)
        Me.picWelcome.TabIndex = 0
        Me.picWelcome.TabStop = False
        '
        'chkShow
        '
        Me.chkShow.AutoSize = True
        Me.chkShow.Checked = True
        Me.chkShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShow.Location = New System.Drawing.Point(12, 493)
        Me.chkShow.Name = "chkShow"
        Me.chkShow.Size = New System.Drawing.Size(154, 17)
        Me.chkShow.TabIndex = 4
        Me.chkShow.Text = "Show when program starts."
        Me.chkShow.UseVisualStyleBackColor = True
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.Label3)
        Me.pnlControls.Controls.Add(Me.Label1)
        Me.pnlControls.Controls.Add(Me.PictureBox1)
        Me.pnlControls.Controls.Add(Me.Label2)
        Me.pnlControls.Controls.Add(Me.lblControls06)
        Me.pnlControls.Controls.Add(Me.picScreen)
        Me.pnlControls.Controls.Add(Me.lblControls05)
        Me.pnlControls.Controls.Add(Me.lblControls04)
        Me.pnlControls.Controls.Add(Me.picEraser)
        Me.pnlControls.Controls.Add(Me.lblControls03)
        Me.pnlControls.Controls.Add(Me.lblControls02)
        Me.pnlControls.Controls.Add(Me.picPen)
        Me.pnlControls.Controls.Add(Me.lblControls01)
        Me.pnlControls.Location = New System.Drawing.Point(468, 136)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(450, 351)
        Me.pnlControls.TabIndex = 4
        Me.pnlControls.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(77, 315)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 20)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "CTRL + SHIFT + Z"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(77, 290)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(266, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "CTRL + SHIFT +Middle Mouse Button"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.WindowsApplication1.My.Resources.Resources.MenuIcon
        Me.PictureBox1.Location = New System.Drawing.Point(9, 253)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 62)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(77, 253)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(329, 32)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Opening the Menu"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblControls06
        '
        Me.lblControls06.AutoSize = True
        Me.lblControls06.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControls06.ForeColor = System.Drawing.Color.Black
        Me.lblControls06.Location = New System.Drawing.Point(77, 209)
        Me.lblControls06.Name = "lblControls06"
        Me.lblControls06.Size = New System.Drawing.Size(149, 20)
        Me.lblControls06.TabIndex = 11
        Me.lblControls06.Text = "CTRL + SHIFT +ALT"
        '
        'picScreen
        '
        Me.picScreen.Image = Global.WindowsApplication1.My.Resources.Resources.Screen
        Me.picScreen.Location = New System.Drawing.Point(9, 172)
        Me.picScreen.Name = "picScreen"
        Me.picScreen.Size = New System.Drawing.Size(62, 62)
        Me.picScreen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScreen.TabIndex = 10
        Me.picScreen.TabStop = False
        '
        'lblControls05
        '
        Me.lblControls05.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControls05.ForeColor = System.Drawing.Color.Blue
        Me.lblControls05.Location = New System.Drawing.Point(77, 172)
        Me.lblControls05.Name = "lblControls05"
        Me.lblControls05.Size = New System.Drawing.Size(329, 32)
        Me.lblControls05.TabIndex = 9
        Me.lblControls05.Text = "Clearing the Screen"
        Me.lblControls05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblControls04
        '
        Me.lblControls04.AutoSize = True
        Me.lblControls04.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControls04.ForeColor = System.Drawing.Color.Black
        Me.lblControls04.Location = New System.Drawing.Point(77, 131)
        Me.lblControls04.Name = "lblControls04"
        Me.lblControls04.Size = New System.Drawing.Size(259, 20)
        Me.lblControls04.TabIndex = 8
        Me.lblControls04.Text = "CTRL + SHIFT + Right Mouse Button"
        '
        'picEraser
        '
        Me.picEraser.Image = Global.WindowsApplication1.My.Resources.Resources.Eraser
        Me.picEraser.Location = New System.Drawing.Point(9, 94)
        Me.picEraser.Name = "picEraser"
        Me.picEraser.Size = New System.Drawing.Size(62, 62)
        Me.picEraser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEraser.TabIndex = 7
        Me.picEraser.TabStop = False
        '
        'lblControls03
        '
        Me.lblControls03.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControls03.ForeColor = System.Drawing.Color.Blue
        Me.lblControls03.Location = New System.Drawing.Point(77, 92)
        Me.lblControls03.Name = "lblControls03"
        Me.lblControls03.Size = New System.Drawing.Size(342, 32)
        Me.lblControls03.TabIndex = 6
        Me.lblControls03.Text = "Erasing a Line"
        Me.lblControls03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblControls02
        '
        Me.lblControls02.AutoSize = True
        Me.lblControls02.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControls02.ForeColor = System.Drawing.Color.Black
        Me.lblControls02.Location = New System.Drawing.Point(77, 50)
        Me.lblControls02.Name = "lblControls02"
        Me.lblControls02.Size = New System.Drawing.Size(254, 20)
        Me.lblControls02.TabIndex = 5
        Me.lblControls02.Text = "CTRL + SHIFT + Left Mouse Button"
        '
        'picPen
        '
        Me.picPen.Image = Global.WindowsApplication1.My.Resources.Resources.Pen
        Me.picPen.Location = New System.Drawing.Point(9, 13)
        Me.picPen.Name = "picPen"
        Me.picPen.Size = New System.Drawing.Size(62, 62)
        Me.picPen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPen.TabIndex = 4
        Me.picPen.TabStop = False
        '
        'lblControls01
        '
        Me.lblControls01.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControls01.ForeColor = System.Drawing.Color.Blue
        Me.lblControls01.Location = New System.Drawing.Point(77, 13)
        Me.lblControls01.Name = "lblControls01"
        Me.lblControls01.Size = New System.Drawing.Size(342, 32)
        Me.lblControls01.TabIndex = 3
        Me.lblControls01.Text = "Drawing a Line"
        Me.lblControls01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMenu
        '
        Me.pnlMenu.Controls.Add(Me.btnHelp)
        Me.pnlMenu.Controls.Add(Me.picIcon)
        Me.pnlMenu.Controls.Add(Me.lblMenu02)
        Me.pnlMenu.Controls.Add(Me.lblMenu01)
        Me.pnlMenu.Location = New System.Drawing.Point(924, 136)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(450, 351)
        Me.pnlMenu.TabIndex = 5
        Me.pnlMenu.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Location = New System.Drawing.Point(131, 293)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(212, 32)
        Me.btnHelp.TabIndex = 6
        Me.btnHelp.Text = "View Help File"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'picIcon
        '
        Me.picIcon.Image = Global.WindowsApplication1.My.Resources.Resources.SketchIt
        Me.picIcon.Location = New System.Drawing.Point(210, 149)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(32, 32)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picIcon.TabIndex = 5
        Me.picIcon.TabStop = False
        '
        'lblMenu02
        '
        Me.lblMenu02.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMenu02.Location = New System.Drawing.Point(126, 184)
        Me.lblMenu02.Name = "lblMenu02"
        Me.lblMenu02.Size = New System.Drawing.Size(209, 87)
        Me.lblMenu02.TabIndex = 4
        Me.lblMenu02.Text = "To access the menu right click the Sketch It icon and click Open Menu."
        Me.lblMenu02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMenu01
        '
        Me.lblMenu01.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMenu01.Location = New System.Drawing.Point(12, 13)
        Me.lblMenu01.Name = "lblMenu01"
        Me.lblMenu01.Size = New System.Drawing.Size(425, 132)
        Me.lblMenu01.TabIndex = 2
        Me.lblMenu01.Text = resources.GetString("lblMenu01.Text")
        Me.lblMenu01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMenu
        '
        Me.btnMenu.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu.Image = Global.WindowsApplication1.My.Resources.Resources.MenuButton
        Me.btnMenu.Location = New System.Drawing.Point(316, 12)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(146, 118)
        Me.btnMenu.TabIndex = 2
        Me.btnMenu.Text = "Menu"
        Me.btnMenu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMenu.UseVisualStyleBackColor = True
        '
        'btnControls
        '
        Me.btnControls.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnControls.Image = CType(resources.GetObject("btnControls.Image"), System.Drawing.Image)
        Me.btnControls.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnControls.Location = New System.Drawing.Point(164, 12)
        Me.btnControls.Name = "btnControls"
        Me.btnControls.Size = New System.Drawing.Size(146, 118)
        Me.btnControls.TabIndex = 1
        Me.btnControls.Text = "Controls"
        Me.btnControls.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnControls.UseVisualStyleBackColor = True
        '
        'btnWelcome
        '
        Me.btnWelcome.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWelcome.Image = CType(resources.GetObject("btnWelcome.Image"), System.Drawing.Image)
        Me.btnWelcome.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWelcome.Location = New System.Drawing.Point(12, 12)
        Me.btnWelcome.Name = "btnWelcome"
        Me.btnWelcome.Size = New System.Drawing.Size(146, 118)
        Me.btnWelcome.TabIndex = 0
        Me.btnWelcome.Text = "Welcome!"
        Me.btnWelcome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnWelcome.UseVisualStyleBackColor = True
        '
        'frmWelcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 520)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.chkShow)
        Me.Controls.Add(Me.pnlWelcome)
        Me.Controls.Add(Me.btnMenu)
        Me.Controls.Add(Me.btnControls)
        Me.Controls.Add(Me.btnWelcome)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWelcome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sketch It!"
        Me.pnlWelcome.ResumeLayout(False)
        Me.pnlWelcome.PerformLayout()
        CType(Me.picWelcome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picScreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEraser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnWelcome As System.Windows.Forms.Button
    Friend WithEvents btnControls As System.Windows.Forms.Button
    Friend WithEvents btnMenu As System.Windows.Forms.Button
    Friend WithEvents pnlWelcome As System.Windows.Forms.Panel
    Friend WithEvents picWelcome As System.Windows.Forms.PictureBox
    Friend WithEvents lblWelcome01 As System.Windows.Forms.Label
    Friend WithEvents chkShow As System.Windows.Forms.CheckBox
    Friend WithEvents lblWelcome02 As System.Windows.Forms.Label
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents pnlMenu As System.Windows.Forms.Panel
    Friend WithEvents lblMenu01 As System.Windows.Forms.Label
    Friend WithEvents lblControls01 As System.Windows.Forms.Label
    Friend WithEvents picPen As System.Windows.Forms.PictureBox
    Friend WithEvents lblControls02 As System.Windows.Forms.Label
    Friend WithEvents lblControls06 As System.Windows.Forms.Label
    Friend WithEvents picScreen As System.Windows.Forms.PictureBox
    Friend WithEvents lblControls05 As System.Windows.Forms.Label
    Friend WithEvents lblControls04 As System.Windows.Forms.Label
    Friend WithEvents picEraser As System.Windows.Forms.PictureBox
    Friend WithEvents lblControls03 As System.Windows.Forms.Label
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblMenu02 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
