<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoUpdate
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
        Me.picDownload = New System.Windows.Forms.PictureBox
        Me.lblUpdateAvailable = New System.Windows.Forms.Label
        Me.lblUpdate = New System.Windows.Forms.Label
        Me.lblClickToInstall = New System.Windows.Forms.Label
        Me.tmrSlide = New System.Windows.Forms.Timer(Me.components)
        Me.tmrWait = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundAutoUpdate = New System.ComponentModel.BackgroundWorker
        CType(Me.picDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picDownload
        '
        Me.picDownload.BackColor = System.Drawing.Color.Transparent
        Me.picDownload.Image = My.Resources.Resources.Download_2
        Me.picDownload.Location = New System.Drawing.Point(54, 37)
        Me.picDownload.Name = "picDownload"
        Me.picDownload.Size = New System.Drawing.Size(82, 94)
        Me.picDownload.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDownload.TabIndex = 0
        Me.picDownload.TabStop = False
        '
        'lblUpdateAvailable
        '
        Me.lblUpdateAvailable.BackColor = System.Drawing.Color.Transparent
        Me.lblUpdateAvailable.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateAvailable.Location = New System.Drawing.Point(1, 133)
        Me.lblUpdateAvailable.Name = "lblUpdateAvailable"
        Me.lblUpdateAvailable.Size = New System.Drawing.Size(186, 30)
        Me.lblUpdateAvailable.TabIndex = 1
        Me.lblUpdateAvailable.Text = "An Update Is Available!"
        Me.lblUpdateAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUpdate
        '
        Me.lblUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lblUpdate.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdate.Location = New System.Drawing.Point(2, 2)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(187, 34)
        Me.lblUpdate.TabIndex = 2
        Me.lblUpdate.Text = "Sketch It! Update"
        Me.lblUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClickToInstall
        '
        Me.lblClickToInstall.BackColor = System.Drawing.Color.Transparent
        Me.lblClickToInstall.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClickToInstall.Location = New System.Drawing.Point(17, 158)
        Me.lblClickToInstall.Name = "lblClickToInstall"
        Me.lblClickToInstall.Size = New System.Drawing.Size(153, 30)
        Me.lblClickToInstall.TabIndex = 4
        Me.lblClickToInstall.Text = "Click to Install"
        Me.lblClickToInstall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrSlide
        '
        Me.tmrSlide.Interval = 50
        '
        'tmrWait
        '
        Me.tmrWait.Interval = 5000
        '
        'BackgroundAutoUpdate
        '
        Me.BackgroundAutoUpdate.WorkerReportsProgress = True
        Me.BackgroundAutoUpdate.WorkerSupportsCancellation = True
        '
        'frmAutoUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(189, 202)
        Me.Controls.Add(Me.lblClickToInstall)
        Me.Controls.Add(Me.lblUpdate)
        Me.Controls.Add(Me.lblUpdateAvailable)
        Me.Controls.Add(Me.picDownload)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAutoUpdate"
        Me.ShowInTaskbar = False
        Me.Text = "Sketch It! Automatic Updates"
        CType(Me.picDownload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picDownload As System.Windows.Forms.PictureBox
    Friend WithEvents lblUpdateAvailable As System.Windows.Forms.Label
    Friend WithEvents lblUpdate As System.Windows.Forms.Label
    Friend WithEvents lblClickToInstall As System.Windows.Forms.Label
    Friend WithEvents tmrSlide As System.Windows.Forms.Timer
    Friend WithEvents tmrWait As System.Windows.Forms.Timer
    Friend WithEvents BackgroundAutoUpdate As System.ComponentModel.BackgroundWorker
End Class
