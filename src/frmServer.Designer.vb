<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmServer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmServer))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.gbServerMaintenance = New System.Windows.Forms.GroupBox
        Me.lblServerIP = New System.Windows.Forms.Label
        Me.lblServerPort = New System.Windows.Forms.Label
        Me.lblRconPassword = New System.Windows.Forms.Label
        Me.lblServerName = New System.Windows.Forms.Label
        Me.txtServerRconPassword = New System.Windows.Forms.TextBox
        Me.txtServerPort = New System.Windows.Forms.TextBox
        Me.txtServerIP = New System.Windows.Forms.TextBox
        Me.txtServerName = New System.Windows.Forms.TextBox
        Me.gbServerMaintenance.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Image = My.Resources.Resources.cancel
        Me.cmdCancel.Location = New System.Drawing.Point(275, 123)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(40, 40)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Image = My.Resources.Resources.ok
        Me.cmdOK.Location = New System.Drawing.Point(229, 123)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(40, 40)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'gbServerMaintenance
        '
        Me.gbServerMaintenance.Controls.Add(Me.lblServerIP)
        Me.gbServerMaintenance.Controls.Add(Me.lblServerPort)
        Me.gbServerMaintenance.Controls.Add(Me.lblRconPassword)
        Me.gbServerMaintenance.Controls.Add(Me.lblServerName)
        Me.gbServerMaintenance.Controls.Add(Me.txtServerRconPassword)
        Me.gbServerMaintenance.Controls.Add(Me.txtServerPort)
        Me.gbServerMaintenance.Controls.Add(Me.txtServerIP)
        Me.gbServerMaintenance.Controls.Add(Me.txtServerName)
        Me.gbServerMaintenance.Controls.Add(Me.cmdOK)
        Me.gbServerMaintenance.Controls.Add(Me.cmdCancel)
        Me.gbServerMaintenance.Location = New System.Drawing.Point(12, 12)
        Me.gbServerMaintenance.Name = "gbServerMaintenance"
        Me.gbServerMaintenance.Size = New System.Drawing.Size(321, 170)
        Me.gbServerMaintenance.TabIndex = 4
        Me.gbServerMaintenance.TabStop = False
        Me.gbServerMaintenance.Text = "Server Maintenance"
        '
        'lblServerIP
        '
        Me.lblServerIP.AutoSize = True
        Me.lblServerIP.Location = New System.Drawing.Point(64, 48)
        Me.lblServerIP.Name = "lblServerIP"
        Me.lblServerIP.Size = New System.Drawing.Size(54, 13)
        Me.lblServerIP.TabIndex = 10
        Me.lblServerIP.Text = "Server IP:"
        '
        'lblServerPort
        '
        Me.lblServerPort.AutoSize = True
        Me.lblServerPort.Location = New System.Drawing.Point(55, 78)
        Me.lblServerPort.Name = "lblServerPort"
        Me.lblServerPort.Size = New System.Drawing.Size(63, 13)
        Me.lblServerPort.TabIndex = 9
        Me.lblServerPort.Text = "Server Port:"
        '
        'lblRconPassword
        '
        Me.lblRconPassword.AutoSize = True
        Me.lblRconPassword.Location = New System.Drawing.Point(33, 100)
        Me.lblRconPassword.Name = "lblRconPassword"
        Me.lblRconPassword.Size = New System.Drawing.Size(85, 13)
        Me.lblRconPassword.TabIndex = 8
        Me.lblRconPassword.Text = "Rcon Password:"
        '
        'lblServerName
        '
        Me.lblServerName.AutoSize = True
        Me.lblServerName.Location = New System.Drawing.Point(46, 22)
        Me.lblServerName.Name = "lblServerName"
        Me.lblServerName.Size = New System.Drawing.Size(72, 13)
        Me.lblServerName.TabIndex = 7
        Me.lblServerName.Text = "Server Name:"
        '
        'txtServerRconPassword
        '
        Me.txtServerRconPassword.Location = New System.Drawing.Point(124, 97)
        Me.txtServerRconPassword.MaxLength = 25
        Me.txtServerRconPassword.Name = "txtServerRconPassword"
        Me.txtServerRconPassword.Size = New System.Drawing.Size(170, 20)
        Me.txtServerRconPassword.TabIndex = 6
        '
        'txtServerPort
        '
        Me.txtServerPort.Location = New System.Drawing.Point(124, 71)
        Me.txtServerPort.MaxLength = 5
        Me.txtServerPort.Name = "txtServerPort"
        Me.txtServerPort.Size = New System.Drawing.Size(170, 20)
        Me.txtServerPort.TabIndex = 5
        '
        'txtServerIP
        '
        Me.txtServerIP.Location = New System.Drawing.Point(124, 45)
        Me.txtServerIP.MaxLength = 15
        Me.txtServerIP.Name = "txtServerIP"
        Me.txtServerIP.Size = New System.Drawing.Size(170, 20)
        Me.txtServerIP.TabIndex = 4
        '
        'txtServerName
        '
        Me.txtServerName.Location = New System.Drawing.Point(124, 19)
        Me.txtServerName.Name = "txtServerName"
        Me.txtServerName.Size = New System.Drawing.Size(170, 20)
        Me.txtServerName.TabIndex = 3
        '
        'frmServer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(347, 196)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbServerMaintenance)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmServer"
        Me.ShowInTaskbar = False
        Me.Text = "Server"
        Me.gbServerMaintenance.ResumeLayout(False)
        Me.gbServerMaintenance.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents gbServerMaintenance As System.Windows.Forms.GroupBox
    Friend WithEvents txtServerRconPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtServerPort As System.Windows.Forms.TextBox
    Friend WithEvents txtServerIP As System.Windows.Forms.TextBox
    Friend WithEvents txtServerName As System.Windows.Forms.TextBox
    Friend WithEvents lblServerName As System.Windows.Forms.Label
    Friend WithEvents lblServerIP As System.Windows.Forms.Label
    Friend WithEvents lblServerPort As System.Windows.Forms.Label
    Friend WithEvents lblRconPassword As System.Windows.Forms.Label
End Class
