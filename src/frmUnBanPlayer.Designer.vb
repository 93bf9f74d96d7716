<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnBanPlayer
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUnBanPlayer))
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.gbUnBanPlayer = New System.Windows.Forms.GroupBox()
        Me.txtUnBanResult = New System.Windows.Forms.TextBox()
        Me.txtUnBanPlayerName = New System.Windows.Forms.TextBox()
        Me.lblUnBanResult = New System.Windows.Forms.Label()
        Me.lblUnBanPlayerName = New System.Windows.Forms.Label()
        Me.gbUnBanPlayer.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Image = My.Resources.Resources.ok
        Me.cmdOK.Location = New System.Drawing.Point(285, 104)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(40, 40)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Image = My.Resources.Resources.cancel
        Me.cmdCancel.Location = New System.Drawing.Point(331, 104)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(40, 40)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Image = My.Resources.Resources.close
        Me.cmdClose.Location = New System.Drawing.Point(377, 104)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(40, 40)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'gbUnBanPlayer
        '
        Me.gbUnBanPlayer.Controls.Add(Me.txtUnBanResult)
        Me.gbUnBanPlayer.Controls.Add(Me.txtUnBanPlayerName)
        Me.gbUnBanPlayer.Controls.Add(Me.lblUnBanResult)
        Me.gbUnBanPlayer.Controls.Add(Me.lblUnBanPlayerName)
        Me.gbUnBanPlayer.Controls.Add(Me.cmdCancel)
        Me.gbUnBanPlayer.Controls.Add(Me.cmdClose)
        Me.gbUnBanPlayer.Controls.Add(Me.cmdOK)
        Me.gbUnBanPlayer.Location = New System.Drawing.Point(12, 12)
        Me.gbUnBanPlayer.Name = "gbUnBanPlayer"
        Me.gbUnBanPlayer.Size = New System.Drawing.Size(423, 150)
        Me.gbUnBanPlayer.TabIndex = 3
        Me.gbUnBanPlayer.TabStop = False
        Me.gbUnBanPlayer.Text = "UnBan Player"
        '
        'txtUnBanResult
        '
        Me.txtUnBanResult.Location = New System.Drawing.Point(116, 59)
        Me.txtUnBanResult.Name = "txtUnBanResult"
        Me.txtUnBanResult.ReadOnly = True
        Me.txtUnBanResult.Size = New System.Drawing.Size(255, 20)
        Me.txtUnBanResult.TabIndex = 1
        Me.txtUnBanResult.WordWrap = False
        '
        'txtUnBanPlayerName
        '
        Me.txtUnBanPlayerName.Location = New System.Drawing.Point(116, 33)
        Me.txtUnBanPlayerName.Name = "txtUnBanPlayerName"
        Me.txtUnBanPlayerName.Size = New System.Drawing.Size(255, 20)
        Me.txtUnBanPlayerName.TabIndex = 0
        Me.txtUnBanPlayerName.WordWrap = False
        '
        'lblUnBanResult
        '
        Me.lblUnBanResult.AutoSize = True
        Me.lblUnBanResult.Location = New System.Drawing.Point(70, 62)
        Me.lblUnBanResult.Name = "lblUnBanResult"
        Me.lblUnBanResult.Size = New System.Drawing.Size(40, 13)
        Me.lblUnBanResult.TabIndex = 4
        Me.lblUnBanResult.Text = "Result:"
        '
        'lblUnBanPlayerName
        '
        Me.lblUnBanPlayerName.AutoSize = True
        Me.lblUnBanPlayerName.Location = New System.Drawing.Point(40, 36)
        Me.lblUnBanPlayerName.Name = "lblUnBanPlayerName"
        Me.lblUnBanPlayerName.Size = New System.Drawing.Size(70, 13)
        Me.lblUnBanPlayerName.TabIndex = 3
        Me.lblUnBanPlayerName.Text = "Player Name:"
        '
        'frmUnBanPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(447, 175)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbUnBanPlayer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUnBanPlayer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UnBan Player"
        Me.gbUnBanPlayer.ResumeLayout(False)
        Me.gbUnBanPlayer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents gbUnBanPlayer As System.Windows.Forms.GroupBox
    Friend WithEvents txtUnBanResult As System.Windows.Forms.TextBox
    Friend WithEvents txtUnBanPlayerName As System.Windows.Forms.TextBox
    Friend WithEvents lblUnBanResult As System.Windows.Forms.Label
    Friend WithEvents lblUnBanPlayerName As System.Windows.Forms.Label
#End Region
End Class
