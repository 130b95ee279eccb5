<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setup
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
        Me.LabelSystem = New System.Windows.Forms.Label()
        Me.TextBoxSystem = New System.Windows.Forms.TextBox()
        Me.LabelUser = New System.Windows.Forms.Label()
        Me.TextBoxUser = New System.Windows.Forms.TextBox()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.LabelDataLib = New System.Windows.Forms.Label()
        Me.TextBoxDataLib = New System.Windows.Forms.TextBox()
        Me.LabelDataiASP = New System.Windows.Forms.Label()
        Me.TextBoxDataiASP = New System.Windows.Forms.TextBox()
        Me.LabelPrefix = New System.Windows.Forms.Label()
        Me.TextBoxPrefix = New System.Windows.Forms.TextBox()
        Me.CheckBoxPayroll = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEmail = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAR = New System.Windows.Forms.CheckBox()
        Me.CheckBoxGrain = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMR = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAP = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPRE = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPositivePay = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoBank = New System.Windows.Forms.CheckBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelSystem
        '
        Me.LabelSystem.AutoSize = True
        Me.LabelSystem.Location = New System.Drawing.Point(12, 15)
        Me.LabelSystem.Name = "LabelSystem"
        Me.LabelSystem.Size = New System.Drawing.Size(80, 17)
        Me.LabelSystem.TabIndex = 0
        Me.LabelSystem.Text = "System:"
        '
        'TextBoxSystem
        '
        Me.TextBoxSystem.Location = New System.Drawing.Point(100, 12)
        Me.TextBoxSystem.Name = "TextBoxSystem"
        Me.TextBoxSystem.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxSystem.TabIndex = 1
        '
        'LabelUser
        '
        Me.LabelUser.AutoSize = True
        Me.LabelUser.Location = New System.Drawing.Point(12, 41)
        Me.LabelUser.Name = "LabelUser"
        Me.LabelUser.Size = New System.Drawing.Size(80, 17)
        Me.LabelUser.TabIndex = 2
        Me.LabelUser.Text = "User:"
        '
        'TextBoxUser
        '
        Me.TextBoxUser.Location = New System.Drawing.Point(100, 38)
        Me.TextBoxUser.Name = "TextBoxUser"
        Me.TextBoxUser.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxUser.TabIndex = 3
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(12, 67)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(80, 17)
        Me.LabelPassword.TabIndex = 4
        Me.LabelPassword.Text = "Password:"
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.UseSystemPasswordChar = True
        Me.TextBoxPassword.Location = New System.Drawing.Point(100, 64)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxPassword.TabIndex = 5
        '
        'LabelDataLib
        '
        Me.LabelDataLib.AutoSize = True
        Me.LabelDataLib.Location = New System.Drawing.Point(12, 93)
        Me.LabelDataLib.Name = "LabelDataLib"
        Me.LabelDataLib.Size = New System.Drawing.Size(80, 17)
        Me.LabelDataLib.TabIndex = 6
        Me.LabelDataLib.Text = "Data Library:"
        '
        'TextBoxDataLib
        '
        Me.TextBoxDataLib.Location = New System.Drawing.Point(100, 90)
        Me.TextBoxDataLib.Name = "TextBoxDataLib"
        Me.TextBoxDataLib.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxDataLib.TabIndex = 7
        '
        'LabelDataiASP
        '
        Me.LabelDataiASP.AutoSize = True
        Me.LabelDataiASP.Location = New System.Drawing.Point(12, 119)
        Me.LabelDataiASP.Name = "LabelDataiASP"
        Me.LabelDataiASP.Size = New System.Drawing.Size(80, 17)
        Me.LabelDataiASP.TabIndex = 8
        Me.LabelDataiASP.Text = "Data iASP:"
        '
        'TextBoxDataiASP
        '
        Me.TextBoxDataiASP.Location = New System.Drawing.Point(100, 116)
        Me.TextBoxDataiASP.Name = "TextBoxDataiASP"
        Me.TextBoxDataiASP.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxDataiASP.TabIndex = 9
        '
        'LabelPrefix
        '
        Me.LabelPrefix.AutoSize = True
        Me.LabelPrefix.Location = New System.Drawing.Point(12, 145)
        Me.LabelPrefix.Name = "LabelPrefix"
        Me.LabelPrefix.Size = New System.Drawing.Size(80, 17)
        Me.LabelPrefix.TabIndex = 10
        Me.LabelPrefix.Text = "MR Prefix:"
        '
        'TextBoxPrefix
        '
        Me.TextBoxPrefix.Location = New System.Drawing.Point(100, 142)
        Me.TextBoxPrefix.Name = "TextBoxPrefix"
        Me.TextBoxPrefix.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxPrefix.TabIndex = 11
        '
        'CheckBoxPayroll
        '
        Me.CheckBoxPayroll.AutoSize = True
        Me.CheckBoxPayroll.Location = New System.Drawing.Point(12, 170)
        Me.CheckBoxPayroll.Name = "CheckBoxPayroll"
        Me.CheckBoxPayroll.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxPayroll.TabIndex = 12
        Me.CheckBoxPayroll.Text = "Payroll"
        '
        'CheckBoxEmail
        '
        Me.CheckBoxEmail.AutoSize = True
        Me.CheckBoxEmail.Location = New System.Drawing.Point(102, 170)
        Me.CheckBoxEmail.Name = "CheckBoxEmail"
        Me.CheckBoxEmail.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxEmail.TabIndex = 13
        Me.CheckBoxEmail.Text = "Email"
        '
        'CheckBoxAR
        '
        Me.CheckBoxAR.AutoSize = True
        Me.CheckBoxAR.Location = New System.Drawing.Point(192, 170)
        Me.CheckBoxAR.Name = "CheckBoxAR"
        Me.CheckBoxAR.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxAR.TabIndex = 14
        Me.CheckBoxAR.Text = "AR"
        '
        'CheckBoxGrain
        '
        Me.CheckBoxGrain.AutoSize = True
        Me.CheckBoxGrain.Location = New System.Drawing.Point(12, 193)
        Me.CheckBoxGrain.Name = "CheckBoxGrain"
        Me.CheckBoxGrain.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxGrain.TabIndex = 15
        Me.CheckBoxGrain.Text = "Grain"
        '
        'CheckBoxMR
        '
        Me.CheckBoxMR.AutoSize = True
        Me.CheckBoxMR.Location = New System.Drawing.Point(102, 193)
        Me.CheckBoxMR.Name = "CheckBoxMR"
        Me.CheckBoxMR.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxMR.TabIndex = 16
        Me.CheckBoxMR.Text = "MR"
        '
        'CheckBoxAP
        '
        Me.CheckBoxAP.AutoSize = True
        Me.CheckBoxAP.Location = New System.Drawing.Point(192, 193)
        Me.CheckBoxAP.Name = "CheckBoxAP"
        Me.CheckBoxAP.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxAP.TabIndex = 17
        Me.CheckBoxAP.Text = "AP"
        '
        'CheckBoxPRE
        '
        Me.CheckBoxPRE.AutoSize = True
        Me.CheckBoxPRE.Location = New System.Drawing.Point(12, 216)
        Me.CheckBoxPRE.Name = "CheckBoxPRE"
        Me.CheckBoxPRE.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxPRE.TabIndex = 18
        Me.CheckBoxPRE.Text = "Prenote"
        '
        'CheckBoxPositivePay
        '
        Me.CheckBoxPositivePay.AutoSize = True
        Me.CheckBoxPositivePay.Location = New System.Drawing.Point(102, 216)
        Me.CheckBoxPositivePay.Name = "CheckBoxPositivePay"
        Me.CheckBoxPositivePay.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxPositivePay.TabIndex = 19
        Me.CheckBoxPositivePay.Text = "Positive Pay"
        '
        'CheckBoxCoBank
        '
        Me.CheckBoxCoBank.AutoSize = True
        Me.CheckBoxCoBank.Location = New System.Drawing.Point(192, 216)
        Me.CheckBoxCoBank.Name = "CheckBoxCoBank"
        Me.CheckBoxCoBank.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxCoBank.TabIndex = 20
        Me.CheckBoxCoBank.Text = "CoBank"
        '
        'ButtonOK
        '
        Me.ButtonOK.UseVisualStyleBackColor = True
        Me.ButtonOK.Location = New System.Drawing.Point(104, 250)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOK.TabIndex = 21
        Me.ButtonOK.Text = "&OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.UseVisualStyleBackColor = True
        Me.ButtonCancel.Location = New System.Drawing.Point(185, 250)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 22
        Me.ButtonCancel.Text = "&Cancel"
        '
        'Setup
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(272, 285)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.CheckBoxCoBank)
        Me.Controls.Add(Me.CheckBoxPositivePay)
        Me.Controls.Add(Me.CheckBoxPRE)
        Me.Controls.Add(Me.CheckBoxAP)
        Me.Controls.Add(Me.CheckBoxMR)
        Me.Controls.Add(Me.CheckBoxGrain)
        Me.Controls.Add(Me.CheckBoxAR)
        Me.Controls.Add(Me.CheckBoxEmail)
        Me.Controls.Add(Me.CheckBoxPayroll)
        Me.Controls.Add(Me.TextBoxPrefix)
        Me.Controls.Add(Me.LabelPrefix)
        Me.Controls.Add(Me.TextBoxDataiASP)
        Me.Controls.Add(Me.LabelDataiASP)
        Me.Controls.Add(Me.TextBoxDataLib)
        Me.Controls.Add(Me.LabelDataLib)
        Me.Controls.Add(Me.TextBoxPassword)
        Me.Controls.Add(Me.LabelPassword)
        Me.Controls.Add(Me.TextBoxUser)
        Me.Controls.Add(Me.LabelUser)
        Me.Controls.Add(Me.TextBoxSystem)
        Me.Controls.Add(Me.LabelSystem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Setup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelSystem As System.Windows.Forms.Label
    Friend WithEvents TextBoxSystem As System.Windows.Forms.TextBox
    Friend WithEvents LabelUser As System.Windows.Forms.Label
    Friend WithEvents TextBoxUser As System.Windows.Forms.TextBox
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents LabelDataLib As System.Windows.Forms.Label
    Friend WithEvents TextBoxDataLib As System.Windows.Forms.TextBox
    Friend WithEvents LabelDataiASP As System.Windows.Forms.Label
    Friend WithEvents TextBoxDataiASP As System.Windows.Forms.TextBox
    Friend WithEvents LabelPrefix As System.Windows.Forms.Label
    Friend WithEvents TextBoxPrefix As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPayroll As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxEmail As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAR As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxGrain As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMR As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAP As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPRE As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPositivePay As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoBank As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button

End Class
