<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWait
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWait))
        Me.lblWait = New System.Windows.Forms.Label
        Me.lblWait2 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.picWait = New System.Windows.Forms.PictureBox
        CType(Me.picWait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblWait
        '
        Me.lblWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWait.ForeColor = System.Drawing.Color.Blue
        Me.lblWait.Location = New System.Drawing.Point(12, 9)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(259, 29)
        Me.lblWait.TabIndex = 27
        Me.lblWait.Text = "PLEASE WAIT"
        Me.lblWait.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWait2
        '
        Me.lblWait2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWait2.ForeColor = System.Drawing.Color.Blue
        Me.lblWait2.Location = New System.Drawing.Point(10, 87)
        Me.lblWait2.Name = "lblWait2"
        Me.lblWait2.Size = New System.Drawing.Size(262, 45)
        Me.lblWait2.TabIndex = 26
        Me.lblWait2.Text = "Please wait while information is downloaded from AlroTra.com"
        Me.lblWait2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(176, 129)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(101, 21)
        Me.btnCancel.TabIndex = 29
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'picWait
        '
        Me.picWait.Image = CType(resources.GetObject("picWait.Image"), System.Drawing.Image)
        Me.picWait.Location = New System.Drawing.Point(120, 41)
        Me.picWait.Name = "picWait"
        Me.picWait.Size = New System.Drawing.Size(36, 36)
        Me.picWait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWait.TabIndex = 28
        Me.picWait.TabStop = False
        '
        'frmWait
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(284, 156)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.picWait)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.lblWait2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmWait"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Please Wait"
        Me.TopMost = True
        CType(Me.picWait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents lblWait2 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents picWait As System.Windows.Forms.PictureBox
End Class
