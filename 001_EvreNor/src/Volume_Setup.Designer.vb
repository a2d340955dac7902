<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Volume_Setup
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer



    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Volume_Setup))
        Me.ListBox_Mixers = New System.Windows.Forms.ListBox()
        Me.ListBox_DestLines = New System.Windows.Forms.ListBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Process_Win7Record = New System.Diagnostics.Process()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Timer_SetControls = New System.Windows.Forms.Timer(Me.components)
        Me.Label_Mute = New System.Windows.Forms.Label()
        Me.Process_Win7Playback = New System.Diagnostics.Process()
        Me.Timer_VolWindow = New System.Windows.Forms.Timer(Me.components)
        Me.Label_RecordingInstructions = New System.Windows.Forms.Label()
        Me.TrackBar_Test = New System.Windows.Forms.TrackBar()
        Me.Label_LS1 = New System.Windows.Forms.Label()
        Me.Label_LS2 = New System.Windows.Forms.Label()
        Me.Button_Select = New System.Windows.Forms.Button()
        Me.Label_Primary = New System.Windows.Forms.Label()
        Me.Label_Secondary = New System.Windows.Forms.Label()
        Me.Label_Test_Instruction = New System.Windows.Forms.Label()
        Me.Timer_CloseStart = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox_Test = New System.Windows.Forms.CheckBox()
        Me.Label_Instructions = New System.Windows.Forms.Label()
        Me.Button_Continue = New System.Windows.Forms.Button()
        Me.Label_Box1 = New System.Windows.Forms.Label()
        Me.Label_Box2 = New System.Windows.Forms.Label()
        Me.Label_Selection = New System.Windows.Forms.Label()
        Me.Panel_Inputs = New System.Windows.Forms.Panel()
        Me.Label_PlugOrder = New System.Windows.Forms.Label()
        Me.Label_FrontPhones = New System.Windows.Forms.Label()
        Me.Label_DualInput = New System.Windows.Forms.Label()
        Me.Button_DualInput = New System.Windows.Forms.Button()
        Me.Label_Microphone = New System.Windows.Forms.Label()
        Me.Label_LineIn = New System.Windows.Forms.Label()
        Me.Label_Earphones = New System.Windows.Forms.Label()
        Me.Button_Inputs = New System.Windows.Forms.Button()
        Me.Button_Plugs = New System.Windows.Forms.Button()
        Me.Button_Record = New System.Windows.Forms.Button()
        Me.Button_Play = New System.Windows.Forms.Button()
        Me.Button_Fail = New System.Windows.Forms.Button()
        Me.Label_Instructions2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button_Examples = New System.Windows.Forms.Button()
        Me.LightOff = New System.Windows.Forms.Button()
        Me.Button_Quit = New System.Windows.Forms.Button()
        Me.Label_Device = New System.Windows.Forms.Label()
        Me.Label_DeviceToSelect = New System.Windows.Forms.Label()
        Me.Label_Test = New System.Windows.Forms.Label()
        Me.Button_RunSound = New System.Windows.Forms.Button()
        Me.Button_Picture = New System.Windows.Forms.Button()
        Me.LightOn = New System.Windows.Forms.Button()
        Me.Button_Skip = New System.Windows.Forms.Button()
        Me.Timer_MuteOff = New System.Windows.Forms.Timer(Me.components)
        Me.LinkLabel_Video = New System.Windows.Forms.LinkLabel()
        Me.Process_Win7Play = New System.Diagnostics.Process()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_Test, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Inputs.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox_Mixers
        '
        Me.ListBox_Mixers.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox_Mixers.FormattingEnabled = True
        Me.ListBox_Mixers.Location = New System.Drawing.Point(18, 28)
        Me.ListBox_Mixers.Name = "ListBox_Mixers"
        Me.ListBox_Mixers.Size = New System.Drawing.Size(203, 95)
        Me.ListBox_Mixers.TabIndex = 0
        Me.ListBox_Mixers.Visible = False
        '
        'ListBox_DestLines
        '
        Me.ListBox_DestLines.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox_DestLines.FormattingEnabled = True
        Me.ListBox_DestLines.Location = New System.Drawing.Point(236, 28)
        Me.ListBox_DestLines.Name = "ListBox_DestLines"
        Me.ListBox_DestLines.Size = New System.Drawing.Size(203, 95)
        Me.ListBox_DestLines.TabIndex = 1
        Me.ListBox_DestLines.Visible = False
        '
        'TrackBar1
        '
        Me.TrackBar1.Enabled = False
        Me.TrackBar1.Location = New System.Drawing.Point(12, 266)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(318, 45)
        Me.TrackBar1.TabIndex = 5
        Me.TrackBar1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(331, 254)
        Me.Label1.UseCompatibleTextRendering = True
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 15)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "0"
        Me.Label1.Visible = False
        '
        'Process_Win7Record
        '
        Me.Process_Win7Record.StartInfo.Arguments = "shell32.dll,Control_RunDLL mmsys.cpl,,1"
        Me.Process_Win7Record.StartInfo.Domain = ""
        Me.Process_Win7Record.StartInfo.FileName = "rundll32.exe"
        Me.Process_Win7Record.StartInfo.LoadUserProfile = False
        Me.Process_Win7Record.StartInfo.Password = Nothing
        Me.Process_Win7Record.StartInfo.StandardErrorEncoding = Nothing
        Me.Process_Win7Record.StartInfo.StandardOutputEncoding = Nothing
        Me.Process_Win7Record.StartInfo.UserName = ""
        Me.Process_Win7Record.SynchronizingObject = Me
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(332, 277)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox1.TabIndex = 13
        Me.CheckBox1.Text = "Muet"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Timer_SetControls
        '
        '
        'Label_Mute
        '
        Me.Label_Mute.AutoSize = True
        Me.Label_Mute.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Mute.Location = New System.Drawing.Point(332, 234)
        Me.Label_Mute.UseCompatibleTextRendering = True
        Me.Label_Mute.Name = "Label_Mute"
        Me.Label_Mute.Size = New System.Drawing.Size(40, 15)
        Me.Label_Mute.TabIndex = 16
        Me.Label_Mute.Text = "MUET"
        Me.Label_Mute.Visible = False
        '
        'Process_Win7Playback
        '
        Me.Process_Win7Playback.StartInfo.Domain = ""
        Me.Process_Win7Playback.StartInfo.FileName = "sndvol.exe"
        Me.Process_Win7Playback.StartInfo.LoadUserProfile = False
        Me.Process_Win7Playback.StartInfo.Password = Nothing
        Me.Process_Win7Playback.StartInfo.StandardErrorEncoding = Nothing
        Me.Process_Win7Playback.StartInfo.StandardOutputEncoding = Nothing
        Me.Process_Win7Playback.StartInfo.UserName = ""
        Me.Process_Win7Playback.SynchronizingObject = Me
        '
        'Timer_VolWindow
        '
        '
        'Label_RecordingInstructions
        '
        Me.Label_RecordingInstructions.AutoSize = True
        Me.Label_RecordingInstructions.BackColor = System.Drawing.Color.White
        Me.Label_RecordingInstructions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_RecordingInstructions.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RecordingInstructions.Location = New System.Drawing.Point(452, 4)
        Me.Label_RecordingInstructions.MaximumSize = New System.Drawing.Size(545, 10000)
        Me.Label_RecordingInstructions.UseCompatibleTextRendering = True
        Me.Label_RecordingInstructions.Name = "Label_RecordingInstructions"
        Me.Label_RecordingInstructions.Size = New System.Drawing.Size(544, 268)
        Me.Label_RecordingInstructions.TabIndex = 18
        Me.Label_RecordingInstructions.Text = resources.GetString("Label_RecordingInstructions.Text")
        Me.Label_RecordingInstructions.Visible = False
        '
        'TrackBar_Test
        '
        Me.TrackBar_Test.Enabled = False
        Me.TrackBar_Test.Location = New System.Drawing.Point(12, 178)
        Me.TrackBar_Test.Maximum = 100
        Me.TrackBar_Test.Name = "TrackBar_Test"
        Me.TrackBar_Test.Size = New System.Drawing.Size(318, 45)
        Me.TrackBar_Test.SmallChange = 10
        Me.TrackBar_Test.TabIndex = 100
        Me.TrackBar_Test.TickFrequency = 10
        Me.TrackBar_Test.Visible = False
        '
        'Label_LS1
        '
        Me.Label_LS1.AutoSize = True
        Me.Label_LS1.BackColor = System.Drawing.Color.White
        Me.Label_LS1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_LS1.Location = New System.Drawing.Point(18, 9)
        Me.Label_LS1.Name = "Label_LS1"
        Me.Label_LS1.Size = New System.Drawing.Size(78, 15)
        Me.Label_LS1.TabIndex = 107
        Me.Label_LS1.Text = "Line selected: "
        Me.Label_LS1.Visible = False
        '
        'Label_LS2
        '
        Me.Label_LS2.AutoSize = True
        Me.Label_LS2.BackColor = System.Drawing.Color.White
        Me.Label_LS2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_LS2.Location = New System.Drawing.Point(236, 9)
        Me.Label_LS2.Name = "Label_LS2"
        Me.Label_LS2.Size = New System.Drawing.Size(78, 15)
        Me.Label_LS2.TabIndex = 108
        Me.Label_LS2.Text = "Line selected: "
        Me.Label_LS2.Visible = False
        '
        'Button_Select
        '
        Me.Button_Select.AutoSize = True
        Me.Button_Select.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Select.BackColor = System.Drawing.Color.IndianRed
        Me.Button_Select.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Select.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Select.Font = New System.Drawing.Font("Georgia", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Select.Location = New System.Drawing.Point(230, 239)
        Me.Button_Select.Name = "Button_Select"
        Me.Button_Select.Size = New System.Drawing.Size(84, 25)
        Me.Button_Select.TabIndex = 109
        Me.Button_Select.Text = "Sélectionner"
        Me.Button_Select.UseVisualStyleBackColor = False
        Me.Button_Select.Visible = False
        '
        'Label_Primary
        '
        Me.Label_Primary.AutoSize = True
        Me.Label_Primary.Location = New System.Drawing.Point(14, 252)
        Me.Label_Primary.Name = "Label_Primary"
        Me.Label_Primary.Size = New System.Drawing.Size(91, 13)
        Me.Label_Primary.TabIndex = 110
        Me.Label_Primary.Text = "(Contrôle primaire)"
        Me.Label_Primary.Visible = False
        '
        'Label_Secondary
        '
        Me.Label_Secondary.AutoSize = True
        Me.Label_Secondary.Location = New System.Drawing.Point(14, 302)
        Me.Label_Secondary.Name = "Label_Secondary"
        Me.Label_Secondary.Size = New System.Drawing.Size(117, 13)
        Me.Label_Secondary.TabIndex = 111
        Me.Label_Secondary.Text = "(Contrôles secondaires)"
        Me.Label_Secondary.Visible = False
        '
        'Label_Test_Instruction
        '
        Me.Label_Test_Instruction.AutoSize = True
        Me.Label_Test_Instruction.Location = New System.Drawing.Point(14, 164)
        Me.Label_Test_Instruction.Name = "Label_Test_Instruction"
        Me.Label_Test_Instruction.Size = New System.Drawing.Size(210, 13)
        Me.Label_Test_Instruction.TabIndex = 112
        Me.Label_Test_Instruction.Text = "Tester contrôle du volume lecture principal."
        Me.Label_Test_Instruction.Visible = False
        '
        'Timer_CloseStart
        '
        Me.Timer_CloseStart.Interval = 1000
        '
        'CheckBox_Test
        '
        Me.CheckBox_Test.AutoSize = True
        Me.CheckBox_Test.Enabled = False
        Me.CheckBox_Test.Location = New System.Drawing.Point(332, 190)
        Me.CheckBox_Test.Name = "CheckBox_Test"
        Me.CheckBox_Test.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox_Test.TabIndex = 113
        Me.CheckBox_Test.Text = "Muet"
        Me.CheckBox_Test.UseVisualStyleBackColor = True
        Me.CheckBox_Test.Visible = False
        '
        'Label_Instructions
        '
        Me.Label_Instructions.AutoSize = True
        Me.Label_Instructions.BackColor = System.Drawing.Color.White
        Me.Label_Instructions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Instructions.Location = New System.Drawing.Point(6, 5)
        Me.Label_Instructions.MaximumSize = New System.Drawing.Size(320, 10000)
        Me.Label_Instructions.UseCompatibleTextRendering = True
        Me.Label_Instructions.Name = "Label_Instructions"
        Me.Label_Instructions.Size = New System.Drawing.Size(320, 107)
        Me.Label_Instructions.TabIndex = 114
        Me.Label_Instructions.Text = "Servez_vous du contrôle de volume et de la case 'Muet' ci-dessous. (Ces contrôles" & _
            " doivent activer ceux de Windows ® en face.) Ensuite cliquez sur le bouton 'Suit" & _
            "e' ci dessous."
        '
        'Button_Continue
        '
        Me.Button_Continue.AutoSize = True
        Me.Button_Continue.BackColor = System.Drawing.Color.IndianRed
        Me.Button_Continue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Continue.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Continue.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Continue.Location = New System.Drawing.Point(17, 211)
        Me.Button_Continue.Name = "Button_Continue"
        Me.Button_Continue.Size = New System.Drawing.Size(75, 33)
        Me.Button_Continue.TabIndex = 115
        Me.Button_Continue.Text = "Suite"
        Me.Button_Continue.UseVisualStyleBackColor = False
        '
        'Label_Box1
        '
        Me.Label_Box1.AutoSize = True
        Me.Label_Box1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Box1.Location = New System.Drawing.Point(1, 8)
        Me.Label_Box1.Name = "Label_Box1"
        Me.Label_Box1.Size = New System.Drawing.Size(19, 21)
        Me.Label_Box1.TabIndex = 116
        Me.Label_Box1.Text = "1"
        Me.Label_Box1.Visible = False
        '
        'Label_Box2
        '
        Me.Label_Box2.AutoSize = True
        Me.Label_Box2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Box2.Location = New System.Drawing.Point(219, 9)
        Me.Label_Box2.Name = "Label_Box2"
        Me.Label_Box2.Size = New System.Drawing.Size(19, 21)
        Me.Label_Box2.TabIndex = 117
        Me.Label_Box2.Text = "2"
        Me.Label_Box2.Visible = False
        '
        'Label_Selection
        '
        Me.Label_Selection.AutoSize = True
        Me.Label_Selection.BackColor = System.Drawing.Color.White
        Me.Label_Selection.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Selection.Location = New System.Drawing.Point(18, 152)
        Me.Label_Selection.Name = "Label_Selection"
        Me.Label_Selection.Size = New System.Drawing.Size(85, 15)
        Me.Label_Selection.TabIndex = 118
        Me.Label_Selection.Text = "Label_Selection"
        Me.Label_Selection.UseCompatibleTextRendering = True
        Me.Label_Selection.Visible = False
        '
        'Panel_Inputs
        '
        Me.Panel_Inputs.BackColor = System.Drawing.Color.White
        Me.Panel_Inputs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_Inputs.Controls.Add(Me.Label_PlugOrder)
        Me.Panel_Inputs.Controls.Add(Me.Label_FrontPhones)
        Me.Panel_Inputs.Controls.Add(Me.Label_DualInput)
        Me.Panel_Inputs.Controls.Add(Me.Button_DualInput)
        Me.Panel_Inputs.Controls.Add(Me.Label_Microphone)
        Me.Panel_Inputs.Controls.Add(Me.Label_LineIn)
        Me.Panel_Inputs.Controls.Add(Me.Label_Earphones)
        Me.Panel_Inputs.Controls.Add(Me.Button_Inputs)
        Me.Panel_Inputs.Controls.Add(Me.Button_Plugs)
        Me.Panel_Inputs.Location = New System.Drawing.Point(563, 20)
        Me.Panel_Inputs.Name = "Panel_Inputs"
        Me.Panel_Inputs.Size = New System.Drawing.Size(424, 430)
        Me.Panel_Inputs.TabIndex = 120
        '
        'Label_PlugOrder
        '
        Me.Label_PlugOrder.AutoSize = True
        Me.Label_PlugOrder.Location = New System.Drawing.Point(23, 222)
        Me.Label_PlugOrder.Name = "Label_PlugOrder"
        Me.Label_PlugOrder.Size = New System.Drawing.Size(311, 13)
        Me.Label_PlugOrder.TabIndex = 9
        Me.Label_PlugOrder.Text = "(La disposition exacte des prises varie selon le type d'ordinateur.)"
        '
        'Label_FrontPhones
        '
        Me.Label_FrontPhones.AutoSize = True
        Me.Label_FrontPhones.Location = New System.Drawing.Point(23, 248)
        Me.Label_FrontPhones.MaximumSize = New System.Drawing.Size(375, 1000)
        Me.Label_FrontPhones.UseCompatibleTextRendering = True
        Me.Label_FrontPhones.Name = "Label_FrontPhones"
        Me.Label_FrontPhones.Size = New System.Drawing.Size(374, 13)
        Me.Label_FrontPhones.TabIndex = 8
        Me.Label_FrontPhones.Text = "Certains systèmes exigent que le casque soit branché à l'avant de l'ordinateur."
        '
        'Label_DualInput
        '
        Me.Label_DualInput.AutoSize = True
        Me.Label_DualInput.Location = New System.Drawing.Point(192, 280)
        Me.Label_DualInput.MaximumSize = New System.Drawing.Size(181, 10000)
        Me.Label_DualInput.UseCompatibleTextRendering = True
        Me.Label_DualInput.Name = "Label_DualInput"
        Me.Label_DualInput.Size = New System.Drawing.Size(181, 91)
        Me.Label_DualInput.TabIndex = 7
        Me.Label_DualInput.Text = resources.GetString("Label_DualInput.Text")
        '
        'Button_DualInput
        '
        Me.Button_DualInput.BackgroundImage = CType(resources.GetObject("Button_DualInput.BackgroundImage"), System.Drawing.Image)
        Me.Button_DualInput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_DualInput.Enabled = False
        Me.Button_DualInput.FlatAppearance.BorderSize = 0
        Me.Button_DualInput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_DualInput.Location = New System.Drawing.Point(51, 280)
        Me.Button_DualInput.Name = "Button_DualInput"
        Me.Button_DualInput.Size = New System.Drawing.Size(116, 74)
        Me.Button_DualInput.TabIndex = 6
        Me.Button_DualInput.UseVisualStyleBackColor = True
        '
        'Label_Microphone
        '
        Me.Label_Microphone.AutoSize = True
        Me.Label_Microphone.Location = New System.Drawing.Point(323, 162)
        Me.Label_Microphone.Name = "Label_Microphone"
        Me.Label_Microphone.Size = New System.Drawing.Size(63, 13)
        Me.Label_Microphone.TabIndex = 5
        Me.Label_Microphone.Text = "Microphone"
        '
        'Label_LineIn
        '
        Me.Label_LineIn.AutoSize = True
        Me.Label_LineIn.Location = New System.Drawing.Point(323, 105)
        Me.Label_LineIn.Name = "Label_LineIn"
        Me.Label_LineIn.Size = New System.Drawing.Size(92, 13)
        Me.Label_LineIn.TabIndex = 4
        Me.Label_LineIn.Text = "Entrée ligne (aux.)"
        '
        'Label_Earphones
        '
        Me.Label_Earphones.AutoSize = True
        Me.Label_Earphones.Location = New System.Drawing.Point(323, 48)
        Me.Label_Earphones.Name = "Label_Earphones"
        Me.Label_Earphones.Size = New System.Drawing.Size(43, 13)
        Me.Label_Earphones.TabIndex = 3
        Me.Label_Earphones.Text = "Casque"
        '
        'Button_Inputs
        '
        Me.Button_Inputs.BackgroundImage = CType(resources.GetObject("Button_Inputs.BackgroundImage"), System.Drawing.Image)
        Me.Button_Inputs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Inputs.Enabled = False
        Me.Button_Inputs.FlatAppearance.BorderSize = 0
        Me.Button_Inputs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Inputs.Location = New System.Drawing.Point(233, 28)
        Me.Button_Inputs.Name = "Button_Inputs"
        Me.Button_Inputs.Size = New System.Drawing.Size(73, 171)
        Me.Button_Inputs.TabIndex = 2
        Me.Button_Inputs.UseVisualStyleBackColor = True
        '
        'Button_Plugs
        '
        Me.Button_Plugs.BackgroundImage = CType(resources.GetObject("Button_Plugs.BackgroundImage"), System.Drawing.Image)
        Me.Button_Plugs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Plugs.Enabled = False
        Me.Button_Plugs.FlatAppearance.BorderSize = 0
        Me.Button_Plugs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Plugs.Location = New System.Drawing.Point(17, 16)
        Me.Button_Plugs.Name = "Button_Plugs"
        Me.Button_Plugs.Size = New System.Drawing.Size(190, 195)
        Me.Button_Plugs.TabIndex = 1
        Me.Button_Plugs.UseVisualStyleBackColor = True
        '
        'Button_Record
        '
        Me.Button_Record.AutoSize = True
        Me.Button_Record.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Record.BackColor = System.Drawing.Color.IndianRed
        Me.Button_Record.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Record.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Record.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Record.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Record.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Record.Location = New System.Drawing.Point(540, 320)
        Me.Button_Record.Name = "Button_Record"
        Me.Button_Record.Size = New System.Drawing.Size(120, 33)
        Me.Button_Record.TabIndex = 121
        Me.Button_Record.Text = "Enregistrer"
        Me.Button_Record.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Record.UseVisualStyleBackColor = False
        Me.Button_Record.Visible = False
        '
        'Button_Play
        '
        Me.Button_Play.AutoSize = True
        Me.Button_Play.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Play.BackColor = System.Drawing.Color.IndianRed
        Me.Button_Play.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Play.Enabled = False
        Me.Button_Play.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Play.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Play.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Play.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Play.Location = New System.Drawing.Point(790, 320)
        Me.Button_Play.Name = "Button_Play"
        Me.Button_Play.Size = New System.Drawing.Size(85, 33)
        Me.Button_Play.TabIndex = 122
        Me.Button_Play.Text = "Lecture"
        Me.Button_Play.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Play.UseVisualStyleBackColor = False
        Me.Button_Play.Visible = False
        '
        'Button_Fail
        '
        Me.Button_Fail.AutoSize = True
        Me.Button_Fail.BackColor = System.Drawing.Color.IndianRed
        Me.Button_Fail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Fail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Fail.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Fail.Location = New System.Drawing.Point(520, 320)
        Me.Button_Fail.Name = "Button_Fail"
        Me.Button_Fail.Size = New System.Drawing.Size(75, 33)
        Me.Button_Fail.TabIndex = 127
        Me.Button_Fail.Text = "Echec"
        Me.Button_Fail.UseVisualStyleBackColor = False
        Me.Button_Fail.Visible = False
        '
        'Label_Instructions2
        '
        Me.Label_Instructions2.AutoSize = True
        Me.Label_Instructions2.BackColor = System.Drawing.Color.White
        Me.Label_Instructions2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Instructions2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Instructions2.Location = New System.Drawing.Point(18, 338)
        Me.Label_Instructions2.MaximumSize = New System.Drawing.Size(320, 10000)
        Me.Label_Instructions2.UseCompatibleTextRendering = True
        Me.Label_Instructions2.Name = "Label_Instructions2"
        Me.Label_Instructions2.Size = New System.Drawing.Size(316, 65)
        Me.Label_Instructions2.TabIndex = 129
        Me.Label_Instructions2.Text = "Suivez toutes les instructions affichées ci-dessous. Cliquez sur le bouton 'Suite" & _
            "' pour afficher l'étape suivante."
        Me.Label_Instructions2.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button_Examples
        '
        Me.Button_Examples.AutoSize = True
        Me.Button_Examples.BackColor = System.Drawing.Color.IndianRed
        Me.Button_Examples.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Examples.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Examples.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Examples.Location = New System.Drawing.Point(819, 320)
        Me.Button_Examples.Name = "Button_Examples"
        Me.Button_Examples.Size = New System.Drawing.Size(101, 33)
        Me.Button_Examples.TabIndex = 130
        Me.Button_Examples.Text = "Exemples"
        Me.Button_Examples.UseVisualStyleBackColor = False
        Me.Button_Examples.Visible = False
        '
        'LightOff
        '
        Me.LightOff.BackgroundImage = CType(resources.GetObject("LightOff.BackgroundImage"), System.Drawing.Image)
        Me.LightOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOff.Enabled = False
        Me.LightOff.FlatAppearance.BorderSize = 0
        Me.LightOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOff.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LightOff.Location = New System.Drawing.Point(5, 7)
        Me.LightOff.Name = "LightOff"
        Me.LightOff.Size = New System.Drawing.Size(94, 94)
        Me.LightOff.TabIndex = 99
        Me.LightOff.UseVisualStyleBackColor = True
        Me.LightOff.Visible = False
        '
        'Button_Quit
        '
        Me.Button_Quit.AutoSize = True
        Me.Button_Quit.BackColor = System.Drawing.Color.IndianRed
        Me.Button_Quit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Quit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Quit.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Quit.Location = New System.Drawing.Point(356, 10)
        Me.Button_Quit.Name = "Button_Quit"
        Me.Button_Quit.Size = New System.Drawing.Size(83, 33)
        Me.Button_Quit.TabIndex = 131
        Me.Button_Quit.Text = "Quitter"
        Me.Button_Quit.UseVisualStyleBackColor = False
        '
        'Label_Device
        '
        Me.Label_Device.AutoSize = True
        Me.Label_Device.BackColor = System.Drawing.Color.White
        Me.Label_Device.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Device.Location = New System.Drawing.Point(254, 152)
        Me.Label_Device.Name = "Label_Device"
        Me.Label_Device.Size = New System.Drawing.Size(75, 15)
        Me.Label_Device.TabIndex = 132
        Me.Label_Device.Text = "Label_Device"
        Me.Label_Device.UseCompatibleTextRendering = True
        Me.Label_Device.Visible = False
        '
        'Label_DeviceToSelect
        '
        Me.Label_DeviceToSelect.AutoSize = True
        Me.Label_DeviceToSelect.BackColor = System.Drawing.Color.MistyRose
        Me.Label_DeviceToSelect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_DeviceToSelect.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_DeviceToSelect.ForeColor = System.Drawing.Color.DarkRed
        Me.Label_DeviceToSelect.Location = New System.Drawing.Point(21, 128)
        Me.Label_DeviceToSelect.MaximumSize = New System.Drawing.Size(440, 10000)
        Me.Label_DeviceToSelect.UseCompatibleTextRendering = True
        Me.Label_DeviceToSelect.Name = "Label_DeviceToSelect"
        Me.Label_DeviceToSelect.Size = New System.Drawing.Size(331, 21)
        Me.Label_DeviceToSelect.TabIndex = 136
        Me.Label_DeviceToSelect.Text = "Vous devez sélectionner un périphérique microphone."
        Me.Label_DeviceToSelect.Visible = False
        '
        'Label_Test
        '
        Me.Label_Test.AutoSize = True
        Me.Label_Test.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Test.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Test.Location = New System.Drawing.Point(80, 420)
        Me.Label_Test.MinimumSize = New System.Drawing.Size(171, 25)
        Me.Label_Test.Name = "Label_Test"
        Me.Label_Test.Size = New System.Drawing.Size(171, 30)
        Me.Label_Test.TabIndex = 186
        Me.Label_Test.Text = "Label_Test"
        Me.Label_Test.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Test.UseCompatibleTextRendering = True
        Me.Label_Test.Visible = False
        '
        'Button_RunSound
        '
        Me.Button_RunSound.AutoSize = True
        Me.Button_RunSound.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_RunSound.BackColor = System.Drawing.Color.IndianRed
        Me.Button_RunSound.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_RunSound.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_RunSound.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_RunSound.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_RunSound.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_RunSound.Location = New System.Drawing.Point(134, 320)
        Me.Button_RunSound.Name = "Button_RunSound"
        Me.Button_RunSound.Size = New System.Drawing.Size(167, 33)
        Me.Button_RunSound.TabIndex = 235
        Me.Button_RunSound.Text = "Afficher réglages"
        Me.Button_RunSound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_RunSound.UseVisualStyleBackColor = False
        Me.Button_RunSound.Visible = False
        '
        'Button_Picture
        '
        Me.Button_Picture.BackgroundImage = CType(resources.GetObject("Button_Picture.BackgroundImage"), System.Drawing.Image)
        Me.Button_Picture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Picture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Picture.Enabled = False
        Me.Button_Picture.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Picture.FlatAppearance.BorderSize = 0
        Me.Button_Picture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Picture.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Picture.Location = New System.Drawing.Point(517, 36)
        Me.Button_Picture.Name = "Button_Picture"
        Me.Button_Picture.Size = New System.Drawing.Size(415, 381)
        Me.Button_Picture.TabIndex = 234
        Me.Button_Picture.TabStop = False
        Me.Button_Picture.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Picture.UseVisualStyleBackColor = False
        Me.Button_Picture.Visible = False
        '
        'LightOn
        '
        Me.LightOn.BackgroundImage = CType(resources.GetObject("LightOn.BackgroundImage"), System.Drawing.Image)
        Me.LightOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOn.Enabled = False
        Me.LightOn.FlatAppearance.BorderSize = 0
        Me.LightOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LightOn.Location = New System.Drawing.Point(6, 7)
        Me.LightOn.Name = "LightOn"
        Me.LightOn.Size = New System.Drawing.Size(94, 94)
        Me.LightOn.TabIndex = 97
        Me.LightOn.UseVisualStyleBackColor = True
        Me.LightOn.Visible = False
        '
        'Button_Skip
        '
        Me.Button_Skip.AutoSize = True
        Me.Button_Skip.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Skip.BackColor = System.Drawing.Color.IndianRed
        Me.Button_Skip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Skip.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Skip.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Skip.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Skip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Skip.Location = New System.Drawing.Point(158, 30)
        Me.Button_Skip.Name = "Button_Skip"
        Me.Button_Skip.Size = New System.Drawing.Size(176, 33)
        Me.Button_Skip.TabIndex = 242
        Me.Button_Skip.Text = "Skip Explanations"
        Me.Button_Skip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Skip.UseVisualStyleBackColor = False
        Me.Button_Skip.Visible = False
        '
        'Timer_MuteOff
        '
        Me.Timer_MuteOff.Interval = 1000
        '
        'LinkLabel_Video
        '
        Me.LinkLabel_Video.AutoSize = True
        Me.LinkLabel_Video.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel_Video.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_Video.Location = New System.Drawing.Point(349, 74)
        Me.LinkLabel_Video.Name = "LinkLabel_Video"
        Me.LinkLabel_Video.Size = New System.Drawing.Size(69, 60)
        Me.LinkLabel_Video.TabIndex = 246
        Me.LinkLabel_Video.TabStop = True
        Me.LinkLabel_Video.Text = "Internet " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VIDEO " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F1"
        Me.LinkLabel_Video.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Process_Win7Play
        '
        Me.Process_Win7Play.StartInfo.Arguments = "shell32.dll,Control_RunDLL mmsys.cpl,,0"
        Me.Process_Win7Play.StartInfo.Domain = ""
        Me.Process_Win7Play.StartInfo.FileName = "rundll32.exe"
        Me.Process_Win7Play.StartInfo.LoadUserProfile = False
        Me.Process_Win7Play.StartInfo.Password = Nothing
        Me.Process_Win7Play.StartInfo.StandardErrorEncoding = Nothing
        Me.Process_Win7Play.StartInfo.StandardOutputEncoding = Nothing
        Me.Process_Win7Play.StartInfo.UserName = ""
        Me.Process_Win7Play.SynchronizingObject = Me
        '
        'Volume_Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.MistyRose
        Me.ClientSize = New System.Drawing.Size(1008, 470)
        Me.Controls.Add(Me.Label_Secondary)
        Me.Controls.Add(Me.Label_Primary)
        Me.Controls.Add(Me.Button_Skip)
        Me.Controls.Add(Me.Button_Picture)
        Me.Controls.Add(Me.Panel_Inputs)
        Me.Controls.Add(Me.Button_RunSound)
        Me.Controls.Add(Me.LightOn)
        Me.Controls.Add(Me.Label_Instructions)
        Me.Controls.Add(Me.ListBox_Mixers)
        Me.Controls.Add(Me.Label_Test)
        Me.Controls.Add(Me.Label_DeviceToSelect)
        Me.Controls.Add(Me.Label_Device)
        Me.Controls.Add(Me.Button_Quit)
        Me.Controls.Add(Me.Button_Examples)
        Me.Controls.Add(Me.Label_Instructions2)
        Me.Controls.Add(Me.Button_Fail)
        Me.Controls.Add(Me.Button_Play)
        Me.Controls.Add(Me.LightOff)
        Me.Controls.Add(Me.Button_Record)
        Me.Controls.Add(Me.Label_Selection)
        Me.Controls.Add(Me.Button_Continue)
        Me.Controls.Add(Me.CheckBox_Test)
        Me.Controls.Add(Me.Label_Test_Instruction)
        Me.Controls.Add(Me.Button_Select)
        Me.Controls.Add(Me.Label_LS2)
        Me.Controls.Add(Me.Label_LS1)
        Me.Controls.Add(Me.Label_RecordingInstructions)
        Me.Controls.Add(Me.Label_Mute)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.ListBox_DestLines)
        Me.Controls.Add(Me.Label_Box1)
        Me.Controls.Add(Me.Label_Box2)
        Me.Controls.Add(Me.LinkLabel_Video)
        Me.Controls.Add(Me.TrackBar_Test)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Volume_Setup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Volume Setup"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_Test, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Inputs.ResumeLayout(False)
        Me.Panel_Inputs.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
