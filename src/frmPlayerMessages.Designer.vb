<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlayerMessages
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlayerMessages))
        Me.gbPlayerQuickMessages = New System.Windows.Forms.GroupBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblPleayerQuickMessageLabel7 = New System.Windows.Forms.Label
        Me.lblPleayerQuickMessageLabel6 = New System.Windows.Forms.Label
        Me.lblPleayerQuickMessageLabel5 = New System.Windows.Forms.Label
        Me.lblPleayerQuickMessageLabel4 = New System.Windows.Forms.Label
        Me.lblPleayerQuickMessageLabel3 = New System.Windows.Forms.Label
        Me.lblPleayerQuickMessageLabel2 = New System.Windows.Forms.Label
        Me.lblPleayerQuickMessageLabel1 = New System.Windows.Forms.Label
        Me.lblPleayerQuickMessageLabel0 = New System.Windows.Forms.Label
        Me.txtPlayerQuickMessageButton7 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessageButton6 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessageButton5 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessageButton4 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessageButton3 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessageButton2 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessageButton1 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessageButton0 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessage0 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessage7 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessage6 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessage5 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessage4 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessage3 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessage2 = New System.Windows.Forms.TextBox
        Me.txtPlayerQuickMessage1 = New System.Windows.Forms.TextBox
        Me.gbPlayerQuickMessages.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbPlayerQuickMessages
        '
        Me.gbPlayerQuickMessages.Controls.Add(Me.cmdOK)
        Me.gbPlayerQuickMessages.Controls.Add(Me.cmdCancel)
        Me.gbPlayerQuickMessages.Controls.Add(Me.lblPleayerQuickMessageLabel7)
        Me.gbPlayerQuickMessages.Controls.Add(Me.lblPleayerQuickMessageLabel6)
        Me.gbPlayerQuickMessages.Controls.Add(Me.lblPleayerQuickMessageLabel5)
        Me.gbPlayerQuickMessages.Controls.Add(Me.lblPleayerQuickMessageLabel4)
        Me.gbPlayerQuickMessages.Controls.Add(Me.lblPleayerQuickMessageLabel3)
        Me.gbPlayerQuickMessages.Controls.Add(Me.lblPleayerQuickMessageLabel2)
        Me.gbPlayerQuickMessages.Controls.Add(Me.lblPleayerQuickMessageLabel1)
        Me.gbPlayerQuickMessages.Controls.Add(Me.lblPleayerQuickMessageLabel0)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessageButton7)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessageButton6)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessageButton5)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessageButton4)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessageButton3)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessageButton2)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessageButton1)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessageButton0)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessage0)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessage7)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessage6)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessage5)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessage4)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessage3)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessage2)
        Me.gbPlayerQuickMessages.Controls.Add(Me.txtPlayerQuickMessage1)
        Me.gbPlayerQuickMessages.Location = New System.Drawing.Point(12, 12)
        Me.gbPlayerQuickMessages.Name = "gbPlayerQuickMessages"
        Me.gbPlayerQuickMessages.Size = New System.Drawing.Size(657, 282)
        Me.gbPlayerQuickMessages.TabIndex = 0
        Me.gbPlayerQuickMessages.TabStop = False
        Me.gbPlayerQuickMessages.Text = "Player Quick Messages"
        '
        'cmdOK
        '
        Me.cmdOK.Image = My.Resources.Resources.ok
        Me.cmdOK.Location = New System.Drawing.Point(554, 236)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(40, 40)
        Me.cmdOK.TabIndex = 25
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Image = My.Resources.Resources.cancel
        Me.cmdCancel.Location = New System.Drawing.Point(600, 236)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(40, 40)
        Me.cmdCancel.TabIndex = 24
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblPleayerQuickMessageLabel7
        '
        Me.lblPleayerQuickMessageLabel7.AutoSize = True
        Me.lblPleayerQuickMessageLabel7.Location = New System.Drawing.Point(41, 204)
        Me.lblPleayerQuickMessageLabel7.Name = "lblPleayerQuickMessageLabel7"
        Me.lblPleayerQuickMessageLabel7.Size = New System.Drawing.Size(50, 13)
        Me.lblPleayerQuickMessageLabel7.TabIndex = 23
        Me.lblPleayerQuickMessageLabel7.Text = "Button 8:"
        '
        'lblPleayerQuickMessageLabel6
        '
        Me.lblPleayerQuickMessageLabel6.AutoSize = True
        Me.lblPleayerQuickMessageLabel6.Location = New System.Drawing.Point(41, 178)
        Me.lblPleayerQuickMessageLabel6.Name = "lblPleayerQuickMessageLabel6"
        Me.lblPleayerQuickMessageLabel6.Size = New System.Drawing.Size(50, 13)
        Me.lblPleayerQuickMessageLabel6.TabIndex = 22
        Me.lblPleayerQuickMessageLabel6.Text = "Button 7:"
        '
        'lblPleayerQuickMessageLabel5
        '
        Me.lblPleayerQuickMessageLabel5.AutoSize = True
        Me.lblPleayerQuickMessageLabel5.Location = New System.Drawing.Point(41, 152)
        Me.lblPleayerQuickMessageLabel5.Name = "lblPleayerQuickMessageLabel5"
        Me.lblPleayerQuickMessageLabel5.Size = New System.Drawing.Size(50, 13)
        Me.lblPleayerQuickMessageLabel5.TabIndex = 21
        Me.lblPleayerQuickMessageLabel5.Text = "Button 6:"
        '
        'lblPleayerQuickMessageLabel4
        '
        Me.lblPleayerQuickMessageLabel4.AutoSize = True
        Me.lblPleayerQuickMessageLabel4.Location = New System.Drawing.Point(41, 126)
        Me.lblPleayerQuickMessageLabel4.Name = "lblPleayerQuickMessageLabel4"
        Me.lblPleayerQuickMessageLabel4.Size = New System.Drawing.Size(50, 13)
        Me.lblPleayerQuickMessageLabel4.TabIndex = 20
        Me.lblPleayerQuickMessageLabel4.Text = "Button 5:"
        '
        'lblPleayerQuickMessageLabel3
        '
        Me.lblPleayerQuickMessageLabel3.AutoSize = True
        Me.lblPleayerQuickMessageLabel3.Location = New System.Drawing.Point(41, 100)
        Me.lblPleayerQuickMessageLabel3.Name = "lblPleayerQuickMessageLabel3"
        Me.lblPleayerQuickMessageLabel3.Size = New System.Drawing.Size(50, 13)
        Me.lblPleayerQuickMessageLabel3.TabIndex = 19
        Me.lblPleayerQuickMessageLabel3.Text = "Button 4:"
        '
        'lblPleayerQuickMessageLabel2
        '
        Me.lblPleayerQuickMessageLabel2.AutoSize = True
        Me.lblPleayerQuickMessageLabel2.Location = New System.Drawing.Point(41, 74)
        Me.lblPleayerQuickMessageLabel2.Name = "lblPleayerQuickMessageLabel2"
        Me.lblPleayerQuickMessageLabel2.Size = New System.Drawing.Size(50, 13)
        Me.lblPleayerQuickMessageLabel2.TabIndex = 18
        Me.lblPleayerQuickMessageLabel2.Text = "Button 3:"
        '
        'lblPleayerQuickMessageLabel1
        '
        Me.lblPleayerQuickMessageLabel1.AutoSize = True
        Me.lblPleayerQuickMessageLabel1.Location = New System.Drawing.Point(41, 48)
        Me.lblPleayerQuickMessageLabel1.Name = "lblPleayerQuickMessageLabel1"
        Me.lblPleayerQuickMessageLabel1.Size = New System.Drawing.Size(50, 13)
        Me.lblPleayerQuickMessageLabel1.TabIndex = 17
        Me.lblPleayerQuickMessageLabel1.Text = "Button 2:"
        '
        'lblPleayerQuickMessageLabel0
        '
        Me.lblPleayerQuickMessageLabel0.AutoSize = True
        Me.lblPleayerQuickMessageLabel0.Location = New System.Drawing.Point(41, 22)
        Me.lblPleayerQuickMessageLabel0.Name = "lblPleayerQuickMessageLabel0"
        Me.lblPleayerQuickMessageLabel0.Size = New System.Drawing.Size(50, 13)
        Me.lblPleayerQuickMessageLabel0.TabIndex = 16
        Me.lblPleayerQuickMessageLabel0.Text = "Button 1:"
        '
        'txtPlayerQuickMessageButton7
        '
        Me.txtPlayerQuickMessageButton7.Location = New System.Drawing.Point(97, 201)
        Me.txtPlayerQuickMessageButton7.MaxLength = 15
        Me.txtPlayerQuickMessageButton7.Name = "txtPlayerQuickMessageButton7"
        Me.txtPlayerQuickMessageButton7.Size = New System.Drawing.Size(100, 20)
        Me.txtPlayerQuickMessageButton7.TabIndex = 15
        '
        'txtPlayerQuickMessageButton6
        '
        Me.txtPlayerQuickMessageButton6.Location = New System.Drawing.Point(97, 175)
        Me.txtPlayerQuickMessageButton6.MaxLength = 15
        Me.txtPlayerQuickMessageButton6.Name = "txtPlayerQuickMessageButton6"
        Me.txtPlayerQuickMessageButton6.Size = New System.Drawing.Size(100, 20)
        Me.txtPlayerQuickMessageButton6.TabIndex = 14
        '
        'txtPlayerQuickMessageButton5
        '
        Me.txtPlayerQuickMessageButton5.Location = New System.Drawing.Point(97, 149)
        Me.txtPlayerQuickMessageButton5.MaxLength = 15
        Me.txtPlayerQuickMessageButton5.Name = "txtPlayerQuickMessageButton5"
        Me.txtPlayerQuickMessageButton5.Size = New System.Drawing.Size(100, 20)
        Me.txtPlayerQuickMessageButton5.TabIndex = 13
        '
        'txtPlayerQuickMessageButton4
        '
        Me.txtPlayerQuickMessageButton4.Location = New System.Drawing.Point(97, 123)
        Me.txtPlayerQuickMessageButton4.MaxLength = 15
        Me.txtPlayerQuickMessageButton4.Name = "txtPlayerQuickMessageButton4"
        Me.txtPlayerQuickMessageButton4.Size = New System.Drawing.Size(100, 20)
        Me.txtPlayerQuickMessageButton4.TabIndex = 12
        '
        'txtPlayerQuickMessageButton3
        '
        Me.txtPlayerQuickMessageButton3.Location = New System.Drawing.Point(97, 97)
        Me.txtPlayerQuickMessageButton3.MaxLength = 15
        Me.txtPlayerQuickMessageButton3.Name = "txtPlayerQuickMessageButton3"
        Me.txtPlayerQuickMessageButton3.Size = New System.Drawing.Size(100, 20)
        Me.txtPlayerQuickMessageButton3.TabIndex = 11
        '
        'txtPlayerQuickMessageButton2
        '
        Me.txtPlayerQuickMessageButton2.Location = New System.Drawing.Point(97, 71)
        Me.txtPlayerQuickMessageButton2.MaxLength = 15
        Me.txtPlayerQuickMessageButton2.Name = "txtPlayerQuickMessageButton2"
        Me.txtPlayerQuickMessageButton2.Size = New System.Drawing.Size(100, 20)
        Me.txtPlayerQuickMessageButton2.TabIndex = 10
        '
        'txtPlayerQuickMessageButton1
        '
        Me.txtPlayerQuickMessageButton1.Location = New System.Drawing.Point(97, 45)
        Me.txtPlayerQuickMessageButton1.MaxLength = 15
        Me.txtPlayerQuickMessageButton1.Name = "txtPlayerQuickMessageButton1"
        Me.txtPlayerQuickMessageButton1.Size = New System.Drawing.Size(100, 20)
        Me.txtPlayerQuickMessageButton1.TabIndex = 9
        '
        'txtPlayerQuickMessageButton0
        '
        Me.txtPlayerQuickMessageButton0.Location = New System.Drawing.Point(97, 19)
        Me.txtPlayerQuickMessageButton0.MaxLength = 15
        Me.txtPlayerQuickMessageButton0.Name = "txtPlayerQuickMessageButton0"
        Me.txtPlayerQuickMessageButton0.Size = New System.Drawing.Size(100, 20)
        Me.txtPlayerQuickMessageButton0.TabIndex = 8
        '
        'txtPlayerQuickMessage0
        '
        Me.txtPlayerQuickMessage0.Location = New System.Drawing.Point(203, 19)
        Me.txtPlayerQuickMessage0.MaxLength = 200
        Me.txtPlayerQuickMessage0.Name = "txtPlayerQuickMessage0"
        Me.txtPlayerQuickMessage0.Size = New System.Drawing.Size(437, 20)
        Me.txtPlayerQuickMessage0.TabIndex = 7
        '
        'txtPlayerQuickMessage7
        '
        Me.txtPlayerQuickMessage7.Location = New System.Drawing.Point(203, 201)
        Me.txtPlayerQuickMessage7.MaxLength = 200
        Me.txtPlayerQuickMessage7.Name = "txtPlayerQuickMessage7"
        Me.txtPlayerQuickMessage7.Size = New System.Drawing.Size(437, 20)
        Me.txtPlayerQuickMessage7.TabIndex = 6
        '
        'txtPlayerQuickMessage6
        '
        Me.txtPlayerQuickMessage6.Location = New System.Drawing.Point(203, 175)
        Me.txtPlayerQuickMessage6.MaxLength = 200
        Me.txtPlayerQuickMessage6.Name = "txtPlayerQuickMessage6"
        Me.txtPlayerQuickMessage6.Size = New System.Drawing.Size(437, 20)
        Me.txtPlayerQuickMessage6.TabIndex = 5
        '
        'txtPlayerQuickMessage5
        '
        Me.txtPlayerQuickMessage5.Location = New System.Drawing.Point(203, 149)
        Me.txtPlayerQuickMessage5.MaxLength = 200
        Me.txtPlayerQuickMessage5.Name = "txtPlayerQuickMessage5"
        Me.txtPlayerQuickMessage5.Size = New System.Drawing.Size(437, 20)
        Me.txtPlayerQuickMessage5.TabIndex = 4
        '
        'txtPlayerQuickMessage4
        '
        Me.txtPlayerQuickMessage4.Location = New System.Drawing.Point(203, 123)
        Me.txtPlayerQuickMessage4.MaxLength = 200
        Me.txtPlayerQuickMessage4.Name = "txtPlayerQuickMessage4"
        Me.txtPlayerQuickMessage4.Size = New System.Drawing.Size(437, 20)
        Me.txtPlayerQuickMessage4.TabIndex = 3
        '
        'txtPlayerQuickMessage3
        '
        Me.txtPlayerQuickMessage3.Location = New System.Drawing.Point(203, 97)
        Me.txtPlayerQuickMessage3.MaxLength = 200
        Me.txtPlayerQuickMessage3.Name = "txtPlayerQuickMessage3"
        Me.txtPlayerQuickMessage3.Size = New System.Drawing.Size(437, 20)
        Me.txtPlayerQuickMessage3.TabIndex = 2
        '
        'txtPlayerQuickMessage2
        '
        Me.txtPlayerQuickMessage2.Location = New System.Drawing.Point(203, 71)
        Me.txtPlayerQuickMessage2.MaxLength = 200
        Me.txtPlayerQuickMessage2.Name = "txtPlayerQuickMessage2"
        Me.txtPlayerQuickMessage2.Size = New System.Drawing.Size(437, 20)
        Me.txtPlayerQuickMessage2.TabIndex = 1
        '
        'txtPlayerQuickMessage1
        '
        Me.txtPlayerQuickMessage1.Location = New System.Drawing.Point(203, 45)
        Me.txtPlayerQuickMessage1.MaxLength = 200
        Me.txtPlayerQuickMessage1.Name = "txtPlayerQuickMessage1"
        Me.txtPlayerQuickMessage1.Size = New System.Drawing.Size(437, 20)
        Me.txtPlayerQuickMessage1.TabIndex = 0
        '
        'frmPlayerMessages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(684, 308)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbPlayerQuickMessages)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPlayerMessages"
        Me.ShowInTaskbar = False
        Me.Text = "Player Quick Messages"
        Me.gbPlayerQuickMessages.ResumeLayout(False)
        Me.gbPlayerQuickMessages.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbPlayerQuickMessages As System.Windows.Forms.GroupBox
    Friend WithEvents txtPlayerQuickMessage0 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessage7 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessage6 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessage5 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessage4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessage3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessage2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessage1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessageButton7 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessageButton6 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessageButton5 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessageButton4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessageButton3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessageButton2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessageButton1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayerQuickMessageButton0 As System.Windows.Forms.TextBox
    Friend WithEvents lblPleayerQuickMessageLabel7 As System.Windows.Forms.Label
    Friend WithEvents lblPleayerQuickMessageLabel6 As System.Windows.Forms.Label
    Friend WithEvents lblPleayerQuickMessageLabel5 As System.Windows.Forms.Label
    Friend WithEvents lblPleayerQuickMessageLabel4 As System.Windows.Forms.Label
    Friend WithEvents lblPleayerQuickMessageLabel3 As System.Windows.Forms.Label
    Friend WithEvents lblPleayerQuickMessageLabel2 As System.Windows.Forms.Label
    Friend WithEvents lblPleayerQuickMessageLabel1 As System.Windows.Forms.Label
    Friend WithEvents lblPleayerQuickMessageLabel0 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
