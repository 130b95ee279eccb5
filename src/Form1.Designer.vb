<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonPR = New System.Windows.Forms.Button()
        Me.ButtonPRExtra = New System.Windows.Forms.Button()
        Me.ButtonAR = New System.Windows.Forms.Button()
        Me.ButtonGR = New System.Windows.Forms.Button()
        Me.ButtonMR = New System.Windows.Forms.Button()
        Me.ButtonGRExtra = New System.Windows.Forms.Button()
        Me.ButtonARExtra = New System.Windows.Forms.Button()
        Me.ButtonStubs = New System.Windows.Forms.Button()
        Me.ButtonAPStubs = New System.Windows.Forms.Button()
        Me.ButtonPrenote = New System.Windows.Forms.Button()
        Me.ButtonAPFiles = New System.Windows.Forms.Button()
        Me.ButtonAPExtra = New System.Windows.Forms.Button()
        Me.ButtonPosPay = New System.Windows.Forms.Button()
        Me.ButtonSendAttachment = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(273, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetupToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.Image = My.Resources.Resources.gear
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.SetupToolStripMenuItem.Text = "&Setup"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources._exit
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Image = My.Resources.Resources.about
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem1.Text = "&About"
        '
        'ButtonPR
        '
        Me.ButtonPR.Location = New System.Drawing.Point(12, 54)
        Me.ButtonPR.Name = "ButtonPR"
        Me.ButtonPR.Size = New System.Drawing.Size(121, 23)
        Me.ButtonPR.TabIndex = 1
        Me.ButtonPR.Text = "Get PR Files"
        Me.ButtonPR.UseVisualStyleBackColor = True
        Me.ButtonPR.Visible = False
        '
        'ButtonPRExtra
        '
        Me.ButtonPRExtra.Location = New System.Drawing.Point(139, 54)
        Me.ButtonPRExtra.Name = "ButtonPRExtra"
        Me.ButtonPRExtra.Size = New System.Drawing.Size(121, 23)
        Me.ButtonPRExtra.TabIndex = 2
        Me.ButtonPRExtra.Text = "Get Extra PR Files"
        Me.ButtonPRExtra.UseVisualStyleBackColor = True
        Me.ButtonPRExtra.Visible = False
        '
        'ButtonAR
        '
        Me.ButtonAR.Location = New System.Drawing.Point(12, 112)
        Me.ButtonAR.Name = "ButtonAR"
        Me.ButtonAR.Size = New System.Drawing.Size(121, 23)
        Me.ButtonAR.TabIndex = 3
        Me.ButtonAR.Text = "Get AR Files"
        Me.ButtonAR.UseVisualStyleBackColor = True
        Me.ButtonAR.Visible = False
        '
        'ButtonGR
        '
        Me.ButtonGR.Location = New System.Drawing.Point(12, 83)
        Me.ButtonGR.Name = "ButtonGR"
        Me.ButtonGR.Size = New System.Drawing.Size(121, 23)
        Me.ButtonGR.TabIndex = 4
        Me.ButtonGR.Text = "Get GR Files"
        Me.ButtonGR.UseVisualStyleBackColor = True
        Me.ButtonGR.Visible = False
        '
        'ButtonMR
        '
        Me.ButtonMR.Location = New System.Drawing.Point(12, 141)
        Me.ButtonMR.Name = "ButtonMR"
        Me.ButtonMR.Size = New System.Drawing.Size(121, 23)
        Me.ButtonMR.TabIndex = 5
        Me.ButtonMR.Text = "Get MR Files"
        Me.ButtonMR.UseVisualStyleBackColor = True
        Me.ButtonMR.Visible = False
        '
        'ButtonGRExtra
        '
        Me.ButtonGRExtra.Location = New System.Drawing.Point(139, 83)
        Me.ButtonGRExtra.Name = "ButtonGRExtra"
        Me.ButtonGRExtra.Size = New System.Drawing.Size(121, 23)
        Me.ButtonGRExtra.TabIndex = 6
        Me.ButtonGRExtra.Text = "Get Extra GR Files"
        Me.ButtonGRExtra.UseVisualStyleBackColor = True
        Me.ButtonGRExtra.Visible = False
        '
        'ButtonARExtra
        '
        Me.ButtonARExtra.Location = New System.Drawing.Point(139, 112)
        Me.ButtonARExtra.Name = "ButtonARExtra"
        Me.ButtonARExtra.Size = New System.Drawing.Size(121, 23)
        Me.ButtonARExtra.TabIndex = 7
        Me.ButtonARExtra.Text = "Get Extra AR Files"
        Me.ButtonARExtra.UseVisualStyleBackColor = True
        Me.ButtonARExtra.Visible = False
        '
        'ButtonStubs
        '
        Me.ButtonStubs.Location = New System.Drawing.Point(12, 170)
        Me.ButtonStubs.Name = "ButtonStubs"
        Me.ButtonStubs.Size = New System.Drawing.Size(121, 23)
        Me.ButtonStubs.TabIndex = 8
        Me.ButtonStubs.Text = "Get PR Stubs"
        Me.ButtonStubs.UseVisualStyleBackColor = True
        Me.ButtonStubs.Visible = False
        '
        'ButtonAPStubs
        '
        Me.ButtonAPStubs.Location = New System.Drawing.Point(139, 170)
        Me.ButtonAPStubs.Name = "ButtonAPStubs"
        Me.ButtonAPStubs.Size = New System.Drawing.Size(121, 23)
        Me.ButtonAPStubs.TabIndex = 9
        Me.ButtonAPStubs.Text = "Get AP Stubs"
        Me.ButtonAPStubs.UseVisualStyleBackColor = True
        Me.ButtonAPStubs.Visible = False
        '
        'ButtonPrenote
        '
        Me.ButtonPrenote.Location = New System.Drawing.Point(139, 141)
        Me.ButtonPrenote.Name = "ButtonPrenote"
        Me.ButtonPrenote.Size = New System.Drawing.Size(121, 23)
        Me.ButtonPrenote.TabIndex = 10
        Me.ButtonPrenote.Text = "Get Prenote File"
        Me.ButtonPrenote.UseVisualStyleBackColor = True
        Me.ButtonPrenote.Visible = False
        '
        'ButtonAPFiles
        '
        Me.ButtonAPFiles.Location = New System.Drawing.Point(12, 199)
        Me.ButtonAPFiles.Name = "ButtonAPFiles"
        Me.ButtonAPFiles.Size = New System.Drawing.Size(121, 23)
        Me.ButtonAPFiles.TabIndex = 11
        Me.ButtonAPFiles.Text = "Get AP Files"
        Me.ButtonAPFiles.UseVisualStyleBackColor = True
        Me.ButtonAPFiles.Visible = False
        '
        'ButtonAPExtra
        '
        Me.ButtonAPExtra.Location = New System.Drawing.Point(139, 199)
        Me.ButtonAPExtra.Name = "ButtonAPExtra"
        Me.ButtonAPExtra.Size = New System.Drawing.Size(121, 23)
        Me.ButtonAPExtra.TabIndex = 12
        Me.ButtonAPExtra.Text = "Get Extra AP Files"
        Me.ButtonAPExtra.UseVisualStyleBackColor = True
        Me.ButtonAPExtra.Visible = False
        '
        'ButtonPosPay
        '
        Me.ButtonPosPay.Location = New System.Drawing.Point(12, 25)
        Me.ButtonPosPay.Name = "ButtonPosPay"
        Me.ButtonPosPay.Size = New System.Drawing.Size(121, 23)
        Me.ButtonPosPay.TabIndex = 13
        Me.ButtonPosPay.Text = "Get Positive Pay"
        Me.ButtonPosPay.UseVisualStyleBackColor = True
        Me.ButtonPosPay.Visible = False
        '
        'ButtonSendAttachment
        '
        Me.ButtonSendAttachment.Location = New System.Drawing.Point(139, 25)
        Me.ButtonSendAttachment.Name = "ButtonSendAttachment"
        Me.ButtonSendAttachment.Size = New System.Drawing.Size(121, 23)
        Me.ButtonSendAttachment.TabIndex = 14
        Me.ButtonSendAttachment.Text = "Send PR Attachment"
        Me.ButtonSendAttachment.UseVisualStyleBackColor = True
        Me.ButtonSendAttachment.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(273, 236)
        Me.Controls.Add(Me.ButtonSendAttachment)
        Me.Controls.Add(Me.ButtonPosPay)
        Me.Controls.Add(Me.ButtonAPExtra)
        Me.Controls.Add(Me.ButtonAPFiles)
        Me.Controls.Add(Me.ButtonPrenote)
        Me.Controls.Add(Me.ButtonAPStubs)
        Me.Controls.Add(Me.ButtonStubs)
        Me.Controls.Add(Me.ButtonARExtra)
        Me.Controls.Add(Me.ButtonGRExtra)
        Me.Controls.Add(Me.ButtonMR)
        Me.Controls.Add(Me.ButtonGR)
        Me.Controls.Add(Me.ButtonAR)
        Me.Controls.Add(Me.ButtonPRExtra)
        Me.Controls.Add(Me.ButtonPR)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "AldeRia Banking Interface"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonPR As System.Windows.Forms.Button
    Friend WithEvents ButtonPRExtra As System.Windows.Forms.Button
    Friend WithEvents ButtonAR As System.Windows.Forms.Button
    Friend WithEvents ButtonGR As System.Windows.Forms.Button
    Friend WithEvents ButtonMR As System.Windows.Forms.Button
    Friend WithEvents ButtonGRExtra As System.Windows.Forms.Button
    Friend WithEvents ButtonARExtra As System.Windows.Forms.Button
    Friend WithEvents ButtonStubs As System.Windows.Forms.Button
    Friend WithEvents ButtonAPStubs As System.Windows.Forms.Button
    Friend WithEvents ButtonPrenote As System.Windows.Forms.Button
    Friend WithEvents ButtonAPFiles As System.Windows.Forms.Button
    Friend WithEvents ButtonAPExtra As System.Windows.Forms.Button
    Friend WithEvents ButtonPosPay As System.Windows.Forms.Button
    Friend WithEvents ButtonSendAttachment As Button
End Class
