<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPbBanPlayer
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
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblPbBanPlayerMinutes = New System.Windows.Forms.Label()
        Me.lblPbBanPlayerDuration = New System.Windows.Forms.Label()
        Me.lblPbBanPlayerReason = New System.Windows.Forms.Label()
        Me.lblPbBanPlayerPlayerName = New System.Windows.Forms.Label()
        Me.txtDuration = New System.Windows.Forms.TextBox()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.txtPlayerName = New System.Windows.Forms.TextBox()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(120, 153)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 17
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblPbBanPlayerMinutes
        '
        Me.lblPbBanPlayerMinutes.AutoSize = True
        Me.lblPbBanPlayerMinutes.Location = New System.Drawing.Point(132, 117)
        Me.lblPbBanPlayerMinutes.Name = "lblPbBanPlayerMinutes"
        Me.lblPbBanPlayerMinutes.Size = New System.Drawing.Size(43, 13)
        Me.lblPbBanPlayerMinutes.TabIndex = 16
        Me.lblPbBanPlayerMinutes.Text = "minutes"
        '
        'lblPbBanPlayerDuration
        '
        Me.lblPbBanPlayerDuration.AutoSize = True
        Me.lblPbBanPlayerDuration.Location = New System.Drawing.Point(24, 117)
        Me.lblPbBanPlayerDuration.Name = "lblPbBanPlayerDuration"
        Me.lblPbBanPlayerDuration.Size = New System.Drawing.Size(47, 13)
        Me.lblPbBanPlayerDuration.TabIndex = 15
        Me.lblPbBanPlayerDuration.Text = "Duration"
        '
        'lblPbBanPlayerReason
        '
        Me.lblPbBanPlayerReason.AutoSize = True
        Me.lblPbBanPlayerReason.Location = New System.Drawing.Point(27, 75)
        Me.lblPbBanPlayerReason.Name = "lblPbBanPlayerReason"
        Me.lblPbBanPlayerReason.Size = New System.Drawing.Size(44, 13)
        Me.lblPbBanPlayerReason.TabIndex = 14
        Me.lblPbBanPlayerReason.Text = "Reason"
        '
        'lblPbBanPlayerPlayerName
        '
        Me.lblPbBanPlayerPlayerName.AutoSize = True
        Me.lblPbBanPlayerPlayerName.Location = New System.Drawing.Point(35, 30)
        Me.lblPbBanPlayerPlayerName.Name = "lblPbBanPlayerPlayerName"
        Me.lblPbBanPlayerPlayerName.Size = New System.Drawing.Size(36, 13)
        Me.lblPbBanPlayerPlayerName.TabIndex = 13
        Me.lblPbBanPlayerPlayerName.Text = "Player"
        '
        'txtDuration
        '
        Me.txtDuration.Location = New System.Drawing.Point(77, 114)
        Me.txtDuration.MaxLength = 6
        Me.txtDuration.Name = "txtDuration"
        Me.txtDuration.Size = New System.Drawing.Size(49, 20)
        Me.txtDuration.TabIndex = 12
        Me.txtDuration.Text = "30"
        Me.txtDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(77, 72)
        Me.txtReason.MaxLength = 150
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(293, 20)
        Me.txtReason.TabIndex = 11
        Me.txtReason.Text = "Violation of server rules."
        '
        'txtPlayerName
        '
        Me.txtPlayerName.Enabled = False
        Me.txtPlayerName.Location = New System.Drawing.Point(77, 27)
        Me.txtPlayerName.Name = "txtPlayerName"
        Me.txtPlayerName.Size = New System.Drawing.Size(293, 20)
        Me.txtPlayerName.TabIndex = 10
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(201, 153)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 9
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'frmPbBanPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(391, 191)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lblPbBanPlayerMinutes)
        Me.Controls.Add(Me.lblPbBanPlayerDuration)
        Me.Controls.Add(Me.lblPbBanPlayerReason)
        Me.Controls.Add(Me.lblPbBanPlayerPlayerName)
        Me.Controls.Add(Me.txtDuration)
        Me.Controls.Add(Me.txtReason)
        Me.Controls.Add(Me.txtPlayerName)
        Me.Controls.Add(Me.cmdOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmPbBanPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPbBanPlayer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblPbBanPlayerMinutes As System.Windows.Forms.Label
    Friend WithEvents lblPbBanPlayerDuration As System.Windows.Forms.Label
    Friend WithEvents lblPbBanPlayerReason As System.Windows.Forms.Label
    Friend WithEvents lblPbBanPlayerPlayerName As System.Windows.Forms.Label
    Friend WithEvents txtDuration As System.Windows.Forms.TextBox
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerName As System.Windows.Forms.TextBox
    Friend WithEvents cmdOk As System.Windows.Forms.Button
End Class
