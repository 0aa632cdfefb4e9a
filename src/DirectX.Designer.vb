<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DirectX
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DirectX))
        Me.WinXP = New System.Windows.Forms.GroupBox
        Me.xpdx9 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.vdx10 = New System.Windows.Forms.RadioButton
        Me.WindowsVista = New System.Windows.Forms.GroupBox
        Me.vdx9 = New System.Windows.Forms.RadioButton
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.picbox1 = New System.Windows.Forms.PictureBox
        Me.WinXP.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.WindowsVista.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        CType(Me.picbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WinXP
        '
        Me.WinXP.Controls.Add(Me.xpdx9)
        Me.WinXP.Location = New System.Drawing.Point(207, 151)
        Me.WinXP.Name = "WinXP"
        Me.WinXP.Size = New System.Drawing.Size(176, 47)
        Me.WinXP.TabIndex = 18
        Me.WinXP.TabStop = False
        Me.WinXP.Text = "Windows XP"
        '
        'xpdx9
        '
        Me.xpdx9.AutoSize = True
        Me.xpdx9.Location = New System.Drawing.Point(6, 19)
        Me.xpdx9.Name = "xpdx9"
        Me.xpdx9.Size = New System.Drawing.Size(85, 17)
        Me.xpdx9.TabIndex = 0
        Me.xpdx9.TabStop = True
        Me.xpdx9.Text = "DirectX 9.0C"
        Me.xpdx9.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(-4, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(563, 66)
        Me.Panel1.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 25)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "OS and DirectX"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(274, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Please select your operating system and DirectX version."
        '
        'vdx10
        '
        Me.vdx10.AutoSize = True
        Me.vdx10.Location = New System.Drawing.Point(6, 42)
        Me.vdx10.Name = "vdx10"
        Me.vdx10.Size = New System.Drawing.Size(84, 17)
        Me.vdx10.TabIndex = 1
        Me.vdx10.TabStop = True
        Me.vdx10.Text = "DirectX 10.0"
        Me.vdx10.UseVisualStyleBackColor = True
        '
        'WindowsVista
        '
        Me.WindowsVista.Controls.Add(Me.vdx10)
        Me.WindowsVista.Controls.Add(Me.vdx9)
        Me.WindowsVista.Location = New System.Drawing.Point(207, 219)
        Me.WindowsVista.Name = "WindowsVista"
        Me.WindowsVista.Size = New System.Drawing.Size(176, 65)
        Me.WindowsVista.TabIndex = 19
        Me.WindowsVista.TabStop = False
        Me.WindowsVista.Text = "Windows Vista"
        '
        'vdx9
        '
        Me.vdx9.AutoSize = True
        Me.vdx9.Location = New System.Drawing.Point(6, 19)
        Me.vdx9.Name = "vdx9"
        Me.vdx9.Size = New System.Drawing.Size(85, 17)
        Me.vdx9.TabIndex = 0
        Me.vdx9.TabStop = True
        Me.vdx9.Text = "DirectX 9.0C"
        Me.vdx9.UseVisualStyleBackColor = True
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
        Me.pnlButtons.Size = New System.Drawing.Size(580, 66)
        Me.pnlButtons.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(19, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Version 2.21"
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(292, 9)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 2
        Me.btnPrevious.Text = "Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(373, 9)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(467, 9)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(204, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(325, 39)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "The setup will install the configuration files that are compatible with " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your operating system " & _
            "and your graphics card's supported Direct3D " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "renderer version."
        '
        'picbox1
        '
        Me.picbox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picbox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picbox1.Image = My.Resources.Resources.inst_01
        Me.picbox1.Location = New System.Drawing.Point(0, 59)
        Me.picbox1.Name = "picbox1"
        Me.picbox1.Size = New System.Drawing.Size(175, 279)
        Me.picbox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox1.TabIndex = 14
        Me.picbox1.TabStop = False
        '
        'DirectX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 394)
        Me.Controls.Add(Me.WinXP)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.WindowsVista)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.picbox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DirectX"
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
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WinXP As System.Windows.Forms.GroupBox
    Friend WithEvents xpdx9 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents vdx10 As System.Windows.Forms.RadioButton
    Friend WithEvents WindowsVista As System.Windows.Forms.GroupBox
    Friend WithEvents vdx9 As System.Windows.Forms.RadioButton
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picbox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
