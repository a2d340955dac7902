<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Start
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Start))
        Me.Label_Branelio = New System.Windows.Forms.Label()
        Me.Label_System = New System.Windows.Forms.Label()
        Me.Speech = New System.Windows.Forms.Button()
        Me.SpeechLines = New System.Windows.Forms.ListBox()
        Me.Timer_Animation = New System.Windows.Forms.Timer(Me.components)
        Me.FrontDoor = New System.Windows.Forms.Button()
        Me.ListBox_Sorter = New System.Windows.Forms.ListBox()
        Me.Button_Access = New System.Windows.Forms.Button()
        Me.Button_AddSubject = New System.Windows.Forms.Button()
        Me.Button_Help = New System.Windows.Forms.Button()
        Me.Label_Test = New System.Windows.Forms.Label()
        Me.TextBox_Help = New System.Windows.Forms.TextBox()
        Me.TextBox_UserName = New System.Windows.Forms.TextBox()
        Me.Button_Language = New System.Windows.Forms.Button()
        Me.Button_Branelio = New System.Windows.Forms.Button()
        Me.Timer_Setup = New System.Windows.Forms.Timer(Me.components)
        Me.Instructions_Shadow = New System.Windows.Forms.Button()
        Me.Instructions = New System.Windows.Forms.Label()
        Me.InstructionsList1 = New System.Windows.Forms.ListBox()
        Me.Button_Audio_Setup = New System.Windows.Forms.Button()
        Me.Timer_StartUp = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_Splash_Shadow = New System.Windows.Forms.Button()
        Me.Panel_Splash = New System.Windows.Forms.Panel()
        Me.Label_School = New System.Windows.Forms.Label()
        Me.Label_Distribution = New System.Windows.Forms.Label()
        Me.Label_UserName = New System.Windows.Forms.Label()
        Me.Label_Title = New System.Windows.Forms.Label()
        Me.Button_Import_Export = New System.Windows.Forms.Button()
        Me.TextBox_ExportHelp = New System.Windows.Forms.TextBox()
        Me.ListBox_Spare = New System.Windows.Forms.ListBox()
        Me.Timer_Progress = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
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
        Me.Button_Quit = New System.Windows.Forms.Button()
        Me.Button_USB = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer_CodesOpen = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog4 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel_RoundShape = New System.Windows.Forms.Panel()
        Me.Button_Animation = New System.Windows.Forms.Button()
        Me.Timer_DisposePanel = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Help2 = New System.Windows.Forms.TextBox()
        Me.Panel_Backdrop = New System.Windows.Forms.Panel()
        Me.Process_Updater = New System.Diagnostics.Process()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Process_Win7Record = New System.Diagnostics.Process()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel_Splash.SuspendLayout()
        Me.Panel_RoundShape.SuspendLayout()
        Me.Panel_Backdrop.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_Branelio
        '
        Me.Label_Branelio.AutoSize = True
        Me.Label_Branelio.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_Branelio.Font = New System.Drawing.Font("Georgia", 27.75!, System.Drawing.FontStyle.Italic)
        Me.Label_Branelio.ForeColor = System.Drawing.Color.White
        Me.Label_Branelio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Branelio.Location = New System.Drawing.Point(55, 60)
        Me.Label_Branelio.Name = "Label_Branelio"
        Me.Label_Branelio.Size = New System.Drawing.Size(214, 43)
        Me.Label_Branelio.TabIndex = 135
        Me.Label_Branelio.Text = "Médiacours"
        '
        'Label_System
        '
        Me.Label_System.AutoSize = True
        Me.Label_System.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_System.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic)
        Me.Label_System.ForeColor = System.Drawing.Color.White
        Me.Label_System.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_System.Location = New System.Drawing.Point(38, 113)
        Me.Label_System.MaximumSize = New System.Drawing.Size(250, 0)
        Me.Label_System.Name = "Label_System"
        Me.Label_System.Size = New System.Drawing.Size(235, 125)
        Me.Label_System.TabIndex = 136
        Me.Label_System.Text = "Système d'exploitation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pédago" & _
            "gique de fichiers" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "multimé" & _
            "dia."
        Me.Label_System.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Speech
        '
        Me.Speech.BackgroundImage = CType(resources.GetObject("Speech.BackgroundImage"), System.Drawing.Image)
        Me.Speech.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Speech.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Speech.FlatAppearance.BorderSize = 0
        Me.Speech.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Speech.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Speech.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Speech.Location = New System.Drawing.Point(777, 345)
        Me.Speech.Name = "Speech"
        Me.Speech.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Speech.Size = New System.Drawing.Size(140, 51)
        Me.Speech.TabIndex = 137
        Me.Speech.Text = "Speech"
        Me.Speech.UseCompatibleTextRendering = True
        Me.Speech.UseVisualStyleBackColor = True
        Me.Speech.Visible = False
        '
        'SpeechLines
        '
        Me.SpeechLines.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.SpeechLines.FormattingEnabled = True
        Me.SpeechLines.ItemHeight = 15
        Me.SpeechLines.Items.AddRange(New Object() {"Hello!;How are you?;Fine thanks.", "¡Buenos días!;¿Qué tal?;Bien gracias.", "Guten Tag!;Wie geht's?;Danke gut.", "Buon giorno!;Come stai?;Bene grazie.", "Bonjour !;Ça va ?;Bien merci.", "你好 !;好嗎？;嗯，謝謝."})
        Me.SpeechLines.Location = New System.Drawing.Point(371, 231)
        Me.SpeechLines.Name = "SpeechLines"
        Me.SpeechLines.Size = New System.Drawing.Size(100, 4)
        Me.SpeechLines.TabIndex = 138
        Me.SpeechLines.Visible = False
        '
        'Timer_Animation
        '
        Me.Timer_Animation.Enabled = True
        Me.Timer_Animation.Interval = 700
        '
        'FrontDoor
        '
        Me.FrontDoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FrontDoor.Enabled = False
        Me.FrontDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FrontDoor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.FrontDoor.Location = New System.Drawing.Point(0, 0)
        Me.FrontDoor.Name = "FrontDoor"
        Me.FrontDoor.Size = New System.Drawing.Size(75, 23)
        Me.FrontDoor.TabIndex = 172
        Me.FrontDoor.UseVisualStyleBackColor = False
        Me.FrontDoor.Visible = False
        '
        'ListBox_Sorter
        '
        Me.ListBox_Sorter.FormattingEnabled = True
        Me.ListBox_Sorter.Location = New System.Drawing.Point(500, 104)
        Me.ListBox_Sorter.Name = "ListBox_Sorter"
        Me.ListBox_Sorter.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_Sorter.Sorted = True
        Me.ListBox_Sorter.TabIndex = 173
        Me.ListBox_Sorter.Visible = False
        '
        'Button_Access
        '
        Me.Button_Access.AutoSize = True
        Me.Button_Access.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Access.Enabled = False
        Me.Button_Access.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Access.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Access.ForeColor = System.Drawing.Color.White
        Me.Button_Access.Image = CType(resources.GetObject("Button_Access.Image"), System.Drawing.Image)
        Me.Button_Access.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Access.Location = New System.Drawing.Point(95, 388)
        Me.Button_Access.Name = "Button_Access"
        Me.Button_Access.Size = New System.Drawing.Size(350, 42)
        Me.Button_Access.TabIndex = 175
        Me.Button_Access.Text = "&Notes, Exercices"
        Me.Button_Access.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Access.UseCompatibleTextRendering = True
        Me.Button_Access.UseVisualStyleBackColor = False
        '
        'Button_AddSubject
        '
        Me.Button_AddSubject.AutoSize = True
        Me.Button_AddSubject.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_AddSubject.Enabled = False
        Me.Button_AddSubject.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_AddSubject.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_AddSubject.ForeColor = System.Drawing.Color.White
        Me.Button_AddSubject.Image = CType(resources.GetObject("Button_AddSubject.Image"), System.Drawing.Image)
        Me.Button_AddSubject.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_AddSubject.Location = New System.Drawing.Point(95, 433)
        Me.Button_AddSubject.Name = "Button_AddSubject"
        Me.Button_AddSubject.Size = New System.Drawing.Size(350, 42)
        Me.Button_AddSubject.TabIndex = 176
        Me.Button_AddSubject.Text = "Ajouter/supprimer une &matière"
        Me.Button_AddSubject.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_AddSubject.UseCompatibleTextRendering = True
        Me.Button_AddSubject.UseVisualStyleBackColor = False
        '
        'Button_Help
        '
        Me.Button_Help.AutoSize = True
        Me.Button_Help.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Help.Enabled = False
        Me.Button_Help.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Help.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help.ForeColor = System.Drawing.Color.White
        Me.Button_Help.Image = CType(resources.GetObject("Button_Help.Image"), System.Drawing.Image)
        Me.Button_Help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Help.Location = New System.Drawing.Point(95, 478)
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.Size = New System.Drawing.Size(350, 42)
        Me.Button_Help.TabIndex = 177
        Me.Button_Help.Text = "            &Aide"
        Me.Button_Help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Help.UseCompatibleTextRendering = True
        Me.Button_Help.UseVisualStyleBackColor = False
        '
        'Label_Test
        '
        Me.Label_Test.AutoSize = True
        Me.Label_Test.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Test.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Test.Location = New System.Drawing.Point(770, 104)
        Me.Label_Test.MinimumSize = New System.Drawing.Size(171, 25)
        Me.Label_Test.Name = "Label_Test"
        Me.Label_Test.Size = New System.Drawing.Size(171, 30)
        Me.Label_Test.TabIndex = 185
        Me.Label_Test.Text = "Label_Test"
        Me.Label_Test.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Test.UseCompatibleTextRendering = True
        Me.Label_Test.Visible = False
        '
        'TextBox_Help
        '
        Me.TextBox_Help.Location = New System.Drawing.Point(0, 159)
        Me.TextBox_Help.Multiline = True
        Me.TextBox_Help.Name = "TextBox_Help"
        Me.TextBox_Help.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help.TabIndex = 203
        Me.TextBox_Help.Text = resources.GetString("TextBox_Help.Text")
        Me.TextBox_Help.Visible = False
        '
        'TextBox_UserName
        '
        Me.TextBox_UserName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox_UserName.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_UserName.ForeColor = System.Drawing.Color.White
        Me.TextBox_UserName.Location = New System.Drawing.Point(70, 35)
        Me.TextBox_UserName.Name = "TextBox_UserName"
        Me.TextBox_UserName.ReadOnly = True
        Me.TextBox_UserName.Size = New System.Drawing.Size(567, 32)
        Me.TextBox_UserName.TabIndex = 204
        Me.TextBox_UserName.TabStop = False
        Me.TextBox_UserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_Language
        '
        Me.Button_Language.AutoSize = True
        Me.Button_Language.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Language.Enabled = False
        Me.Button_Language.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Language.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Language.ForeColor = System.Drawing.Color.White
        Me.Button_Language.Image = CType(resources.GetObject("Button_Language.Image"), System.Drawing.Image)
        Me.Button_Language.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Language.Location = New System.Drawing.Point(95, 523)
        Me.Button_Language.Name = "Button_Language"
        Me.Button_Language.Size = New System.Drawing.Size(350, 42)
        Me.Button_Language.TabIndex = 205
        Me.Button_Language.Text = "&Langue"
        Me.Button_Language.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Language.UseCompatibleTextRendering = True
        Me.Button_Language.UseVisualStyleBackColor = False
        '
        'Button_Branelio
        '
        Me.Button_Branelio.AutoSize = True
        Me.Button_Branelio.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Branelio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Branelio.Enabled = False
        Me.Button_Branelio.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Branelio.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Branelio.ForeColor = System.Drawing.Color.White
        Me.Button_Branelio.Image = CType(resources.GetObject("Button_Branelio.Image"), System.Drawing.Image)
        Me.Button_Branelio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Branelio.Location = New System.Drawing.Point(95, 613)
        Me.Button_Branelio.Name = "Button_Branelio"
        Me.Button_Branelio.Size = New System.Drawing.Size(350, 42)
        Me.Button_Branelio.TabIndex = 206
        Me.Button_Branelio.Text = "&Médiacours"
        Me.Button_Branelio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Branelio.UseCompatibleTextRendering = True
        Me.Button_Branelio.UseVisualStyleBackColor = False
        '
        'Timer_Setup
        '
        Me.Timer_Setup.Interval = 500
        '
        'Instructions_Shadow
        '
        Me.Instructions_Shadow.BackColor = System.Drawing.Color.Black
        Me.Instructions_Shadow.Enabled = False
        Me.Instructions_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Instructions_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Instructions_Shadow.Location = New System.Drawing.Point(460, 389)
        Me.Instructions_Shadow.Name = "Instructions_Shadow"
        Me.Instructions_Shadow.Size = New System.Drawing.Size(101, 30)
        Me.Instructions_Shadow.TabIndex = 207
        Me.Instructions_Shadow.Text = "Button4"
        Me.Instructions_Shadow.UseVisualStyleBackColor = False
        Me.Instructions_Shadow.Visible = False
        '
        'Instructions
        '
        Me.Instructions.AutoSize = True
        Me.Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Instructions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Instructions.Location = New System.Drawing.Point(451, 389)
        Me.Instructions.MaximumSize = New System.Drawing.Size(165, 10000)
        Me.Instructions.MinimumSize = New System.Drawing.Size(0, 23)
        Me.Instructions.Name = "Instructions"
        Me.Instructions.Size = New System.Drawing.Size(100, 23)
        Me.Instructions.TabIndex = 208
        Me.Instructions.Text = "Instructions"
        Me.Instructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Instructions.UseCompatibleTextRendering = True
        Me.Instructions.Visible = False
        '
        'InstructionsList1
        '
        Me.InstructionsList1.FormattingEnabled = True
        Me.InstructionsList1.Items.AddRange(New Object() {"Button_Access;5, 1", "Button_Language;61, 1", "Button_Help;10, 1", "Button_AddSubject;60, 1", "Button_SchoolYear;17", "Button_Audio_Setup;62, 1", "Button_Import_Export;520", "Button_USB;63, 1", "Button_Quit;213, 1 "})
        Me.InstructionsList1.Location = New System.Drawing.Point(626, 104)
        Me.InstructionsList1.Name = "InstructionsList1"
        Me.InstructionsList1.Size = New System.Drawing.Size(120, 95)
        Me.InstructionsList1.TabIndex = 209
        Me.InstructionsList1.Visible = False
        '
        'Button_Audio_Setup
        '
        Me.Button_Audio_Setup.AutoSize = True
        Me.Button_Audio_Setup.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Audio_Setup.Enabled = False
        Me.Button_Audio_Setup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Audio_Setup.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Audio_Setup.ForeColor = System.Drawing.Color.White
        Me.Button_Audio_Setup.Image = CType(resources.GetObject("Button_Audio_Setup.Image"), System.Drawing.Image)
        Me.Button_Audio_Setup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Audio_Setup.Location = New System.Drawing.Point(95, 568)
        Me.Button_Audio_Setup.Name = "Button_Audio_Setup"
        Me.Button_Audio_Setup.Size = New System.Drawing.Size(350, 42)
        Me.Button_Audio_Setup.TabIndex = 211
        Me.Button_Audio_Setup.Text = "&Contrôles de volume - installation"
        Me.Button_Audio_Setup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Audio_Setup.UseCompatibleTextRendering = True
        Me.Button_Audio_Setup.UseVisualStyleBackColor = False
        '
        'Timer_StartUp
        '
        '
        'Panel_Splash_Shadow
        '
        Me.Panel_Splash_Shadow.BackColor = System.Drawing.Color.Black
        Me.Panel_Splash_Shadow.Enabled = False
        Me.Panel_Splash_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Splash_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Panel_Splash_Shadow.Location = New System.Drawing.Point(127, 702)
        Me.Panel_Splash_Shadow.Name = "Panel_Splash_Shadow"
        Me.Panel_Splash_Shadow.Size = New System.Drawing.Size(790, 390)
        Me.Panel_Splash_Shadow.TabIndex = 212
        Me.Panel_Splash_Shadow.Text = "Button4"
        Me.Panel_Splash_Shadow.UseVisualStyleBackColor = False
        '
        'Panel_Splash
        '
        Me.Panel_Splash.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_Splash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Splash.Controls.Add(Me.Label_School)
        Me.Panel_Splash.Controls.Add(Me.Label_Distribution)
        Me.Panel_Splash.Controls.Add(Me.Label_UserName)
        Me.Panel_Splash.Controls.Add(Me.Label_Title)
        Me.Panel_Splash.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Panel_Splash.Location = New System.Drawing.Point(117, 693)
        Me.Panel_Splash.Name = "Panel_Splash"
        Me.Panel_Splash.Size = New System.Drawing.Size(790, 390)
        Me.Panel_Splash.TabIndex = 213
        '
        'Label_School
        '
        Me.Label_School.AutoSize = True
        Me.Label_School.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_School.ForeColor = System.Drawing.Color.White
        Me.Label_School.Location = New System.Drawing.Point(37, 320)
        Me.Label_School.Name = "Label_School"
        Me.Label_School.Size = New System.Drawing.Size(0, 18)
        Me.Label_School.TabIndex = 5
        '
        'Label_Distribution
        '
        Me.Label_Distribution.AutoSize = True
        Me.Label_Distribution.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Distribution.ForeColor = System.Drawing.Color.White
        Me.Label_Distribution.Location = New System.Drawing.Point(40, 350)
        Me.Label_Distribution.MaximumSize = New System.Drawing.Size(750, 0)
        Me.Label_Distribution.Name = "Label_Distribution"
        Me.Label_Distribution.Size = New System.Drawing.Size(0, 18)
        Me.Label_Distribution.TabIndex = 4
        '
        'Label_UserName
        '
        Me.Label_UserName.AutoSize = True
        Me.Label_UserName.Font = New System.Drawing.Font("Georgia", 26.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_UserName.ForeColor = System.Drawing.Color.White
        Me.Label_UserName.Location = New System.Drawing.Point(108, 197)
        Me.Label_UserName.Name = "Label_UserName"
        Me.Label_UserName.Size = New System.Drawing.Size(0, 41)
        Me.Label_UserName.TabIndex = 1
        Me.Label_UserName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Title
        '
        Me.Label_Title.AutoSize = True
        Me.Label_Title.Font = New System.Drawing.Font("Georgia", 26.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Title.ForeColor = System.Drawing.Color.White
        Me.Label_Title.Location = New System.Drawing.Point(108, 132)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(539, 41)
        Me.Label_Title.TabIndex = 0
        Me.Label_Title.Text = "Médiacours - Edition Personnelle"
        '
        'Button_Import_Export
        '
        Me.Button_Import_Export.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Import_Export.Enabled = False
        Me.Button_Import_Export.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Import_Export.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Import_Export.ForeColor = System.Drawing.Color.White
        Me.Button_Import_Export.Image = CType(resources.GetObject("Button_Import_Export.Image"), System.Drawing.Image)
        Me.Button_Import_Export.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Import_Export.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Import_Export.Location = New System.Drawing.Point(572, 221)
        Me.Button_Import_Export.Name = "Button_Import_Export"
        Me.Button_Import_Export.Size = New System.Drawing.Size(380, 43)
        Me.Button_Import_Export.TabIndex = 214
        Me.Button_Import_Export.Text = "Import/Export Médiacours exercises"
        Me.Button_Import_Export.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Import_Export.UseVisualStyleBackColor = False
        '
        'TextBox_ExportHelp
        '
        Me.TextBox_ExportHelp.Location = New System.Drawing.Point(454, 73)
        Me.TextBox_ExportHelp.Multiline = True
        Me.TextBox_ExportHelp.Name = "TextBox_ExportHelp"
        Me.TextBox_ExportHelp.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_ExportHelp.TabIndex = 215
        Me.TextBox_ExportHelp.Text = resources.GetString("TextBox_ExportHelp.Text")
        Me.TextBox_ExportHelp.Visible = False
        '
        'ListBox_Spare
        '
        Me.ListBox_Spare.FormattingEnabled = True
        Me.ListBox_Spare.Location = New System.Drawing.Point(371, 105)
        Me.ListBox_Spare.Name = "ListBox_Spare"
        Me.ListBox_Spare.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_Spare.Sorted = True
        Me.ListBox_Spare.TabIndex = 216
        Me.ListBox_Spare.Visible = False
        '
        'Timer_Progress
        '
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "*.mdc"
        Me.OpenFileDialog2.Filter = "Médiacours (*.mdc)|*.mdc"
        Me.OpenFileDialog2.Multiselect = True
        Me.OpenFileDialog2.Title = "Cliquez sur les exercises à importer. Utilisez la touche Ctrl pour en sélectionner " & _
            "plusieurs."
        '
        'OpenFileDialog3
        '
        Me.OpenFileDialog3.FileName = "*.zip"
        Me.OpenFileDialog3.Filter = "Médiacours (*.zip)|*.zip"
        Me.OpenFileDialog3.Title = "Cliquez sur un fichier zip."
        '
        'block10
        '
        Me.block10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block10.FlatAppearance.BorderSize = 0
        Me.block10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block10.Location = New System.Drawing.Point(881, 288)
        Me.block10.Name = "block10"
        Me.block10.Size = New System.Drawing.Size(20, 20)
        Me.block10.TabIndex = 226
        Me.block10.UseVisualStyleBackColor = False
        Me.block10.Visible = False
        '
        'block9
        '
        Me.block9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block9.FlatAppearance.BorderSize = 0
        Me.block9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block9.Location = New System.Drawing.Point(855, 288)
        Me.block9.Name = "block9"
        Me.block9.Size = New System.Drawing.Size(20, 20)
        Me.block9.TabIndex = 225
        Me.block9.UseVisualStyleBackColor = False
        Me.block9.Visible = False
        '
        'block8
        '
        Me.block8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block8.FlatAppearance.BorderSize = 0
        Me.block8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block8.Location = New System.Drawing.Point(829, 288)
        Me.block8.Name = "block8"
        Me.block8.Size = New System.Drawing.Size(20, 20)
        Me.block8.TabIndex = 224
        Me.block8.UseVisualStyleBackColor = False
        Me.block8.Visible = False
        '
        'block7
        '
        Me.block7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block7.FlatAppearance.BorderSize = 0
        Me.block7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block7.Location = New System.Drawing.Point(803, 288)
        Me.block7.Name = "block7"
        Me.block7.Size = New System.Drawing.Size(20, 20)
        Me.block7.TabIndex = 223
        Me.block7.UseVisualStyleBackColor = False
        Me.block7.Visible = False
        '
        'block6
        '
        Me.block6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block6.FlatAppearance.BorderSize = 0
        Me.block6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block6.Location = New System.Drawing.Point(777, 288)
        Me.block6.Name = "block6"
        Me.block6.Size = New System.Drawing.Size(20, 20)
        Me.block6.TabIndex = 222
        Me.block6.UseVisualStyleBackColor = False
        Me.block6.Visible = False
        '
        'block5
        '
        Me.block5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block5.FlatAppearance.BorderSize = 0
        Me.block5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block5.Location = New System.Drawing.Point(751, 288)
        Me.block5.Name = "block5"
        Me.block5.Size = New System.Drawing.Size(20, 20)
        Me.block5.TabIndex = 221
        Me.block5.UseVisualStyleBackColor = False
        Me.block5.Visible = False
        '
        'block4
        '
        Me.block4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block4.FlatAppearance.BorderSize = 0
        Me.block4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block4.Location = New System.Drawing.Point(725, 288)
        Me.block4.Name = "block4"
        Me.block4.Size = New System.Drawing.Size(20, 20)
        Me.block4.TabIndex = 220
        Me.block4.UseVisualStyleBackColor = False
        Me.block4.Visible = False
        '
        'block3
        '
        Me.block3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block3.FlatAppearance.BorderSize = 0
        Me.block3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block3.Location = New System.Drawing.Point(699, 288)
        Me.block3.Name = "block3"
        Me.block3.Size = New System.Drawing.Size(20, 20)
        Me.block3.TabIndex = 219
        Me.block3.UseVisualStyleBackColor = False
        Me.block3.Visible = False
        '
        'block2
        '
        Me.block2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block2.FlatAppearance.BorderSize = 0
        Me.block2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block2.Location = New System.Drawing.Point(673, 288)
        Me.block2.Name = "block2"
        Me.block2.Size = New System.Drawing.Size(20, 20)
        Me.block2.TabIndex = 218
        Me.block2.UseVisualStyleBackColor = False
        Me.block2.Visible = False
        '
        'block1
        '
        Me.block1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block1.FlatAppearance.BorderSize = 0
        Me.block1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block1.Location = New System.Drawing.Point(647, 288)
        Me.block1.Name = "block1"
        Me.block1.Size = New System.Drawing.Size(20, 20)
        Me.block1.TabIndex = 217
        Me.block1.UseVisualStyleBackColor = False
        Me.block1.Visible = False
        '
        'Button_Quit
        '
        Me.Button_Quit.AutoSize = True
        Me.Button_Quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Quit.Enabled = False
        Me.Button_Quit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Quit.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Quit.ForeColor = System.Drawing.Color.White
        Me.Button_Quit.Image = CType(resources.GetObject("Button_Quit.Image"), System.Drawing.Image)
        Me.Button_Quit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Quit.Location = New System.Drawing.Point(95, 658)
        Me.Button_Quit.Name = "Button_Quit"
        Me.Button_Quit.Size = New System.Drawing.Size(350, 42)
        Me.Button_Quit.TabIndex = 227
        Me.Button_Quit.Text = "&Quitter"
        Me.Button_Quit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Quit.UseCompatibleTextRendering = True
        Me.Button_Quit.UseVisualStyleBackColor = False
        '
        'Button_USB
        '
        Me.Button_USB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_USB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_USB.Enabled = False
        Me.Button_USB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_USB.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_USB.ForeColor = System.Drawing.Color.White
        Me.Button_USB.Image = Global.EvreNor.My.Resources.Resources.USB
        Me.Button_USB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_USB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_USB.Location = New System.Drawing.Point(572, 174)
        Me.Button_USB.Name = "Button_USB"
        Me.Button_USB.Size = New System.Drawing.Size(380, 43)
        Me.Button_USB.TabIndex = 229
        Me.Button_USB.Text = "Prepare USB drive"
        Me.Button_USB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_USB.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.sch"
        Me.OpenFileDialog1.Filter = "SCH (*.sch)|*.sch"
        Me.OpenFileDialog1.Title = "Click on a Médiacours key file (*.sch)"
        '
        'Timer_CodesOpen
        '
        Me.Timer_CodesOpen.Interval = 600000
        '
        'OpenFileDialog4
        '
        Me.OpenFileDialog4.FileName = "*.dat"
        Me.OpenFileDialog4.Filter = "Médiacours (*.dat)|*.dat"
        Me.OpenFileDialog4.Title = "Cliquez sur un fichier dat."
        '
        'Panel_RoundShape
        '
        Me.Panel_RoundShape.BackgroundImage = CType(resources.GetObject("Panel_RoundShape.BackgroundImage"), System.Drawing.Image)
        Me.Panel_RoundShape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_RoundShape.Controls.Add(Me.Label_Branelio)
        Me.Panel_RoundShape.Controls.Add(Me.Label_System)
        Me.Panel_RoundShape.Location = New System.Drawing.Point(108, 65)
        Me.Panel_RoundShape.Name = "Panel_RoundShape"
        Me.Panel_RoundShape.Size = New System.Drawing.Size(320, 320)
        Me.Panel_RoundShape.TabIndex = 237
        '
        'Button_Animation
        '
        Me.Button_Animation.BackgroundImage = Global.EvreNor.My.Resources.Resources.Animation
        Me.Button_Animation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Animation.Enabled = False
        Me.Button_Animation.FlatAppearance.BorderSize = 0
        Me.Button_Animation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Animation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Animation.Location = New System.Drawing.Point(605, 333)
        Me.Button_Animation.Name = "Button_Animation"
        Me.Button_Animation.Size = New System.Drawing.Size(350, 350)
        Me.Button_Animation.TabIndex = 238
        Me.Button_Animation.UseVisualStyleBackColor = True
        '
        'Timer_DisposePanel
        '
        Me.Timer_DisposePanel.Interval = 3000
        '
        'TextBox_Help2
        '
        Me.TextBox_Help2.Location = New System.Drawing.Point(2, 360)
        Me.TextBox_Help2.Multiline = True
        Me.TextBox_Help2.Name = "TextBox_Help2"
        Me.TextBox_Help2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help2.TabIndex = 239
        Me.TextBox_Help2.Text = resources.GetString("TextBox_Help2.Text")
        Me.TextBox_Help2.Visible = False
        '
        'Panel_Backdrop
        '
        Me.Panel_Backdrop.BackgroundImage = Global.EvreNor.My.Resources.Resources.Teacher_Background
        Me.Panel_Backdrop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Backdrop.Controls.Add(Me.block5)
        Me.Panel_Backdrop.Controls.Add(Me.block1)
        Me.Panel_Backdrop.Controls.Add(Me.block2)
        Me.Panel_Backdrop.Controls.Add(Me.block3)
        Me.Panel_Backdrop.Controls.Add(Me.block4)
        Me.Panel_Backdrop.Controls.Add(Me.block6)
        Me.Panel_Backdrop.Controls.Add(Me.block7)
        Me.Panel_Backdrop.Controls.Add(Me.block8)
        Me.Panel_Backdrop.Controls.Add(Me.block9)
        Me.Panel_Backdrop.Controls.Add(Me.block10)
        Me.Panel_Backdrop.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Backdrop.Name = "Panel_Backdrop"
        Me.Panel_Backdrop.Size = New System.Drawing.Size(1010, 735)
        Me.Panel_Backdrop.TabIndex = 240
        '
        'Process_Updater
        '
        Me.Process_Updater.StartInfo.Domain = ""
        Me.Process_Updater.StartInfo.LoadUserProfile = False
        Me.Process_Updater.StartInfo.Password = Nothing
        Me.Process_Updater.StartInfo.StandardErrorEncoding = Nothing
        Me.Process_Updater.StartInfo.StandardOutputEncoding = Nothing
        Me.Process_Updater.StartInfo.UserName = ""
        Me.Process_Updater.SynchronizingObject = Me
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(150, 150)
        Me.WebBrowser1.TabIndex = 313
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
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'Start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.Panel_Splash)
        Me.Controls.Add(Me.Panel_Splash_Shadow)
        Me.Controls.Add(Me.Instructions)
        Me.Controls.Add(Me.Instructions_Shadow)
        Me.Controls.Add(Me.Button_Audio_Setup)
        Me.Controls.Add(Me.TextBox_ExportHelp)
        Me.Controls.Add(Me.Button_Branelio)
        Me.Controls.Add(Me.Button_Language)
        Me.Controls.Add(Me.TextBox_UserName)
        Me.Controls.Add(Me.TextBox_Help)
        Me.Controls.Add(Me.Label_Test)
        Me.Controls.Add(Me.Button_Help)
        Me.Controls.Add(Me.Button_AddSubject)
        Me.Controls.Add(Me.Button_Access)
        Me.Controls.Add(Me.FrontDoor)
        Me.Controls.Add(Me.SpeechLines)
        Me.Controls.Add(Me.Speech)
        Me.Controls.Add(Me.Button_Import_Export)
        Me.Controls.Add(Me.Button_Quit)
        Me.Controls.Add(Me.Button_USB)
        Me.Controls.Add(Me.InstructionsList1)
        Me.Controls.Add(Me.ListBox_Sorter)
        Me.Controls.Add(Me.Panel_RoundShape)
        Me.Controls.Add(Me.Button_Animation)
        Me.Controls.Add(Me.ListBox_Spare)
        Me.Controls.Add(Me.TextBox_Help2)
        Me.Controls.Add(Me.Panel_Backdrop)
        Me.Controls.Add(Me.WebBrowser1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Start"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Médiacours - Page d'accueil"
        Me.Panel_Splash.ResumeLayout(False)
        Me.Panel_Splash.PerformLayout()
        Me.Panel_RoundShape.ResumeLayout(False)
        Me.Panel_RoundShape.PerformLayout()
        Me.Panel_Backdrop.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Branelio As System.Windows.Forms.Label
    Friend WithEvents Label_System As System.Windows.Forms.Label
    Friend WithEvents Speech As System.Windows.Forms.Button
    Friend WithEvents SpeechLines As System.Windows.Forms.ListBox
    Friend WithEvents Timer_Animation As System.Windows.Forms.Timer
    Friend WithEvents FrontDoor As System.Windows.Forms.Button
    Friend WithEvents Button_AddSubject As System.Windows.Forms.Button
    Friend WithEvents Button_Help As System.Windows.Forms.Button
    Friend WithEvents TextBox_Help As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_UserName As System.Windows.Forms.TextBox
    Friend WithEvents Button_Language As System.Windows.Forms.Button
    Friend WithEvents Panel_Splash_Shadow As System.Windows.Forms.Button
    Friend WithEvents Panel_Splash As System.Windows.Forms.Panel
    Friend WithEvents Label_School As System.Windows.Forms.Label
    Friend WithEvents Label_Distribution As System.Windows.Forms.Label
    Friend WithEvents Label_UserName As System.Windows.Forms.Label
    Friend WithEvents Label_Title As System.Windows.Forms.Label
    Friend WithEvents TextBox_ExportHelp As System.Windows.Forms.TextBox
    Friend WithEvents ListBox_Spare As System.Windows.Forms.ListBox
    Friend WithEvents Timer_Progress As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog3 As System.Windows.Forms.OpenFileDialog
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
    Friend WithEvents Button_Quit As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer_CodesOpen As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog4 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel_RoundShape As System.Windows.Forms.Panel
    Friend WithEvents Button_Animation As System.Windows.Forms.Button
    Friend WithEvents TextBox_Help2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Backdrop As System.Windows.Forms.Panel
    Friend WithEvents Process_Updater As System.Diagnostics.Process
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
