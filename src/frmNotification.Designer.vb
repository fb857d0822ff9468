<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotification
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
        Me.lblNotifyMessage = New System.Windows.Forms.Label
        Me.myTimer = New System.Windows.Forms.Timer(Me.components)
        Me.closeNotifyButton = New System.Windows.Forms.PictureBox
        Me.NotifyMsgIcon = New System.Windows.Forms.PictureBox
        CType(Me.closeNotifyButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotifyMsgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblNotifyMessage
        '
        Me.lblNotifyMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblNotifyMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNotifyMessage.Location = New System.Drawing.Point(0, 0)
        Me.lblNotifyMessage.Name = "lblNotifyMessage"
        Me.lblNotifyMessage.Size = New System.Drawing.Size(250, 125)
        Me.lblNotifyMessage.TabIndex = 0
        Me.lblNotifyMessage.Text = "lblMessage"
        Me.lblNotifyMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'closeNotifyButton
        '
        Me.closeNotifyButton.BackColor = System.Drawing.Color.Transparent
        Me.closeNotifyButton.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Close_Notify
        Me.closeNotifyButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.closeNotifyButton.Location = New System.Drawing.Point(230, 5)
        Me.closeNotifyButton.Name = "closeNotifyButton"
        Me.closeNotifyButton.Size = New System.Drawing.Size(15, 15)
        Me.closeNotifyButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.closeNotifyButton.TabIndex = 24
        Me.closeNotifyButton.TabStop = False
        '
        'NotifyMsgIcon
        '
        Me.NotifyMsgIcon.BackColor = System.Drawing.Color.Transparent
        Me.NotifyMsgIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.NotifyMsgIcon.Image = Global.GalnoRo.My.Resources.Resources.iconError
        Me.NotifyMsgIcon.Location = New System.Drawing.Point(5, 5)
        Me.NotifyMsgIcon.Name = "NotifyMsgIcon"
        Me.NotifyMsgIcon.Size = New System.Drawing.Size(32, 32)
        Me.NotifyMsgIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.NotifyMsgIcon.TabIndex = 25
        Me.NotifyMsgIcon.TabStop = False
        '
        'frmNotification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 125)
        Me.Controls.Add(Me.NotifyMsgIcon)
        Me.Controls.Add(Me.closeNotifyButton)
        Me.Controls.Add(Me.lblNotifyMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNotification"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.TopMost = True
        CType(Me.closeNotifyButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotifyMsgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNotifyMessage As System.Windows.Forms.Label
    Friend WithEvents myTimer As System.Windows.Forms.Timer
    Friend WithEvents closeNotifyButton As System.Windows.Forms.PictureBox
    Friend WithEvents NotifyMsgIcon As System.Windows.Forms.PictureBox
End Class
