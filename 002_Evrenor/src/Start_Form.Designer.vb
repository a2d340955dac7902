<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Start_Form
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Start_Form))
        Me.TextBox_License = New System.Windows.Forms.TextBox()
        Me.Button_Agree = New System.Windows.Forms.Button()
        Me.Button_Refuse = New System.Windows.Forms.Button()
        Me.block10 = New System.Windows.Forms.Button()
        Me.block9 = New System.Windows.Forms.Button()
        Me.block8 = New System.Windows.Forms.Button()
        Me.block7 = New System.Windows.Forms.Button()
        Me.block6 = New System.Windows.Forms.Button()
        Me.block5 = New System.Windows.Forms.Button()
        Me.block4 = New System.Windows.Forms.Button()
        Me.block3 = New System.Windows.Forms.Button()
        Me.block2 = New System.Windows.Forms.Button()
        Me.block1 = New System.Windows.Forms.Button()
        Me.Timer_Progress = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_KillStarter = New System.Windows.Forms.Timer(Me.components)
        Me.Button_EN_FR = New System.Windows.Forms.Button()
        Me.TextBox_LicenseTexts = New System.Windows.Forms.TextBox()
        Me.Process_RegisterDLL = New System.Diagnostics.Process()
        Me.Panel_InstallerInfo = New System.Windows.Forms.Panel()
        Me.Button_Quit = New System.Windows.Forms.Button()
        Me.Button_Install = New System.Windows.Forms.Button()
        Me.Label_Install = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Process_VCPlusPlus = New System.Diagnostics.Process()
        Me.Panel_InstallerInfo.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox_License
        '
        Me.TextBox_License.BackColor = System.Drawing.Color.White
        Me.TextBox_License.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_License.Location = New System.Drawing.Point(12, 2)
        Me.TextBox_License.Multiline = True
        Me.TextBox_License.Name = "TextBox_License"
        Me.TextBox_License.ReadOnly = True
        Me.TextBox_License.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_License.Size = New System.Drawing.Size(580, 500)
        Me.TextBox_License.TabIndex = 205
        Me.TextBox_License.TabStop = False
        Me.TextBox_License.Text = resources.GetString("TextBox_License.Text")
        '
        'Button_Agree
        '
        Me.Button_Agree.AutoSize = True
        Me.Button_Agree.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Agree.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Agree.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Agree.Location = New System.Drawing.Point(12, 524)
        Me.Button_Agree.Name = "Button_Agree"
        Me.Button_Agree.Size = New System.Drawing.Size(69, 30)
        Me.Button_Agree.TabIndex = 207
        Me.Button_Agree.Text = "I agree"
        Me.Button_Agree.UseVisualStyleBackColor = True
        '
        'Button_Refuse
        '
        Me.Button_Refuse.AutoSize = True
        Me.Button_Refuse.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Refuse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Refuse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Refuse.Location = New System.Drawing.Point(175, 524)
        Me.Button_Refuse.Name = "Button_Refuse"
        Me.Button_Refuse.Size = New System.Drawing.Size(118, 30)
        Me.Button_Refuse.TabIndex = 208
        Me.Button_Refuse.Text = "I do not agree"
        Me.Button_Refuse.UseVisualStyleBackColor = True
        '
        'block10
        '
        Me.block10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block10.FlatAppearance.BorderSize = 0
        Me.block10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block10.Location = New System.Drawing.Point(390, 502)
        Me.block10.Name = "block10"
        Me.block10.Size = New System.Drawing.Size(20, 20)
        Me.block10.TabIndex = 218
        Me.block10.UseVisualStyleBackColor = False
        Me.block10.Visible = False
        '
        'block9
        '
        Me.block9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block9.FlatAppearance.BorderSize = 0
        Me.block9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block9.Location = New System.Drawing.Point(364, 502)
        Me.block9.Name = "block9"
        Me.block9.Size = New System.Drawing.Size(20, 20)
        Me.block9.TabIndex = 217
        Me.block9.UseVisualStyleBackColor = False
        Me.block9.Visible = False
        '
        'block8
        '
        Me.block8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block8.FlatAppearance.BorderSize = 0
        Me.block8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block8.Location = New System.Drawing.Point(338, 502)
        Me.block8.Name = "block8"
        Me.block8.Size = New System.Drawing.Size(20, 20)
        Me.block8.TabIndex = 216
        Me.block8.UseVisualStyleBackColor = False
        Me.block8.Visible = False
        '
        'block7
        '
        Me.block7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block7.FlatAppearance.BorderSize = 0
        Me.block7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block7.Location = New System.Drawing.Point(312, 502)
        Me.block7.Name = "block7"
        Me.block7.Size = New System.Drawing.Size(20, 20)
        Me.block7.TabIndex = 215
        Me.block7.UseVisualStyleBackColor = False
        Me.block7.Visible = False
        '
        'block6
        '
        Me.block6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block6.FlatAppearance.BorderSize = 0
        Me.block6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block6.Location = New System.Drawing.Point(286, 502)
        Me.block6.Name = "block6"
        Me.block6.Size = New System.Drawing.Size(20, 20)
        Me.block6.TabIndex = 214
        Me.block6.UseVisualStyleBackColor = False
        Me.block6.Visible = False
        '
        'block5
        '
        Me.block5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block5.FlatAppearance.BorderSize = 0
        Me.block5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block5.Location = New System.Drawing.Point(260, 502)
        Me.block5.Name = "block5"
        Me.block5.Size = New System.Drawing.Size(20, 20)
        Me.block5.TabIndex = 213
        Me.block5.UseVisualStyleBackColor = False
        Me.block5.Visible = False
        '
        'block4
        '
        Me.block4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block4.FlatAppearance.BorderSize = 0
        Me.block4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block4.Location = New System.Drawing.Point(234, 502)
        Me.block4.Name = "block4"
        Me.block4.Size = New System.Drawing.Size(20, 20)
        Me.block4.TabIndex = 212
        Me.block4.UseVisualStyleBackColor = False
        Me.block4.Visible = False
        '
        'block3
        '
        Me.block3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block3.FlatAppearance.BorderSize = 0
        Me.block3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block3.Location = New System.Drawing.Point(208, 502)
        Me.block3.Name = "block3"
        Me.block3.Size = New System.Drawing.Size(20, 20)
        Me.block3.TabIndex = 211
        Me.block3.UseVisualStyleBackColor = False
        Me.block3.Visible = False
        '
        'block2
        '
        Me.block2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block2.FlatAppearance.BorderSize = 0
        Me.block2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block2.Location = New System.Drawing.Point(182, 502)
        Me.block2.Name = "block2"
        Me.block2.Size = New System.Drawing.Size(20, 20)
        Me.block2.TabIndex = 210
        Me.block2.UseVisualStyleBackColor = False
        Me.block2.Visible = False
        '
        'block1
        '
        Me.block1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block1.FlatAppearance.BorderSize = 0
        Me.block1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block1.Location = New System.Drawing.Point(156, 502)
        Me.block1.Name = "block1"
        Me.block1.Size = New System.Drawing.Size(20, 20)
        Me.block1.TabIndex = 209
        Me.block1.UseVisualStyleBackColor = False
        Me.block1.Visible = False
        '
        'Timer_Progress
        '
        '
        'Timer_KillStarter
        '
        '
        'Button_EN_FR
        '
        Me.Button_EN_FR.AutoSize = True
        Me.Button_EN_FR.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_EN_FR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_EN_FR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_EN_FR.Location = New System.Drawing.Point(368, 524)
        Me.Button_EN_FR.Name = "Button_EN_FR"
        Me.Button_EN_FR.Size = New System.Drawing.Size(204, 30)
        Me.Button_EN_FR.TabIndex = 219
        Me.Button_EN_FR.Text = "Voir document en français"
        Me.Button_EN_FR.UseVisualStyleBackColor = True
        '
        'TextBox_LicenseTexts
        '
        Me.TextBox_LicenseTexts.Location = New System.Drawing.Point(247, 276)
        Me.TextBox_LicenseTexts.Multiline = True
        Me.TextBox_LicenseTexts.Name = "TextBox_LicenseTexts"
        Me.TextBox_LicenseTexts.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_LicenseTexts.TabIndex = 220
        Me.TextBox_LicenseTexts.Text = resources.GetString("TextBox_LicenseTexts.Text")
        Me.TextBox_LicenseTexts.Visible = False
        '
        'Process_RegisterDLL
        '
        Me.Process_RegisterDLL.StartInfo.Domain = ""
        Me.Process_RegisterDLL.StartInfo.FileName = "regsvr32.exe"
        Me.Process_RegisterDLL.StartInfo.LoadUserProfile = False
        Me.Process_RegisterDLL.StartInfo.Password = Nothing
        Me.Process_RegisterDLL.StartInfo.StandardErrorEncoding = Nothing
        Me.Process_RegisterDLL.StartInfo.StandardOutputEncoding = Nothing
        Me.Process_RegisterDLL.StartInfo.UserName = ""
        Me.Process_RegisterDLL.SynchronizingObject = Me
        '
        'Panel_InstallerInfo
        '
        Me.Panel_InstallerInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_InstallerInfo.Controls.Add(Me.Button_Quit)
        Me.Panel_InstallerInfo.Controls.Add(Me.Button_Install)
        Me.Panel_InstallerInfo.Controls.Add(Me.Label_Install)
        Me.Panel_InstallerInfo.Controls.Add(Me.PictureBox2)
        Me.Panel_InstallerInfo.Controls.Add(Me.PictureBox1)
        Me.Panel_InstallerInfo.Location = New System.Drawing.Point(0, 0)
        Me.Panel_InstallerInfo.Name = "Panel_InstallerInfo"
        Me.Panel_InstallerInfo.Size = New System.Drawing.Size(600, 600)
        Me.Panel_InstallerInfo.TabIndex = 221
        '
        'Button_Quit
        '
        Me.Button_Quit.AutoSize = True
        Me.Button_Quit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.Button_Quit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Quit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Quit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Quit.ForeColor = System.Drawing.Color.White
        Me.Button_Quit.Location = New System.Drawing.Point(419, 434)
        Me.Button_Quit.Name = "Button_Quit"
        Me.Button_Quit.Size = New System.Drawing.Size(105, 32)
        Me.Button_Quit.TabIndex = 4
        Me.Button_Quit.Text = "Schließen"
        Me.Button_Quit.UseVisualStyleBackColor = False
        '
        'Button_Install
        '
        Me.Button_Install.AutoSize = True
        Me.Button_Install.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Install.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.Button_Install.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Install.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Install.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Install.ForeColor = System.Drawing.Color.White
        Me.Button_Install.Location = New System.Drawing.Point(419, 107)
        Me.Button_Install.Name = "Button_Install"
        Me.Button_Install.Size = New System.Drawing.Size(111, 32)
        Me.Button_Install.TabIndex = 3
        Me.Button_Install.Text = "Installieren"
        Me.Button_Install.UseVisualStyleBackColor = False
        '
        'Label_Install
        '
        Me.Label_Install.AutoSize = True
        Me.Label_Install.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Install.Location = New System.Drawing.Point(25, 244)
        Me.Label_Install.MaximumSize = New System.Drawing.Size(550, 0)
        Me.Label_Install.Name = "Label_Install"
        Me.Label_Install.Size = New System.Drawing.Size(544, 85)
        Me.Label_Install.TabIndex = 2
        Me.Label_Install.Text = resources.GetString("Label_Install.Text")
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(28, 332)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(360, 240)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(28, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(360, 240)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Process_VCPlusPlus
        '
        Me.Process_VCPlusPlus.StartInfo.Domain = ""
        Me.Process_VCPlusPlus.StartInfo.LoadUserProfile = False
        Me.Process_VCPlusPlus.StartInfo.Password = Nothing
        Me.Process_VCPlusPlus.StartInfo.StandardErrorEncoding = Nothing
        Me.Process_VCPlusPlus.StartInfo.StandardOutputEncoding = Nothing
        Me.Process_VCPlusPlus.StartInfo.UserName = ""
        Me.Process_VCPlusPlus.SynchronizingObject = Me
        '
        'Start_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(594, 572)
        Me.Controls.Add(Me.Panel_InstallerInfo)
        Me.Controls.Add(Me.Button_EN_FR)
        Me.Controls.Add(Me.block10)
        Me.Controls.Add(Me.block9)
        Me.Controls.Add(Me.block8)
        Me.Controls.Add(Me.block7)
        Me.Controls.Add(Me.block6)
        Me.Controls.Add(Me.block5)
        Me.Controls.Add(Me.block4)
        Me.Controls.Add(Me.block3)
        Me.Controls.Add(Me.block2)
        Me.Controls.Add(Me.block1)
        Me.Controls.Add(Me.Button_Refuse)
        Me.Controls.Add(Me.Button_Agree)
        Me.Controls.Add(Me.TextBox_License)
        Me.Controls.Add(Me.TextBox_LicenseTexts)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Start_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Médiacours"
        Me.Panel_InstallerInfo.ResumeLayout(False)
        Me.Panel_InstallerInfo.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_License As System.Windows.Forms.TextBox
    Friend WithEvents Button_Agree As System.Windows.Forms.Button
    Friend WithEvents Button_Refuse As System.Windows.Forms.Button
    Friend WithEvents block10 As System.Windows.Forms.Button
    Friend WithEvents block9 As System.Windows.Forms.Button
    Friend WithEvents block8 As System.Windows.Forms.Button
    Friend WithEvents block7 As System.Windows.Forms.Button
    Friend WithEvents block6 As System.Windows.Forms.Button
    Friend WithEvents block5 As System.Windows.Forms.Button
    Friend WithEvents block4 As System.Windows.Forms.Button
    Friend WithEvents block3 As System.Windows.Forms.Button
    Friend WithEvents block2 As System.Windows.Forms.Button
    Friend WithEvents block1 As System.Windows.Forms.Button
    Friend WithEvents Timer_Progress As System.Windows.Forms.Timer
    Friend WithEvents Timer_KillStarter As System.Windows.Forms.Timer
    Friend WithEvents Button_EN_FR As System.Windows.Forms.Button
    Friend WithEvents TextBox_LicenseTexts As System.Windows.Forms.TextBox
    Friend WithEvents Process_RegisterDLL As System.Diagnostics.Process
    Friend WithEvents Panel_InstallerInfo As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Install As System.Windows.Forms.Label
    Friend WithEvents Button_Quit As System.Windows.Forms.Button
    Friend WithEvents Button_Install As System.Windows.Forms.Button
    Friend WithEvents Process_VCPlusPlus As System.Diagnostics.Process

End Class
