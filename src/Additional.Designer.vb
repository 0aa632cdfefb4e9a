<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Additional
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Additional))
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.InstallAutoexec = New System.Windows.Forms.RadioButton
        Me.btnCancel = New System.Windows.Forms.Button
        Me.InstallToD = New System.Windows.Forms.CheckBox
        Me.WinXP = New System.Windows.Forms.GroupBox
        Me.rbnNightjar = New System.Windows.Forms.RadioButton
        Me.rbnIronwolf = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.installSystem = New System.Windows.Forms.RadioButton
        Me.WindowsVista = New System.Windows.Forms.GroupBox
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.picbox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.grpUS = New System.Windows.Forms.RadioButton
        Me.grpRS = New System.Windows.Forms.RadioButton
        Me.WinXP.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.WindowsVista.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        CType(Me.picbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(361, 9)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 2
        Me.btnPrevious.Text = "Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(442, 9)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'InstallAutoexec
        '
        Me.InstallAutoexec.AutoSize = True
        Me.InstallAutoexec.Location = New System.Drawing.Point(6, 19)
        Me.InstallAutoexec.Name = "InstallAutoexec"
        Me.InstallAutoexec.Size = New System.Drawing.Size(118, 17)
        Me.InstallAutoexec.TabIndex = 0
        Me.InstallAutoexec.TabStop = True
        Me.InstallAutoexec.Text = "Install Autoexec.cfg"
        Me.InstallAutoexec.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(530, 9)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'InstallToD
        '
        Me.InstallToD.AutoSize = True
        Me.InstallToD.Location = New System.Drawing.Point(6, 19)
        Me.InstallToD.Name = "InstallToD"
        Me.InstallToD.Size = New System.Drawing.Size(144, 17)
        Me.InstallToD.TabIndex = 0
        Me.InstallToD.Text = "Install SkyTinker's TOD"
        Me.InstallToD.UseVisualStyleBackColor = True
        '
        'WinXP
        '
        Me.WinXP.Controls.Add(Me.rbnNightjar)
        Me.WinXP.Controls.Add(Me.rbnIronwolf)
        Me.WinXP.Controls.Add(Me.InstallToD)
        Me.WinXP.Location = New System.Drawing.Point(184, 244)
        Me.WinXP.Name = "WinXP"
        Me.WinXP.Size = New System.Drawing.Size(165, 87)
        Me.WinXP.TabIndex = 25
        Me.WinXP.TabStop = False
        Me.WinXP.Text = "Extras:"
        '
        'rbnNightjar
        '
        Me.rbnNightjar.AutoSize = True
        Me.rbnNightjar.Location = New System.Drawing.Point(6, 42)
        Me.rbnNightjar.Name = "rbnNightjar"
        Me.rbnNightjar.Size = New System.Drawing.Size(152, 17)
        Me.rbnNightjar.TabIndex = 4
        Me.rbnNightjar.TabStop = True
        Me.rbnNightjar.Text = "Install Nightjar's AI Tweak"
        Me.rbnNightjar.UseVisualStyleBackColor = True
        '
        'rbnIronwolf
        '
        Me.rbnIronwolf.AutoSize = True
        Me.rbnIronwolf.Location = New System.Drawing.Point(6, 65)
        Me.rbnIronwolf.Name = "rbnIronwolf"
        Me.rbnIronwolf.Size = New System.Drawing.Size(156, 17)
        Me.rbnIronwolf.TabIndex = 3
        Me.rbnIronwolf.TabStop = True
        Me.rbnIronwolf.Text = "Install Ironwolf's AI Tweak"
        Me.rbnIronwolf.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(-4, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(618, 66)
        Me.Panel1.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 25)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Additional features"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Please select any of these additional features"
        '
        'installSystem
        '
        Me.installSystem.AutoSize = True
        Me.installSystem.Location = New System.Drawing.Point(6, 42)
        Me.installSystem.Name = "installSystem"
        Me.installSystem.Size = New System.Drawing.Size(107, 17)
        Me.installSystem.TabIndex = 1
        Me.installSystem.TabStop = True
        Me.installSystem.Text = "Install System.cfg"
        Me.installSystem.UseVisualStyleBackColor = True
        '
        'WindowsVista
        '
        Me.WindowsVista.Controls.Add(Me.installSystem)
        Me.WindowsVista.Controls.Add(Me.InstallAutoexec)
        Me.WindowsVista.Location = New System.Drawing.Point(184, 101)
        Me.WindowsVista.Name = "WindowsVista"
        Me.WindowsVista.Size = New System.Drawing.Size(165, 65)
        Me.WindowsVista.TabIndex = 26
        Me.WindowsVista.TabStop = False
        Me.WindowsVista.Text = "Install Autoexec or System"
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.SystemColors.Control
        Me.pnlButtons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlButtons.Controls.Add(Me.Label4)
        Me.pnlButtons.Controls.Add(Me.btnPrevious)
        Me.pnlButtons.Controls.Add(Me.btnNext)
        Me.pnlButtons.Controls.Add(Me.btnCancel)
        Me.pnlButtons.Location = New System.Drawing.Point(-8, 337)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(622, 67)
        Me.pnlButtons.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(19, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Version 2.21"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(181, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(311, 26)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "The setup will install the configuration files in a moment, however" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you must first select one of these addit" & _
            "ional features."
        '
        'picbox1
        '
        Me.picbox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picbox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picbox1.Image = Global.Triple.My.Resources.Resources.inst_03
        Me.picbox1.Location = New System.Drawing.Point(0, 59)
        Me.picbox1.Name = "picbox1"
        Me.picbox1.Size = New System.Drawing.Size(177, 279)
        Me.picbox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox1.TabIndex = 21
        Me.picbox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblInfo)
        Me.GroupBox2.Location = New System.Drawing.Point(355, 101)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(245, 230)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Additional Information"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(6, 18)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(165, 26)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Hover over a button to view more" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "information"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.grpUS)
        Me.GroupBox1.Controls.Add(Me.grpRS)
        Me.GroupBox1.Location = New System.Drawing.Point(184, 173)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(165, 65)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Install Autoexec or System"
        '
        'grpUS
        '
        Me.grpUS.AutoSize = True
        Me.grpUS.Location = New System.Drawing.Point(6, 42)
        Me.grpUS.Name = "grpUS"
        Me.grpUS.Size = New System.Drawing.Size(155, 17)
        Me.grpUS.TabIndex = 1
        Me.grpUS.TabStop = True
        Me.grpUS.Text = "Install Ultra Sharp Shadows"
        Me.grpUS.UseVisualStyleBackColor = True
        '
        'grpRS
        '
        Me.grpRS.AutoSize = True
        Me.grpRS.Location = New System.Drawing.Point(6, 19)
        Me.grpRS.Name = "grpRS"
        Me.grpRS.Size = New System.Drawing.Size(142, 17)
        Me.grpRS.TabIndex = 0
        Me.grpRS.TabStop = True
        Me.grpRS.Text = "Install Realistic Shadows"
        Me.grpRS.UseVisualStyleBackColor = True
        '
        'Additional
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 394)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.WinXP)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.WindowsVista)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.picbox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Additional"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Triple C Installer"
        Me.WinXP.ResumeLayout(False)
        Me.WinXP.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.WindowsVista.ResumeLayout(False)
        Me.WindowsVista.PerformLayout()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlButtons.PerformLayout()
        CType(Me.picbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents InstallAutoexec As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents InstallToD As System.Windows.Forms.CheckBox
    Friend WithEvents WinXP As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents installSystem As System.Windows.Forms.RadioButton
    Friend WithEvents WindowsVista As System.Windows.Forms.GroupBox
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picbox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpUS As System.Windows.Forms.RadioButton
    Friend WithEvents grpRS As System.Windows.Forms.RadioButton
    Friend WithEvents rbnNightjar As System.Windows.Forms.RadioButton
    Friend WithEvents rbnIronwolf As System.Windows.Forms.RadioButton
End Class
