Partial Class RecordingHelp
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordingHelp))
        Me.Panel_Help = New System.Windows.Forms.Panel
        Me.Label_info2 = New System.Windows.Forms.Label
        Me.Button_Next11 = New System.Windows.Forms.Button
        Me.Label_Back10 = New System.Windows.Forms.Label
        Me.Button_Back10 = New System.Windows.Forms.Button
        Me.Label_Back9 = New System.Windows.Forms.Label
        Me.Button_Back9 = New System.Windows.Forms.Button
        Me.Label_Back8 = New System.Windows.Forms.Label
        Me.Button_Back8 = New System.Windows.Forms.Button
        Me.Label_Back7 = New System.Windows.Forms.Label
        Me.Button_Back7 = New System.Windows.Forms.Button
        Me.Label_Back6 = New System.Windows.Forms.Label
        Me.Button_Back6 = New System.Windows.Forms.Button
        Me.Label_Back5 = New System.Windows.Forms.Label
        Me.Button_Back5 = New System.Windows.Forms.Button
        Me.Label_Back4 = New System.Windows.Forms.Label
        Me.Button_Back4 = New System.Windows.Forms.Button
        Me.Label_Back3 = New System.Windows.Forms.Label
        Me.Button_Back3 = New System.Windows.Forms.Button
        Me.Label_Back2 = New System.Windows.Forms.Label
        Me.Button_Back2 = New System.Windows.Forms.Button
        Me.Label_Back1 = New System.Windows.Forms.Label
        Me.Button_Back1 = New System.Windows.Forms.Button
        Me.Label_Next11 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button_Next10 = New System.Windows.Forms.Button
        Me.Label_Next10 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button_Next9 = New System.Windows.Forms.Button
        Me.Label_Next9 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button_Next8 = New System.Windows.Forms.Button
        Me.Label_Next8 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button_Next7 = New System.Windows.Forms.Button
        Me.Label_Next7 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button_Next6 = New System.Windows.Forms.Button
        Me.Label_Next6 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button_Next5 = New System.Windows.Forms.Button
        Me.Label_Next5 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button_Next4 = New System.Windows.Forms.Button
        Me.Label_Next4 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button_Next3 = New System.Windows.Forms.Button
        Me.Label_Next3 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button_Next2 = New System.Windows.Forms.Button
        Me.Label_Next2 = New System.Windows.Forms.Label
        Me.Label_Next1 = New System.Windows.Forms.Label
        Me.Button_Next1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Timer_Position = New System.Windows.Forms.Timer(Me.components)
        Me.Label_XPNext1 = New System.Windows.Forms.Label
        Me.Label_XP2 = New System.Windows.Forms.Label
        Me.Label_XPNext2 = New System.Windows.Forms.Label
        Me.Label_XPBack1 = New System.Windows.Forms.Label
        Me.Label_XPBack2 = New System.Windows.Forms.Label
        Me.Label_XP3 = New System.Windows.Forms.Label
        Me.Label_XPNext3 = New System.Windows.Forms.Label
        Me.Label_XPBack3 = New System.Windows.Forms.Label
        Me.Label_XP4 = New System.Windows.Forms.Label
        Me.Label_XPNext4 = New System.Windows.Forms.Label
        Me.Label_XPBack4 = New System.Windows.Forms.Label
        Me.Label_XPNext5 = New System.Windows.Forms.Label
        Me.Label_XP5 = New System.Windows.Forms.Label
        Me.Label_XPBack5 = New System.Windows.Forms.Label
        Me.Label_XPNext6 = New System.Windows.Forms.Label
        Me.Label_XP6 = New System.Windows.Forms.Label
        Me.Label_XPGoStart = New System.Windows.Forms.Label
        Me.Label_XP7 = New System.Windows.Forms.Label
        Me.Label_XPNext7 = New System.Windows.Forms.Label
        Me.Panel_XPHelp1 = New System.Windows.Forms.Panel
        Me.Label_info3 = New System.Windows.Forms.Label
        Me.Label_XP1 = New System.Windows.Forms.Label
        Me.Button_XP1 = New System.Windows.Forms.Button
        Me.Button_XPNext7 = New System.Windows.Forms.Button
        Me.Button_XP7 = New System.Windows.Forms.Button
        Me.Button_XPGoStart = New System.Windows.Forms.Button
        Me.Button_XPNext6 = New System.Windows.Forms.Button
        Me.Button_XP6 = New System.Windows.Forms.Button
        Me.Button_XPBack5 = New System.Windows.Forms.Button
        Me.Button_XPNext5 = New System.Windows.Forms.Button
        Me.Button_XP5 = New System.Windows.Forms.Button
        Me.Button_XPBack4 = New System.Windows.Forms.Button
        Me.Button_XPNext4 = New System.Windows.Forms.Button
        Me.Button_XP4 = New System.Windows.Forms.Button
        Me.Button_XPBack3 = New System.Windows.Forms.Button
        Me.Button_XPNext3 = New System.Windows.Forms.Button
        Me.Button_XPBack2 = New System.Windows.Forms.Button
        Me.Button_XP3 = New System.Windows.Forms.Button
        Me.Button_XPNext2 = New System.Windows.Forms.Button
        Me.Button_XPBack1 = New System.Windows.Forms.Button
        Me.Button_XP2 = New System.Windows.Forms.Button
        Me.Button_XPNext1 = New System.Windows.Forms.Button
        Me.Panel_XPHelp2 = New System.Windows.Forms.Panel
        Me.Label_info = New System.Windows.Forms.Label
        Me.Label_XR1 = New System.Windows.Forms.Label
        Me.Label_XRNext7 = New System.Windows.Forms.Label
        Me.Button_XR1 = New System.Windows.Forms.Button
        Me.Button_XRNext7 = New System.Windows.Forms.Button
        Me.Label_XR7 = New System.Windows.Forms.Label
        Me.Button_XR7 = New System.Windows.Forms.Button
        Me.Label_XRGoStart = New System.Windows.Forms.Label
        Me.Button_XRGoStart = New System.Windows.Forms.Button
        Me.Label_XR6 = New System.Windows.Forms.Label
        Me.Label_XRNext6 = New System.Windows.Forms.Label
        Me.Button_XRNext6 = New System.Windows.Forms.Button
        Me.Button_XR6 = New System.Windows.Forms.Button
        Me.Label_XRBack5 = New System.Windows.Forms.Label
        Me.Button_XRBack5 = New System.Windows.Forms.Button
        Me.Label_XR5 = New System.Windows.Forms.Label
        Me.Label_XRNext5 = New System.Windows.Forms.Label
        Me.Button_XRNext5 = New System.Windows.Forms.Button
        Me.Button_XR5 = New System.Windows.Forms.Button
        Me.Label_XRBack4 = New System.Windows.Forms.Label
        Me.Button_XRBack4 = New System.Windows.Forms.Button
        Me.Label_XRNext4 = New System.Windows.Forms.Label
        Me.Button_XRNext4 = New System.Windows.Forms.Button
        Me.Label_XR4 = New System.Windows.Forms.Label
        Me.Button_XR4 = New System.Windows.Forms.Button
        Me.Label_XRBack3 = New System.Windows.Forms.Label
        Me.Label_XRNext3 = New System.Windows.Forms.Label
        Me.Button_XRBack3 = New System.Windows.Forms.Button
        Me.Button_XRNext3 = New System.Windows.Forms.Button
        Me.Label_XR3 = New System.Windows.Forms.Label
        Me.Label_XRBack2 = New System.Windows.Forms.Label
        Me.Button_XRBack2 = New System.Windows.Forms.Button
        Me.Button_XR3 = New System.Windows.Forms.Button
        Me.Label_XRBack1 = New System.Windows.Forms.Label
        Me.Label_XRNext2 = New System.Windows.Forms.Label
        Me.Button_XRNext2 = New System.Windows.Forms.Button
        Me.Label_XR2 = New System.Windows.Forms.Label
        Me.Button_XRBack1 = New System.Windows.Forms.Button
        Me.Label_XRNext1 = New System.Windows.Forms.Label
        Me.Button_XR2 = New System.Windows.Forms.Button
        Me.Button_XRNext1 = New System.Windows.Forms.Button
        Me.Panel_Help.SuspendLayout()
        Me.Panel_XPHelp1.SuspendLayout()
        Me.Panel_XPHelp2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Help
        '
        Me.Panel_Help.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_Help.Controls.Add(Me.Label_info2)
        Me.Panel_Help.Controls.Add(Me.Button_Next11)
        Me.Panel_Help.Controls.Add(Me.Label_Back10)
        Me.Panel_Help.Controls.Add(Me.Button_Back10)
        Me.Panel_Help.Controls.Add(Me.Label_Back9)
        Me.Panel_Help.Controls.Add(Me.Button_Back9)
        Me.Panel_Help.Controls.Add(Me.Label_Back8)
        Me.Panel_Help.Controls.Add(Me.Button_Back8)
        Me.Panel_Help.Controls.Add(Me.Label_Back7)
        Me.Panel_Help.Controls.Add(Me.Button_Back7)
        Me.Panel_Help.Controls.Add(Me.Label_Back6)
        Me.Panel_Help.Controls.Add(Me.Button_Back6)
        Me.Panel_Help.Controls.Add(Me.Label_Back5)
        Me.Panel_Help.Controls.Add(Me.Button_Back5)
        Me.Panel_Help.Controls.Add(Me.Label_Back4)
        Me.Panel_Help.Controls.Add(Me.Button_Back4)
        Me.Panel_Help.Controls.Add(Me.Label_Back3)
        Me.Panel_Help.Controls.Add(Me.Button_Back3)
        Me.Panel_Help.Controls.Add(Me.Label_Back2)
        Me.Panel_Help.Controls.Add(Me.Button_Back2)
        Me.Panel_Help.Controls.Add(Me.Label_Back1)
        Me.Panel_Help.Controls.Add(Me.Button_Back1)
        Me.Panel_Help.Controls.Add(Me.Label_Next11)
        Me.Panel_Help.Controls.Add(Me.Label11)
        Me.Panel_Help.Controls.Add(Me.Button11)
        Me.Panel_Help.Controls.Add(Me.Button_Next10)
        Me.Panel_Help.Controls.Add(Me.Label_Next10)
        Me.Panel_Help.Controls.Add(Me.Label10)
        Me.Panel_Help.Controls.Add(Me.Button10)
        Me.Panel_Help.Controls.Add(Me.Button_Next9)
        Me.Panel_Help.Controls.Add(Me.Label_Next9)
        Me.Panel_Help.Controls.Add(Me.Label9)
        Me.Panel_Help.Controls.Add(Me.Button9)
        Me.Panel_Help.Controls.Add(Me.Button_Next8)
        Me.Panel_Help.Controls.Add(Me.Label_Next8)
        Me.Panel_Help.Controls.Add(Me.Label8)
        Me.Panel_Help.Controls.Add(Me.Button8)
        Me.Panel_Help.Controls.Add(Me.Button_Next7)
        Me.Panel_Help.Controls.Add(Me.Label_Next7)
        Me.Panel_Help.Controls.Add(Me.Label7)
        Me.Panel_Help.Controls.Add(Me.Button7)
        Me.Panel_Help.Controls.Add(Me.Button_Next6)
        Me.Panel_Help.Controls.Add(Me.Label_Next6)
        Me.Panel_Help.Controls.Add(Me.Label6)
        Me.Panel_Help.Controls.Add(Me.Button6)
        Me.Panel_Help.Controls.Add(Me.Button_Next5)
        Me.Panel_Help.Controls.Add(Me.Label_Next5)
        Me.Panel_Help.Controls.Add(Me.Label5)
        Me.Panel_Help.Controls.Add(Me.Button5)
        Me.Panel_Help.Controls.Add(Me.Button_Next4)
        Me.Panel_Help.Controls.Add(Me.Label_Next4)
        Me.Panel_Help.Controls.Add(Me.Label4)
        Me.Panel_Help.Controls.Add(Me.Button4)
        Me.Panel_Help.Controls.Add(Me.Button_Next3)
        Me.Panel_Help.Controls.Add(Me.Label_Next3)
        Me.Panel_Help.Controls.Add(Me.Label3)
        Me.Panel_Help.Controls.Add(Me.Button3)
        Me.Panel_Help.Controls.Add(Me.Button_Next2)
        Me.Panel_Help.Controls.Add(Me.Label_Next2)
        Me.Panel_Help.Controls.Add(Me.Label_Next1)
        Me.Panel_Help.Controls.Add(Me.Button_Next1)
        Me.Panel_Help.Controls.Add(Me.Label2)
        Me.Panel_Help.Controls.Add(Me.Button2)
        Me.Panel_Help.Controls.Add(Me.Label1)
        Me.Panel_Help.Controls.Add(Me.Button1)
        Me.Panel_Help.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Help.Name = "Panel_Help"
        Me.Panel_Help.Size = New System.Drawing.Size(7000, 279)
        Me.Panel_Help.TabIndex = 0
        '
        'Label_info2
        '
        Me.Label_info2.AutoSize = True
        Me.Label_info2.Location = New System.Drawing.Point(34, 260)
        Me.Label_info2.Name = "Label_info2"
        Me.Label_info2.Size = New System.Drawing.Size(365, 13)
        Me.Label_info2.TabIndex = 119
        Me.Label_info2.Text = "Ces images sont des exemples. Les outils de votre système seront différents."
        '
        'Button_Next11
        '
        Me.Button_Next11.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next11.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next11.Location = New System.Drawing.Point(6905, 213)
        Me.Button_Next11.Name = "Button_Next11"
        Me.Button_Next11.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next11.TabIndex = 81
        Me.Button_Next11.UseVisualStyleBackColor = False
        '
        'Label_Back10
        '
        Me.Label_Back10.AutoSize = True
        Me.Label_Back10.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back10.Location = New System.Drawing.Point(6650, 215)
        Me.Label_Back10.Name = "Label_Back10"
        Me.Label_Back10.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back10.TabIndex = 80
        Me.Label_Back10.Text = "Retour"
        '
        'Button_Back10
        '
        Me.Button_Back10.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back10.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_Back10.Location = New System.Drawing.Point(6600, 213)
        Me.Button_Back10.Name = "Button_Back10"
        Me.Button_Back10.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back10.TabIndex = 79
        Me.Button_Back10.UseVisualStyleBackColor = False
        '
        'Label_Back9
        '
        Me.Label_Back9.AutoSize = True
        Me.Label_Back9.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back9.Location = New System.Drawing.Point(6015, 215)
        Me.Label_Back9.Name = "Label_Back9"
        Me.Label_Back9.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back9.TabIndex = 78
        Me.Label_Back9.Text = "Retour"
        '
        'Button_Back9
        '
        Me.Button_Back9.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back9.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_Back9.Location = New System.Drawing.Point(5965, 213)
        Me.Button_Back9.Name = "Button_Back9"
        Me.Button_Back9.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back9.TabIndex = 77
        Me.Button_Back9.UseVisualStyleBackColor = False
        '
        'Label_Back8
        '
        Me.Label_Back8.AutoSize = True
        Me.Label_Back8.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back8.Location = New System.Drawing.Point(5380, 215)
        Me.Label_Back8.Name = "Label_Back8"
        Me.Label_Back8.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back8.TabIndex = 76
        Me.Label_Back8.Text = "Retour"
        '
        'Button_Back8
        '
        Me.Button_Back8.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back8.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_Back8.Location = New System.Drawing.Point(5330, 213)
        Me.Button_Back8.Name = "Button_Back8"
        Me.Button_Back8.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back8.TabIndex = 75
        Me.Button_Back8.UseVisualStyleBackColor = False
        '
        'Label_Back7
        '
        Me.Label_Back7.AutoSize = True
        Me.Label_Back7.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back7.Location = New System.Drawing.Point(4745, 215)
        Me.Label_Back7.Name = "Label_Back7"
        Me.Label_Back7.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back7.TabIndex = 74
        Me.Label_Back7.Text = "Retour"
        '
        'Button_Back7
        '
        Me.Button_Back7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back7.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_Back7.Location = New System.Drawing.Point(4695, 213)
        Me.Button_Back7.Name = "Button_Back7"
        Me.Button_Back7.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back7.TabIndex = 73
        Me.Button_Back7.UseVisualStyleBackColor = False
        '
        'Label_Back6
        '
        Me.Label_Back6.AutoSize = True
        Me.Label_Back6.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back6.Location = New System.Drawing.Point(4110, 215)
        Me.Label_Back6.Name = "Label_Back6"
        Me.Label_Back6.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back6.TabIndex = 72
        Me.Label_Back6.Text = "Retour"
        '
        'Button_Back6
        '
        Me.Button_Back6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back6.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_Back6.Location = New System.Drawing.Point(4060, 213)
        Me.Button_Back6.Name = "Button_Back6"
        Me.Button_Back6.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back6.TabIndex = 71
        Me.Button_Back6.UseVisualStyleBackColor = False
        '
        'Label_Back5
        '
        Me.Label_Back5.AutoSize = True
        Me.Label_Back5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back5.Location = New System.Drawing.Point(3475, 215)
        Me.Label_Back5.Name = "Label_Back5"
        Me.Label_Back5.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back5.TabIndex = 70
        Me.Label_Back5.Text = "Retour"
        '
        'Button_Back5
        '
        Me.Button_Back5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back5.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_Back5.Location = New System.Drawing.Point(3425, 213)
        Me.Button_Back5.Name = "Button_Back5"
        Me.Button_Back5.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back5.TabIndex = 69
        Me.Button_Back5.UseVisualStyleBackColor = False
        '
        'Label_Back4
        '
        Me.Label_Back4.AutoSize = True
        Me.Label_Back4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back4.Location = New System.Drawing.Point(2873, 215)
        Me.Label_Back4.Name = "Label_Back4"
        Me.Label_Back4.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back4.TabIndex = 68
        Me.Label_Back4.Text = "Retour"
        '
        'Button_Back4
        '
        Me.Button_Back4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back4.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_Back4.Location = New System.Drawing.Point(2820, 213)
        Me.Button_Back4.Name = "Button_Back4"
        Me.Button_Back4.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back4.TabIndex = 67
        Me.Button_Back4.UseVisualStyleBackColor = False
        '
        'Label_Back3
        '
        Me.Label_Back3.AutoSize = True
        Me.Label_Back3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back3.Location = New System.Drawing.Point(2236, 215)
        Me.Label_Back3.Name = "Label_Back3"
        Me.Label_Back3.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back3.TabIndex = 66
        Me.Label_Back3.Text = "Retour"
        '
        'Button_Back3
        '
        Me.Button_Back3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back3.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_Back3.Location = New System.Drawing.Point(2184, 213)
        Me.Button_Back3.Name = "Button_Back3"
        Me.Button_Back3.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back3.TabIndex = 65
        Me.Button_Back3.UseVisualStyleBackColor = False
        '
        'Label_Back2
        '
        Me.Label_Back2.AutoSize = True
        Me.Label_Back2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back2.Location = New System.Drawing.Point(1570, 215)
        Me.Label_Back2.Name = "Label_Back2"
        Me.Label_Back2.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back2.TabIndex = 64
        Me.Label_Back2.Text = "Retour"
        '
        'Button_Back2
        '
        Me.Button_Back2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back2.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_Back2.Location = New System.Drawing.Point(1520, 213)
        Me.Button_Back2.Name = "Button_Back2"
        Me.Button_Back2.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back2.TabIndex = 63
        Me.Button_Back2.UseVisualStyleBackColor = False
        '
        'Label_Back1
        '
        Me.Label_Back1.AutoSize = True
        Me.Label_Back1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back1.Location = New System.Drawing.Point(935, 215)
        Me.Label_Back1.Name = "Label_Back1"
        Me.Label_Back1.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back1.TabIndex = 62
        Me.Label_Back1.Text = "Retour"
        '
        'Button_Back1
        '
        Me.Button_Back1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back1.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_Back1.Location = New System.Drawing.Point(885, 213)
        Me.Button_Back1.Name = "Button_Back1"
        Me.Button_Back1.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back1.TabIndex = 61
        Me.Button_Back1.UseVisualStyleBackColor = False
        '
        'Label_Next11
        '
        Me.Label_Next11.AutoSize = True
        Me.Label_Next11.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next11.Location = New System.Drawing.Point(6830, 215)
        Me.Label_Next11.Name = "Label_Next11"
        Me.Label_Next11.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next11.TabIndex = 60
        Me.Label_Next11.Text = "Suite"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6650, 28)
        Me.Label11.MaximumSize = New System.Drawing.Size(233, 10000)
        Me.Label11.UseCompatibleTextRendering = True
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(229, 78)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Le cas échéant, cliquez de nouveau sur 'Niveaux' pour afficher le contrôle de volu" & _
            "me avant de cliquer sur 'Suite'."
        '
        'Button11
        '
        Me.Button11.BackgroundImage = CType(resources.GetObject("Button11.BackgroundImage"), System.Drawing.Image)
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button11.Enabled = False
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Location = New System.Drawing.Point(6355, 20)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(185, 220)
        Me.Button11.TabIndex = 58
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button_Next10
        '
        Me.Button_Next10.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next10.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next10.Location = New System.Drawing.Point(6270, 213)
        Me.Button_Next10.Name = "Button_Next10"
        Me.Button_Next10.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next10.TabIndex = 56
        Me.Button_Next10.UseVisualStyleBackColor = False
        '
        'Label_Next10
        '
        Me.Label_Next10.AutoSize = True
        Me.Label_Next10.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next10.Location = New System.Drawing.Point(6195, 215)
        Me.Label_Next10.Name = "Label_Next10"
        Me.Label_Next10.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next10.TabIndex = 55
        Me.Label_Next10.Text = "Suite"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5945, 15)
        Me.Label10.MaximumSize = New System.Drawing.Size(350, 10000)
        Me.Label10.UseCompatibleTextRendering = True
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(349, 154)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = resources.GetString("Label10.Text")
        '
        'Button10
        '
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.Enabled = False
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(5720, 20)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(185, 220)
        Me.Button10.TabIndex = 53
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button_Next9
        '
        Me.Button_Next9.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next9.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next9.Location = New System.Drawing.Point(5635, 213)
        Me.Button_Next9.Name = "Button_Next9"
        Me.Button_Next9.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next9.TabIndex = 51
        Me.Button_Next9.UseVisualStyleBackColor = False
        '
        'Label_Next9
        '
        Me.Label_Next9.AutoSize = True
        Me.Label_Next9.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next9.Location = New System.Drawing.Point(5560, 215)
        Me.Label_Next9.Name = "Label_Next9"
        Me.Label_Next9.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next9.TabIndex = 50
        Me.Label_Next9.Text = "Suite"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5341, 28)
        Me.Label9.MaximumSize = New System.Drawing.Size(320, 10000)
        Me.Label9.UseCompatibleTextRendering = True
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(315, 135)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'Button9
        '
        Me.Button9.BackgroundImage = CType(resources.GetObject("Button9.BackgroundImage"), System.Drawing.Image)
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.Enabled = False
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(5085, 20)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(185, 220)
        Me.Button9.TabIndex = 48
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button_Next8
        '
        Me.Button_Next8.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next8.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next8.Location = New System.Drawing.Point(5000, 213)
        Me.Button_Next8.Name = "Button_Next8"
        Me.Button_Next8.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next8.TabIndex = 46
        Me.Button_Next8.UseVisualStyleBackColor = False
        '
        'Label_Next8
        '
        Me.Label_Next8.AutoSize = True
        Me.Label_Next8.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next8.Location = New System.Drawing.Point(4925, 215)
        Me.Label_Next8.Name = "Label_Next8"
        Me.Label_Next8.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next8.TabIndex = 45
        Me.Label_Next8.Text = "Suite"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4711, 28)
        Me.Label8.MaximumSize = New System.Drawing.Size(312, 10000)
        Me.Label8.UseCompatibleTextRendering = True
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(312, 116)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'Button8
        '
        Me.Button8.BackgroundImage = CType(resources.GetObject("Button8.BackgroundImage"), System.Drawing.Image)
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.Enabled = False
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(4450, 20)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(192, 220)
        Me.Button8.TabIndex = 43
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button_Next7
        '
        Me.Button_Next7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next7.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next7.Location = New System.Drawing.Point(4365, 213)
        Me.Button_Next7.Name = "Button_Next7"
        Me.Button_Next7.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next7.TabIndex = 41
        Me.Button_Next7.UseVisualStyleBackColor = False
        '
        'Label_Next7
        '
        Me.Label_Next7.AutoSize = True
        Me.Label_Next7.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next7.Location = New System.Drawing.Point(4290, 215)
        Me.Label_Next7.Name = "Label_Next7"
        Me.Label_Next7.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next7.TabIndex = 40
        Me.Label_Next7.Text = "Suite"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4136, 28)
        Me.Label7.MaximumSize = New System.Drawing.Size(182, 10000)
        Me.Label7.UseCompatibleTextRendering = True
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(148, 40)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "Un contrôle de volume" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "s'affichera."
        '
        'Button7
        '
        Me.Button7.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.Enabled = False
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(3815, 24)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(197, 220)
        Me.Button7.TabIndex = 38
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button_Next6
        '
        Me.Button_Next6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next6.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next6.Location = New System.Drawing.Point(3730, 213)
        Me.Button_Next6.Name = "Button_Next6"
        Me.Button_Next6.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next6.TabIndex = 37
        Me.Button_Next6.UseVisualStyleBackColor = False
        '
        'Label_Next6
        '
        Me.Label_Next6.AutoSize = True
        Me.Label_Next6.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next6.Location = New System.Drawing.Point(3655, 215)
        Me.Label_Next6.Name = "Label_Next6"
        Me.Label_Next6.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next6.TabIndex = 36
        Me.Label_Next6.Text = "Suite"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3504, 28)
        Me.Label6.MaximumSize = New System.Drawing.Size(174, 10000)
        Me.Label6.UseCompatibleTextRendering = True
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 21)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Cliquez sur 'Niveaux'."
        '
        'Button6
        '
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.Enabled = False
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(3180, 24)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(197, 220)
        Me.Button6.TabIndex = 33
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button_Next5
        '
        Me.Button_Next5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next5.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next5.Location = New System.Drawing.Point(3095, 213)
        Me.Button_Next5.Name = "Button_Next5"
        Me.Button_Next5.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next5.TabIndex = 32
        Me.Button_Next5.UseVisualStyleBackColor = False
        '
        'Label_Next5
        '
        Me.Label_Next5.AutoSize = True
        Me.Label_Next5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next5.Location = New System.Drawing.Point(3020, 215)
        Me.Label_Next5.Name = "Label_Next5"
        Me.Label_Next5.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next5.TabIndex = 31
        Me.Label_Next5.Text = "Suite"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(2886, 28)
        Me.Label5.MaximumSize = New System.Drawing.Size(190, 10000)
        Me.Label5.UseCompatibleTextRendering = True
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 21)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Cliquez sur 'Propriétés'."
        '
        'Button5
        '
        Me.Button5.BackgroundImage = CType(resources.GetObject("Button5.BackgroundImage"), System.Drawing.Image)
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.Enabled = False
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(2545, 2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(263, 254)
        Me.Button5.TabIndex = 28
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button_Next4
        '
        Me.Button_Next4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next4.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next4.Location = New System.Drawing.Point(2460, 213)
        Me.Button_Next4.Name = "Button_Next4"
        Me.Button_Next4.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next4.TabIndex = 26
        Me.Button_Next4.UseVisualStyleBackColor = False
        '
        'Label_Next4
        '
        Me.Label_Next4.AutoSize = True
        Me.Label_Next4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next4.Location = New System.Drawing.Point(2385, 215)
        Me.Label_Next4.Name = "Label_Next4"
        Me.Label_Next4.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next4.TabIndex = 25
        Me.Label_Next4.Text = "Suite"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2200, 28)
        Me.Label4.MaximumSize = New System.Drawing.Size(283, 10000)
        Me.Label4.UseCompatibleTextRendering = True
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(282, 78)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Cliquez sur le microphone que vous voulez utiliser. S'il n'est pas défini en tant " & _
            "que périphérique par défaut, cliquez sur le bouton 'Par défaut'."
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.Enabled = False
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(1910, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(263, 254)
        Me.Button4.TabIndex = 22
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button_Next3
        '
        Me.Button_Next3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next3.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next3.Location = New System.Drawing.Point(1826, 213)
        Me.Button_Next3.Name = "Button_Next3"
        Me.Button_Next3.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next3.TabIndex = 21
        Me.Button_Next3.UseVisualStyleBackColor = False
        '
        'Label_Next3
        '
        Me.Label_Next3.AutoSize = True
        Me.Label_Next3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next3.Location = New System.Drawing.Point(1750, 215)
        Me.Label_Next3.Name = "Label_Next3"
        Me.Label_Next3.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next3.TabIndex = 20
        Me.Label_Next3.Text = "Suite"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1562, 28)
        Me.Label3.MaximumSize = New System.Drawing.Size(244, 10000)
        Me.Label3.UseCompatibleTextRendering = True
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(242, 59)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Le cas échéant, vous devez cliquer sur 'Activer' après avoir cliqué sur le périphé" & _
            "rique que vous voulez utiliser."
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Enabled = False
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(1275, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(226, 254)
        Me.Button3.TabIndex = 17
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button_Next2
        '
        Me.Button_Next2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next2.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next2.Location = New System.Drawing.Point(1190, 213)
        Me.Button_Next2.Name = "Button_Next2"
        Me.Button_Next2.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next2.TabIndex = 16
        Me.Button_Next2.UseVisualStyleBackColor = False
        '
        'Label_Next2
        '
        Me.Label_Next2.AutoSize = True
        Me.Label_Next2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next2.Location = New System.Drawing.Point(1115, 215)
        Me.Label_Next2.Name = "Label_Next2"
        Me.Label_Next2.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next2.TabIndex = 15
        Me.Label_Next2.Text = "Suite"
        '
        'Label_Next1
        '
        Me.Label_Next1.AutoSize = True
        Me.Label_Next1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next1.Location = New System.Drawing.Point(480, 215)
        Me.Label_Next1.Name = "Label_Next1"
        Me.Label_Next1.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next1.TabIndex = 13
        Me.Label_Next1.Text = "Suite"
        '
        'Button_Next1
        '
        Me.Button_Next1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next1.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_Next1.Location = New System.Drawing.Point(555, 213)
        Me.Button_Next1.Name = "Button_Next1"
        Me.Button_Next1.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next1.TabIndex = 12
        Me.Button_Next1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(914, 28)
        Me.Label2.MaximumSize = New System.Drawing.Size(300, 10000)
        Me.Label2.UseCompatibleTextRendering = True
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(286, 97)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(640, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(226, 254)
        Me.Button2.TabIndex = 2
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(248, 28)
        Me.Label1.MaximumSize = New System.Drawing.Size(329, 10000)
        Me.Label1.UseCompatibleTextRendering = True
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(327, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Cliquez sur l'onglet 'Enregistrement' pour afficher les périphériques d'enregistre" & _
            "ment."
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Enabled = False
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(6, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(226, 252)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer_Position
        '
        Me.Timer_Position.Enabled = True
        '
        'Label_XPNext1
        '
        Me.Label_XPNext1.AutoSize = True
        Me.Label_XPNext1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext1.Location = New System.Drawing.Point(480, 215)
        Me.Label_XPNext1.Name = "Label_XPNext1"
        Me.Label_XPNext1.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext1.TabIndex = 16
        Me.Label_XPNext1.Text = "Suite"
        '
        'Label_XP2
        '
        Me.Label_XP2.AutoSize = True
        Me.Label_XP2.BackColor = System.Drawing.Color.White
        Me.Label_XP2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP2.Location = New System.Drawing.Point(1033, 36)
        Me.Label_XP2.MaximumSize = New System.Drawing.Size(189, 10000)
        Me.Label_XP2.UseCompatibleTextRendering = True
        Me.Label_XP2.Name = "Label_XP2"
        Me.Label_XP2.Size = New System.Drawing.Size(189, 135)
        Me.Label_XP2.TabIndex = 63
        Me.Label_XP2.Text = "Si vous ne voyez pas le contrôle de volume principal, le contrôle du volume wave o" & _
            "u le contrôle du volume microphone, cliquez sur 'Propriétés' dans le menu 'Optio" & _
            "ns'."
        '
        'Label_XPNext2
        '
        Me.Label_XPNext2.AutoSize = True
        Me.Label_XPNext2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext2.Location = New System.Drawing.Point(1115, 215)
        Me.Label_XPNext2.Name = "Label_XPNext2"
        Me.Label_XPNext2.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext2.TabIndex = 65
        Me.Label_XPNext2.Text = "Suite"
        '
        'Label_XPBack1
        '
        Me.Label_XPBack1.AutoSize = True
        Me.Label_XPBack1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack1.Location = New System.Drawing.Point(793, 215)
        Me.Label_XPBack1.Name = "Label_XPBack1"
        Me.Label_XPBack1.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack1.TabIndex = 83
        Me.Label_XPBack1.Text = "Retour"
        '
        'Label_XPBack2
        '
        Me.Label_XPBack2.AutoSize = True
        Me.Label_XPBack2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack2.Location = New System.Drawing.Point(1584, 213)
        Me.Label_XPBack2.Name = "Label_XPBack2"
        Me.Label_XPBack2.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack2.TabIndex = 86
        Me.Label_XPBack2.Text = "Retour"
        '
        'Label_XP3
        '
        Me.Label_XP3.AutoSize = True
        Me.Label_XP3.BackColor = System.Drawing.Color.White
        Me.Label_XP3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP3.Location = New System.Drawing.Point(1576, 36)
        Me.Label_XP3.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XP3.UseCompatibleTextRendering = True
        Me.Label_XP3.Name = "Label_XP3"
        Me.Label_XP3.Size = New System.Drawing.Size(250, 116)
        Me.Label_XP3.TabIndex = 87
        Me.Label_XP3.Text = resources.GetString("Label_XP3.Text")
        '
        'Label_XPNext3
        '
        Me.Label_XPNext3.AutoSize = True
        Me.Label_XPNext3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext3.Location = New System.Drawing.Point(1750, 215)
        Me.Label_XPNext3.Name = "Label_XPNext3"
        Me.Label_XPNext3.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext3.TabIndex = 90
        Me.Label_XPNext3.Text = "Suite"
        '
        'Label_XPBack3
        '
        Me.Label_XPBack3.AutoSize = True
        Me.Label_XPBack3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack3.Location = New System.Drawing.Point(2236, 215)
        Me.Label_XPBack3.Name = "Label_XPBack3"
        Me.Label_XPBack3.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack3.TabIndex = 91
        Me.Label_XPBack3.Text = "Retour"
        '
        'Label_XP4
        '
        Me.Label_XP4.AutoSize = True
        Me.Label_XP4.BackColor = System.Drawing.Color.White
        Me.Label_XP4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP4.Location = New System.Drawing.Point(2215, 36)
        Me.Label_XP4.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XP4.UseCompatibleTextRendering = True
        Me.Label_XP4.Name = "Label_XP4"
        Me.Label_XP4.Size = New System.Drawing.Size(242, 135)
        Me.Label_XP4.TabIndex = 93
        Me.Label_XP4.Text = resources.GetString("Label_XP4.Text")
        '
        'Label_XPNext4
        '
        Me.Label_XPNext4.AutoSize = True
        Me.Label_XPNext4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext4.Location = New System.Drawing.Point(2385, 215)
        Me.Label_XPNext4.Name = "Label_XPNext4"
        Me.Label_XPNext4.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext4.TabIndex = 95
        Me.Label_XPNext4.Text = "Suite"
        '
        'Label_XPBack4
        '
        Me.Label_XPBack4.AutoSize = True
        Me.Label_XPBack4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack4.Location = New System.Drawing.Point(2730, 215)
        Me.Label_XPBack4.Name = "Label_XPBack4"
        Me.Label_XPBack4.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack4.TabIndex = 97
        Me.Label_XPBack4.Text = "Retour"
        '
        'Label_XPNext5
        '
        Me.Label_XPNext5.AutoSize = True
        Me.Label_XPNext5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext5.Location = New System.Drawing.Point(3020, 215)
        Me.Label_XPNext5.Name = "Label_XPNext5"
        Me.Label_XPNext5.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext5.TabIndex = 100
        Me.Label_XPNext5.Text = "Suite"
        '
        'Label_XP5
        '
        Me.Label_XP5.AutoSize = True
        Me.Label_XP5.BackColor = System.Drawing.Color.White
        Me.Label_XP5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP5.Location = New System.Drawing.Point(2929, 28)
        Me.Label_XP5.MaximumSize = New System.Drawing.Size(220, 10000)
        Me.Label_XP5.UseCompatibleTextRendering = True
        Me.Label_XP5.Name = "Label_XP5"
        Me.Label_XP5.Size = New System.Drawing.Size(220, 154)
        Me.Label_XP5.TabIndex = 101
        Me.Label_XP5.Text = resources.GetString("Label_XP5.Text")
        '
        'Label_XPBack5
        '
        Me.Label_XPBack5.AutoSize = True
        Me.Label_XPBack5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack5.Location = New System.Drawing.Point(3475, 215)
        Me.Label_XPBack5.Name = "Label_XPBack5"
        Me.Label_XPBack5.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack5.TabIndex = 103
        Me.Label_XPBack5.Text = "Retour"
        '
        'Label_XPNext6
        '
        Me.Label_XPNext6.AutoSize = True
        Me.Label_XPNext6.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext6.Location = New System.Drawing.Point(3642, 215)
        Me.Label_XPNext6.Name = "Label_XPNext6"
        Me.Label_XPNext6.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext6.TabIndex = 106
        Me.Label_XPNext6.Text = "Suite"
        '
        'Label_XP6
        '
        Me.Label_XP6.AutoSize = True
        Me.Label_XP6.BackColor = System.Drawing.Color.White
        Me.Label_XP6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP6.Location = New System.Drawing.Point(3559, 0)
        Me.Label_XP6.MaximumSize = New System.Drawing.Size(220, 10000)
        Me.Label_XP6.UseCompatibleTextRendering = True
        Me.Label_XP6.Name = "Label_XP6"
        Me.Label_XP6.Size = New System.Drawing.Size(220, 154)
        Me.Label_XP6.TabIndex = 107
        Me.Label_XP6.Text = resources.GetString("Label_XP6.Text")
        '
        'Label_XPGoStart
        '
        Me.Label_XPGoStart.AutoSize = True
        Me.Label_XPGoStart.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPGoStart.Location = New System.Drawing.Point(4117, 215)
        Me.Label_XPGoStart.Name = "Label_XPGoStart"
        Me.Label_XPGoStart.Size = New System.Drawing.Size(92, 25)
        Me.Label_XPGoStart.TabIndex = 109
        Me.Label_XPGoStart.Text = "Otra vez"
        '
        'Label_XP7
        '
        Me.Label_XP7.AutoSize = True
        Me.Label_XP7.BackColor = System.Drawing.Color.White
        Me.Label_XP7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP7.Location = New System.Drawing.Point(4119, 9)
        Me.Label_XP7.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XP7.UseCompatibleTextRendering = True
        Me.Label_XP7.Name = "Label_XP7"
        Me.Label_XP7.Size = New System.Drawing.Size(236, 97)
        Me.Label_XP7.TabIndex = 111
        Me.Label_XP7.Text = "(Amplification du microphone - suite)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliquez sur 'Ampli mic' ou 'Amplifi" & _
            "cation' et ensuite sur 'Fermer' pour activer l'amplification du microphone."
        '
        'Label_XPNext7
        '
        Me.Label_XPNext7.AutoSize = True
        Me.Label_XPNext7.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext7.Location = New System.Drawing.Point(4263, 215)
        Me.Label_XPNext7.Name = "Label_XPNext7"
        Me.Label_XPNext7.Size = New System.Drawing.Size(99, 25)
        Me.Label_XPNext7.TabIndex = 113
        Me.Label_XPNext7.Text = "Siguiente"
        '
        'Panel_XPHelp1
        '
        Me.Panel_XPHelp1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_XPHelp1.Controls.Add(Me.Label_info3)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP1)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP1)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext7)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext7)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP7)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP7)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPGoStart)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPGoStart)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP6)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext6)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext6)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP6)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack5)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack5)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP5)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext5)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext5)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP5)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack4)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack4)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext4)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext4)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP4)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP4)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack3)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext3)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack3)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext3)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP3)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack2)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack2)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP3)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack1)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext2)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext2)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP2)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack1)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext1)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP2)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext1)
        Me.Panel_XPHelp1.Location = New System.Drawing.Point(0, 0)
        Me.Panel_XPHelp1.Name = "Panel_XPHelp1"
        Me.Panel_XPHelp1.Size = New System.Drawing.Size(4459, 279)
        Me.Panel_XPHelp1.TabIndex = 1
        Me.Panel_XPHelp1.Visible = False
        '
        'Label_info3
        '
        Me.Label_info3.AutoSize = True
        Me.Label_info3.Location = New System.Drawing.Point(34, 236)
        Me.Label_info3.Name = "Label_info3"
        Me.Label_info3.Size = New System.Drawing.Size(365, 13)
        Me.Label_info3.TabIndex = 119
        Me.Label_info3.Text = "Ces images sont des exemples. Les outils de votre système seront différents."
        '
        'Label_XP1
        '
        Me.Label_XP1.AutoSize = True
        Me.Label_XP1.BackColor = System.Drawing.Color.White
        Me.Label_XP1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP1.Location = New System.Drawing.Point(404, 36)
        Me.Label_XP1.MaximumSize = New System.Drawing.Size(189, 10000)
        Me.Label_XP1.UseCompatibleTextRendering = True
        Me.Label_XP1.Name = "Label_XP1"
        Me.Label_XP1.Size = New System.Drawing.Size(186, 40)
        Me.Label_XP1.TabIndex = 117
        Me.Label_XP1.Text = "Voici les contrôles du volume de lecture Windows XP ®."
        '
        'Button_XP1
        '
        Me.Button_XP1.BackgroundImage = CType(resources.GetObject("Button_XP1.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP1.FlatAppearance.BorderSize = 0
        Me.Button_XP1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP1.Location = New System.Drawing.Point(4, 4)
        Me.Button_XP1.Name = "Button_XP1"
        Me.Button_XP1.Size = New System.Drawing.Size(370, 200)
        Me.Button_XP1.TabIndex = 114
        Me.Button_XP1.UseVisualStyleBackColor = True
        '
        'Button_XPNext7
        '
        Me.Button_XPNext7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext7.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XPNext7.Location = New System.Drawing.Point(4365, 213)
        Me.Button_XPNext7.Name = "Button_XPNext7"
        Me.Button_XPNext7.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext7.TabIndex = 112
        Me.Button_XPNext7.UseVisualStyleBackColor = False
        '
        'Button_XP7
        '
        Me.Button_XP7.BackgroundImage = CType(resources.GetObject("Button_XP7.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP7.FlatAppearance.BorderSize = 0
        Me.Button_XP7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP7.Location = New System.Drawing.Point(3813, 14)
        Me.Button_XP7.Name = "Button_XP7"
        Me.Button_XP7.Size = New System.Drawing.Size(258, 250)
        Me.Button_XP7.TabIndex = 110
        Me.Button_XP7.UseVisualStyleBackColor = True
        '
        'Button_XPGoStart
        '
        Me.Button_XPGoStart.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPGoStart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPGoStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPGoStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPGoStart.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XPGoStart.Location = New System.Drawing.Point(4074, 213)
        Me.Button_XPGoStart.Name = "Button_XPGoStart"
        Me.Button_XPGoStart.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPGoStart.TabIndex = 108
        Me.Button_XPGoStart.UseVisualStyleBackColor = False
        '
        'Button_XPNext6
        '
        Me.Button_XPNext6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext6.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XPNext6.Location = New System.Drawing.Point(3730, 213)
        Me.Button_XPNext6.Name = "Button_XPNext6"
        Me.Button_XPNext6.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext6.TabIndex = 105
        Me.Button_XPNext6.UseVisualStyleBackColor = False
        '
        'Button_XP6
        '
        Me.Button_XP6.BackgroundImage = CType(resources.GetObject("Button_XP6.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP6.FlatAppearance.BorderSize = 0
        Me.Button_XP6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP6.Location = New System.Drawing.Point(3181, 9)
        Me.Button_XP6.Name = "Button_XP6"
        Me.Button_XP6.Size = New System.Drawing.Size(370, 184)
        Me.Button_XP6.TabIndex = 104
        Me.Button_XP6.UseVisualStyleBackColor = True
        '
        'Button_XPBack5
        '
        Me.Button_XPBack5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack5.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XPBack5.Location = New System.Drawing.Point(3425, 213)
        Me.Button_XPBack5.Name = "Button_XPBack5"
        Me.Button_XPBack5.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack5.TabIndex = 102
        Me.Button_XPBack5.UseVisualStyleBackColor = False
        '
        'Button_XPNext5
        '
        Me.Button_XPNext5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext5.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XPNext5.Location = New System.Drawing.Point(3095, 213)
        Me.Button_XPNext5.Name = "Button_XPNext5"
        Me.Button_XPNext5.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext5.TabIndex = 99
        Me.Button_XPNext5.UseVisualStyleBackColor = False
        '
        'Button_XP5
        '
        Me.Button_XP5.BackgroundImage = CType(resources.GetObject("Button_XP5.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP5.FlatAppearance.BorderSize = 0
        Me.Button_XP5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP5.Location = New System.Drawing.Point(2544, 9)
        Me.Button_XP5.Name = "Button_XP5"
        Me.Button_XP5.Size = New System.Drawing.Size(370, 183)
        Me.Button_XP5.TabIndex = 98
        Me.Button_XP5.UseVisualStyleBackColor = True
        '
        'Button_XPBack4
        '
        Me.Button_XPBack4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack4.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XPBack4.Location = New System.Drawing.Point(2820, 213)
        Me.Button_XPBack4.Name = "Button_XPBack4"
        Me.Button_XPBack4.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack4.TabIndex = 96
        Me.Button_XPBack4.UseVisualStyleBackColor = False
        '
        'Button_XPNext4
        '
        Me.Button_XPNext4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext4.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XPNext4.Location = New System.Drawing.Point(2460, 213)
        Me.Button_XPNext4.Name = "Button_XPNext4"
        Me.Button_XPNext4.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext4.TabIndex = 94
        Me.Button_XPNext4.UseVisualStyleBackColor = False
        '
        'Button_XP4
        '
        Me.Button_XP4.BackgroundImage = CType(resources.GetObject("Button_XP4.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP4.FlatAppearance.BorderSize = 0
        Me.Button_XP4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP4.Location = New System.Drawing.Point(1907, 0)
        Me.Button_XP4.Name = "Button_XP4"
        Me.Button_XP4.Size = New System.Drawing.Size(218, 279)
        Me.Button_XP4.TabIndex = 92
        Me.Button_XP4.UseVisualStyleBackColor = True
        '
        'Button_XPBack3
        '
        Me.Button_XPBack3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack3.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XPBack3.Location = New System.Drawing.Point(2184, 213)
        Me.Button_XPBack3.Name = "Button_XPBack3"
        Me.Button_XPBack3.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack3.TabIndex = 89
        Me.Button_XPBack3.UseVisualStyleBackColor = False
        '
        'Button_XPNext3
        '
        Me.Button_XPNext3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext3.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XPNext3.Location = New System.Drawing.Point(1826, 213)
        Me.Button_XPNext3.Name = "Button_XPNext3"
        Me.Button_XPNext3.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext3.TabIndex = 88
        Me.Button_XPNext3.UseVisualStyleBackColor = False
        '
        'Button_XPBack2
        '
        Me.Button_XPBack2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack2.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XPBack2.Location = New System.Drawing.Point(1520, 213)
        Me.Button_XPBack2.Name = "Button_XPBack2"
        Me.Button_XPBack2.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack2.TabIndex = 85
        Me.Button_XPBack2.UseVisualStyleBackColor = False
        '
        'Button_XP3
        '
        Me.Button_XP3.BackgroundImage = CType(resources.GetObject("Button_XP3.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP3.FlatAppearance.BorderSize = 0
        Me.Button_XP3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP3.Location = New System.Drawing.Point(1275, 0)
        Me.Button_XP3.Name = "Button_XP3"
        Me.Button_XP3.Size = New System.Drawing.Size(215, 279)
        Me.Button_XP3.TabIndex = 84
        Me.Button_XP3.UseVisualStyleBackColor = True
        '
        'Button_XPNext2
        '
        Me.Button_XPNext2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext2.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XPNext2.Location = New System.Drawing.Point(1190, 213)
        Me.Button_XPNext2.Name = "Button_XPNext2"
        Me.Button_XPNext2.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext2.TabIndex = 64
        Me.Button_XPNext2.UseVisualStyleBackColor = False
        '
        'Button_XPBack1
        '
        Me.Button_XPBack1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack1.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XPBack1.Location = New System.Drawing.Point(885, 213)
        Me.Button_XPBack1.Name = "Button_XPBack1"
        Me.Button_XPBack1.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack1.TabIndex = 62
        Me.Button_XPBack1.UseVisualStyleBackColor = False
        '
        'Button_XP2
        '
        Me.Button_XP2.BackgroundImage = CType(resources.GetObject("Button_XP2.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP2.FlatAppearance.BorderSize = 0
        Me.Button_XP2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP2.Location = New System.Drawing.Point(639, 4)
        Me.Button_XP2.Name = "Button_XP2"
        Me.Button_XP2.Size = New System.Drawing.Size(370, 200)
        Me.Button_XP2.TabIndex = 14
        Me.Button_XP2.UseVisualStyleBackColor = True
        '
        'Button_XPNext1
        '
        Me.Button_XPNext1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext1.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XPNext1.Location = New System.Drawing.Point(555, 213)
        Me.Button_XPNext1.Name = "Button_XPNext1"
        Me.Button_XPNext1.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext1.TabIndex = 13
        Me.Button_XPNext1.UseVisualStyleBackColor = False
        '
        'Panel_XPHelp2
        '
        Me.Panel_XPHelp2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_XPHelp2.Controls.Add(Me.Label_info)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR1)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext7)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR1)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext7)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR7)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR7)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRGoStart)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRGoStart)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR6)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext6)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext6)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR6)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack5)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack5)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR5)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext5)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext5)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR5)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack4)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack4)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext4)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext4)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR4)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR4)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack3)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext3)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack3)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext3)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR3)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack2)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack2)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR3)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack1)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext2)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext2)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR2)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack1)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext1)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR2)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext1)
        Me.Panel_XPHelp2.Location = New System.Drawing.Point(0, 0)
        Me.Panel_XPHelp2.Name = "Panel_XPHelp2"
        Me.Panel_XPHelp2.Size = New System.Drawing.Size(4459, 279)
        Me.Panel_XPHelp2.TabIndex = 115
        Me.Panel_XPHelp2.Visible = False
        '
        'Label_info
        '
        Me.Label_info.AutoSize = True
        Me.Label_info.Location = New System.Drawing.Point(34, 236)
        Me.Label_info.Name = "Label_info"
        Me.Label_info.Size = New System.Drawing.Size(365, 13)
        Me.Label_info.TabIndex = 118
        Me.Label_info.Text = "Ces images sont des exemples. Les outils de votre système seront différents."
        '
        'Label_XR1
        '
        Me.Label_XR1.AutoSize = True
        Me.Label_XR1.BackColor = System.Drawing.Color.White
        Me.Label_XR1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR1.Location = New System.Drawing.Point(364, 36)
        Me.Label_XR1.MaximumSize = New System.Drawing.Size(189, 10000)
        Me.Label_XR1.UseCompatibleTextRendering = True
        Me.Label_XR1.Name = "Label_XR1"
        Me.Label_XR1.Size = New System.Drawing.Size(186, 59)
        Me.Label_XR1.TabIndex = 116
        Me.Label_XR1.Text = "Voici les contrôles du volume d'enregistrement Windows XP ®."
        '
        'Label_XRNext7
        '
        Me.Label_XRNext7.AutoSize = True
        Me.Label_XRNext7.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext7.Location = New System.Drawing.Point(4263, 215)
        Me.Label_XRNext7.Name = "Label_XRNext7"
        Me.Label_XRNext7.Size = New System.Drawing.Size(99, 25)
        Me.Label_XRNext7.TabIndex = 113
        Me.Label_XRNext7.Text = "Siguiente"
        '
        'Button_XR1
        '
        Me.Button_XR1.BackgroundImage = CType(resources.GetObject("Button_XR1.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR1.FlatAppearance.BorderSize = 0
        Me.Button_XR1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR1.Location = New System.Drawing.Point(5, 4)
        Me.Button_XR1.Name = "Button_XR1"
        Me.Button_XR1.Size = New System.Drawing.Size(282, 219)
        Me.Button_XR1.TabIndex = 115
        Me.Button_XR1.UseVisualStyleBackColor = True
        '
        'Button_XRNext7
        '
        Me.Button_XRNext7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext7.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XRNext7.Location = New System.Drawing.Point(4365, 213)
        Me.Button_XRNext7.Name = "Button_XRNext7"
        Me.Button_XRNext7.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext7.TabIndex = 112
        Me.Button_XRNext7.UseVisualStyleBackColor = False
        '
        'Label_XR7
        '
        Me.Label_XR7.AutoSize = True
        Me.Label_XR7.BackColor = System.Drawing.Color.White
        Me.Label_XR7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR7.Location = New System.Drawing.Point(4124, 29)
        Me.Label_XR7.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XR7.UseCompatibleTextRendering = True
        Me.Label_XR7.Name = "Label_XR7"
        Me.Label_XR7.Size = New System.Drawing.Size(236, 97)
        Me.Label_XR7.TabIndex = 111
        Me.Label_XR7.Text = "(Amplification du microphone - suite)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliquez sur 'Ampli mic' ou 'Amplifi" & _
            "cation' et ensuite sur 'Fermer' pour activer l'amplification du microphone."
        '
        'Button_XR7
        '
        Me.Button_XR7.BackgroundImage = CType(resources.GetObject("Button_XR7.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR7.FlatAppearance.BorderSize = 0
        Me.Button_XR7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR7.Location = New System.Drawing.Point(3813, 14)
        Me.Button_XR7.Name = "Button_XR7"
        Me.Button_XR7.Size = New System.Drawing.Size(258, 250)
        Me.Button_XR7.TabIndex = 110
        Me.Button_XR7.UseVisualStyleBackColor = True
        '
        'Label_XRGoStart
        '
        Me.Label_XRGoStart.AutoSize = True
        Me.Label_XRGoStart.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRGoStart.Location = New System.Drawing.Point(4117, 215)
        Me.Label_XRGoStart.Name = "Label_XRGoStart"
        Me.Label_XRGoStart.Size = New System.Drawing.Size(92, 25)
        Me.Label_XRGoStart.TabIndex = 109
        Me.Label_XRGoStart.Text = "Otra vez"
        '
        'Button_XRGoStart
        '
        Me.Button_XRGoStart.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRGoStart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRGoStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRGoStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRGoStart.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XRGoStart.Location = New System.Drawing.Point(4074, 213)
        Me.Button_XRGoStart.Name = "Button_XRGoStart"
        Me.Button_XRGoStart.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRGoStart.TabIndex = 108
        Me.Button_XRGoStart.UseVisualStyleBackColor = False
        '
        'Label_XR6
        '
        Me.Label_XR6.AutoSize = True
        Me.Label_XR6.BackColor = System.Drawing.Color.White
        Me.Label_XR6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR6.Location = New System.Drawing.Point(3479, 15)
        Me.Label_XR6.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XR6.UseCompatibleTextRendering = True
        Me.Label_XR6.Name = "Label_XR6"
        Me.Label_XR6.Size = New System.Drawing.Size(249, 135)
        Me.Label_XR6.TabIndex = 107
        Me.Label_XR6.Text = resources.GetString("Label_XR6.Text")
        '
        'Label_XRNext6
        '
        Me.Label_XRNext6.AutoSize = True
        Me.Label_XRNext6.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext6.Location = New System.Drawing.Point(3648, 215)
        Me.Label_XRNext6.Name = "Label_XRNext6"
        Me.Label_XRNext6.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext6.TabIndex = 106
        Me.Label_XRNext6.Text = "Suite"
        '
        'Button_XRNext6
        '
        Me.Button_XRNext6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext6.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XRNext6.Location = New System.Drawing.Point(3730, 213)
        Me.Button_XRNext6.Name = "Button_XRNext6"
        Me.Button_XRNext6.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext6.TabIndex = 105
        Me.Button_XRNext6.UseVisualStyleBackColor = False
        '
        'Button_XR6
        '
        Me.Button_XR6.BackgroundImage = CType(resources.GetObject("Button_XR6.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR6.FlatAppearance.BorderSize = 0
        Me.Button_XR6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR6.Location = New System.Drawing.Point(3179, 9)
        Me.Button_XR6.Name = "Button_XR6"
        Me.Button_XR6.Size = New System.Drawing.Size(258, 200)
        Me.Button_XR6.TabIndex = 104
        Me.Button_XR6.UseVisualStyleBackColor = True
        '
        'Label_XRBack5
        '
        Me.Label_XRBack5.AutoSize = True
        Me.Label_XRBack5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack5.Location = New System.Drawing.Point(3475, 215)
        Me.Label_XRBack5.Name = "Label_XRBack5"
        Me.Label_XRBack5.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack5.TabIndex = 103
        Me.Label_XRBack5.Text = "Retour"
        '
        'Button_XRBack5
        '
        Me.Button_XRBack5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack5.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XRBack5.Location = New System.Drawing.Point(3425, 213)
        Me.Button_XRBack5.Name = "Button_XRBack5"
        Me.Button_XRBack5.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack5.TabIndex = 102
        Me.Button_XRBack5.UseVisualStyleBackColor = False
        '
        'Label_XR5
        '
        Me.Label_XR5.AutoSize = True
        Me.Label_XR5.BackColor = System.Drawing.Color.White
        Me.Label_XR5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR5.Location = New System.Drawing.Point(2836, 28)
        Me.Label_XR5.MaximumSize = New System.Drawing.Size(300, 10000)
        Me.Label_XR5.UseCompatibleTextRendering = True
        Me.Label_XR5.Name = "Label_XR5"
        Me.Label_XR5.Size = New System.Drawing.Size(299, 135)
        Me.Label_XR5.TabIndex = 101
        Me.Label_XR5.Text = resources.GetString("Label_XR5.Text")
        '
        'Label_XRNext5
        '
        Me.Label_XRNext5.AutoSize = True
        Me.Label_XRNext5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext5.Location = New System.Drawing.Point(3020, 215)
        Me.Label_XRNext5.Name = "Label_XRNext5"
        Me.Label_XRNext5.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext5.TabIndex = 100
        Me.Label_XRNext5.Text = "Suite"
        '
        'Button_XRNext5
        '
        Me.Button_XRNext5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext5.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XRNext5.Location = New System.Drawing.Point(3095, 213)
        Me.Button_XRNext5.Name = "Button_XRNext5"
        Me.Button_XRNext5.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext5.TabIndex = 99
        Me.Button_XRNext5.UseVisualStyleBackColor = False
        '
        'Button_XR5
        '
        Me.Button_XR5.BackgroundImage = CType(resources.GetObject("Button_XR5.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR5.FlatAppearance.BorderSize = 0
        Me.Button_XR5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR5.Location = New System.Drawing.Point(2546, 9)
        Me.Button_XR5.Name = "Button_XR5"
        Me.Button_XR5.Size = New System.Drawing.Size(258, 200)
        Me.Button_XR5.TabIndex = 98
        Me.Button_XR5.UseVisualStyleBackColor = True
        '
        'Label_XRBack4
        '
        Me.Label_XRBack4.AutoSize = True
        Me.Label_XRBack4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack4.Location = New System.Drawing.Point(2730, 215)
        Me.Label_XRBack4.Name = "Label_XRBack4"
        Me.Label_XRBack4.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack4.TabIndex = 97
        Me.Label_XRBack4.Text = "Retour"
        '
        'Button_XRBack4
        '
        Me.Button_XRBack4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack4.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XRBack4.Location = New System.Drawing.Point(2820, 213)
        Me.Button_XRBack4.Name = "Button_XRBack4"
        Me.Button_XRBack4.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack4.TabIndex = 96
        Me.Button_XRBack4.UseVisualStyleBackColor = False
        '
        'Label_XRNext4
        '
        Me.Label_XRNext4.AutoSize = True
        Me.Label_XRNext4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext4.Location = New System.Drawing.Point(2385, 215)
        Me.Label_XRNext4.Name = "Label_XRNext4"
        Me.Label_XRNext4.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext4.TabIndex = 95
        Me.Label_XRNext4.Text = "Suite"
        '
        'Button_XRNext4
        '
        Me.Button_XRNext4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext4.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XRNext4.Location = New System.Drawing.Point(2460, 213)
        Me.Button_XRNext4.Name = "Button_XRNext4"
        Me.Button_XRNext4.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext4.TabIndex = 94
        Me.Button_XRNext4.UseVisualStyleBackColor = False
        '
        'Label_XR4
        '
        Me.Label_XR4.AutoSize = True
        Me.Label_XR4.BackColor = System.Drawing.Color.White
        Me.Label_XR4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR4.Location = New System.Drawing.Point(2215, 36)
        Me.Label_XR4.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XR4.UseCompatibleTextRendering = True
        Me.Label_XR4.Name = "Label_XR4"
        Me.Label_XR4.Size = New System.Drawing.Size(243, 135)
        Me.Label_XR4.TabIndex = 93
        Me.Label_XR4.Text = resources.GetString("Label_XR4.Text")
        '
        'Button_XR4
        '
        Me.Button_XR4.BackgroundImage = CType(resources.GetObject("Button_XR4.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR4.FlatAppearance.BorderSize = 0
        Me.Button_XR4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR4.Location = New System.Drawing.Point(1907, 0)
        Me.Button_XR4.Name = "Button_XR4"
        Me.Button_XR4.Size = New System.Drawing.Size(218, 279)
        Me.Button_XR4.TabIndex = 92
        Me.Button_XR4.UseVisualStyleBackColor = True
        '
        'Label_XRBack3
        '
        Me.Label_XRBack3.AutoSize = True
        Me.Label_XRBack3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack3.Location = New System.Drawing.Point(2236, 215)
        Me.Label_XRBack3.Name = "Label_XRBack3"
        Me.Label_XRBack3.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack3.TabIndex = 91
        Me.Label_XRBack3.Text = "Retour"
        '
        'Label_XRNext3
        '
        Me.Label_XRNext3.AutoSize = True
        Me.Label_XRNext3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext3.Location = New System.Drawing.Point(1750, 215)
        Me.Label_XRNext3.Name = "Label_XRNext3"
        Me.Label_XRNext3.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext3.TabIndex = 90
        Me.Label_XRNext3.Text = "Suite"
        '
        'Button_XRBack3
        '
        Me.Button_XRBack3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack3.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XRBack3.Location = New System.Drawing.Point(2184, 213)
        Me.Button_XRBack3.Name = "Button_XRBack3"
        Me.Button_XRBack3.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack3.TabIndex = 89
        Me.Button_XRBack3.UseVisualStyleBackColor = False
        '
        'Button_XRNext3
        '
        Me.Button_XRNext3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext3.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XRNext3.Location = New System.Drawing.Point(1826, 213)
        Me.Button_XRNext3.Name = "Button_XRNext3"
        Me.Button_XRNext3.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext3.TabIndex = 88
        Me.Button_XRNext3.UseVisualStyleBackColor = False
        '
        'Label_XR3
        '
        Me.Label_XR3.AutoSize = True
        Me.Label_XR3.BackColor = System.Drawing.Color.White
        Me.Label_XR3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR3.Location = New System.Drawing.Point(1554, 9)
        Me.Label_XR3.MaximumSize = New System.Drawing.Size(300, 10000)
        Me.Label_XR3.UseCompatibleTextRendering = True
        Me.Label_XR3.Name = "Label_XR3"
        Me.Label_XR3.Size = New System.Drawing.Size(296, 173)
        Me.Label_XR3.TabIndex = 87
        Me.Label_XR3.Text = resources.GetString("Label_XR3.Text")
        '
        'Label_XRBack2
        '
        Me.Label_XRBack2.AutoSize = True
        Me.Label_XRBack2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack2.Location = New System.Drawing.Point(1584, 213)
        Me.Label_XRBack2.Name = "Label_XRBack2"
        Me.Label_XRBack2.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack2.TabIndex = 86
        Me.Label_XRBack2.Text = "Retour"
        '
        'Button_XRBack2
        '
        Me.Button_XRBack2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack2.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XRBack2.Location = New System.Drawing.Point(1520, 213)
        Me.Button_XRBack2.Name = "Button_XRBack2"
        Me.Button_XRBack2.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack2.TabIndex = 85
        Me.Button_XRBack2.UseVisualStyleBackColor = False
        '
        'Button_XR3
        '
        Me.Button_XR3.BackgroundImage = CType(resources.GetObject("Button_XR3.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR3.FlatAppearance.BorderSize = 0
        Me.Button_XR3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR3.Location = New System.Drawing.Point(1275, 0)
        Me.Button_XR3.Name = "Button_XR3"
        Me.Button_XR3.Size = New System.Drawing.Size(218, 279)
        Me.Button_XR3.TabIndex = 84
        Me.Button_XR3.UseVisualStyleBackColor = True
        '
        'Label_XRBack1
        '
        Me.Label_XRBack1.AutoSize = True
        Me.Label_XRBack1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack1.Location = New System.Drawing.Point(793, 215)
        Me.Label_XRBack1.Name = "Label_XRBack1"
        Me.Label_XRBack1.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack1.TabIndex = 83
        Me.Label_XRBack1.Text = "Retour"
        '
        'Label_XRNext2
        '
        Me.Label_XRNext2.AutoSize = True
        Me.Label_XRNext2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext2.Location = New System.Drawing.Point(1115, 215)
        Me.Label_XRNext2.Name = "Label_XRNext2"
        Me.Label_XRNext2.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext2.TabIndex = 65
        Me.Label_XRNext2.Text = "Suite"
        '
        'Button_XRNext2
        '
        Me.Button_XRNext2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext2.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XRNext2.Location = New System.Drawing.Point(1190, 213)
        Me.Button_XRNext2.Name = "Button_XRNext2"
        Me.Button_XRNext2.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext2.TabIndex = 64
        Me.Button_XRNext2.UseVisualStyleBackColor = False
        '
        'Label_XR2
        '
        Me.Label_XR2.AutoSize = True
        Me.Label_XR2.BackColor = System.Drawing.Color.White
        Me.Label_XR2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR2.Location = New System.Drawing.Point(969, 36)
        Me.Label_XR2.MaximumSize = New System.Drawing.Size(189, 10000)
        Me.Label_XR2.UseCompatibleTextRendering = True
        Me.Label_XR2.Name = "Label_XR2"
        Me.Label_XR2.Size = New System.Drawing.Size(166, 97)
        Me.Label_XR2.TabIndex = 63
        Me.Label_XR2.Text = "Si vous ne voyez pas le contrôle de volume 'Microphone', cliquez sur 'Propriétés'" & _
            " dans le menu 'Options'."
        '
        'Button_XRBack1
        '
        Me.Button_XRBack1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack1.Image = Global.EvreNor.My.Resources.Resources.Left
        Me.Button_XRBack1.Location = New System.Drawing.Point(885, 213)
        Me.Button_XRBack1.Name = "Button_XRBack1"
        Me.Button_XRBack1.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack1.TabIndex = 62
        Me.Button_XRBack1.UseVisualStyleBackColor = False
        '
        'Label_XRNext1
        '
        Me.Label_XRNext1.AutoSize = True
        Me.Label_XRNext1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext1.Location = New System.Drawing.Point(480, 215)
        Me.Label_XRNext1.Name = "Label_XRNext1"
        Me.Label_XRNext1.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext1.TabIndex = 16
        Me.Label_XRNext1.Text = "Suite"
        '
        'Button_XR2
        '
        Me.Button_XR2.BackgroundImage = CType(resources.GetObject("Button_XR2.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR2.FlatAppearance.BorderSize = 0
        Me.Button_XR2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR2.Location = New System.Drawing.Point(636, 4)
        Me.Button_XR2.Name = "Button_XR2"
        Me.Button_XR2.Size = New System.Drawing.Size(258, 200)
        Me.Button_XR2.TabIndex = 14
        Me.Button_XR2.UseVisualStyleBackColor = True
        '
        'Button_XRNext1
        '
        Me.Button_XRNext1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext1.Image = Global.EvreNor.My.Resources.Resources.Right
        Me.Button_XRNext1.Location = New System.Drawing.Point(555, 213)
        Me.Button_XRNext1.Name = "Button_XRNext1"
        Me.Button_XRNext1.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext1.TabIndex = 13
        Me.Button_XRNext1.UseVisualStyleBackColor = False
        '
        'RecordingHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(631, 313)
        Me.Controls.Add(Me.Panel_XPHelp2)
        Me.Controls.Add(Me.Panel_XPHelp1)
        Me.Controls.Add(Me.Panel_Help)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 440)
        Me.MaximizeBox = False
        Me.Name = "RecordingHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Aide"
        Me.TopMost = True
        Me.Panel_Help.ResumeLayout(False)
        Me.Panel_Help.PerformLayout()
        Me.Panel_XPHelp1.ResumeLayout(False)
        Me.Panel_XPHelp1.PerformLayout()
        Me.Panel_XPHelp2.ResumeLayout(False)
        Me.Panel_XPHelp2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
