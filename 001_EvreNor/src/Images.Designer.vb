<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Images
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



    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Images))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Shadow = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Line_ToolRight = New System.Windows.Forms.Button()
        Me.Timer_Counters = New System.Windows.Forms.Timer(Me.components)
        Me.Button_Bigger = New System.Windows.Forms.Button()
        Me.Button_Smaller = New System.Windows.Forms.Button()
        Me.Limits_Caption = New System.Windows.Forms.Button()
        Me.Button_SaveSize = New System.Windows.Forms.Button()
        Me.Buttons2 = New System.Windows.Forms.Panel()
        Me.Button_Start2 = New System.Windows.Forms.Button()
        Me.Button_Start1 = New System.Windows.Forms.Button()
        Me.Frame2Top = New System.Windows.Forms.Button()
        Me.Frame2Right = New System.Windows.Forms.Button()
        Me.Frame2Left = New System.Windows.Forms.Button()
        Me.Frame2Bottom = New System.Windows.Forms.Button()
        Me.Timer_Animation = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.ToLeftList = New System.Windows.Forms.ListBox()
        Me.InstructionsList = New System.Windows.Forms.ListBox()
        Me.Instructions_Shadow = New System.Windows.Forms.Button()
        Me.Timer_Counter = New System.Windows.Forms.Timer(Me.components)
        Me.SoundPlayer2 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Buttons1 = New System.Windows.Forms.Panel()
        Me.Button_Teacher = New System.Windows.Forms.Button()
        Me.Button_Reception = New System.Windows.Forms.Button()
        Me.Button_Quit = New System.Windows.Forms.Button()
        Me.Button_Open = New System.Windows.Forms.Button()
        Me.Button_New = New System.Windows.Forms.Button()
        Me.Button_Volume = New System.Windows.Forms.Button()
        Me.Button_Documents = New System.Windows.Forms.Button()
        Me.Button_Help = New System.Windows.Forms.Button()
        Me.Frame1Top = New System.Windows.Forms.Button()
        Me.Frame1Right = New System.Windows.Forms.Button()
        Me.Frame1Left = New System.Windows.Forms.Button()
        Me.Frame1Bottom = New System.Windows.Forms.Button()
        Me.Timer_RedLight = New System.Windows.Forms.Timer(Me.components)
        Me.FrontDoor = New System.Windows.Forms.Button()
        Me.Timer_Restart = New System.Windows.Forms.Timer(Me.components)
        Me.Label_Image = New System.Windows.Forms.Label()
        Me.Label_Observation = New System.Windows.Forms.Label()
        Me.Label_Recording = New System.Windows.Forms.Label()
        Me.Label_Writing = New System.Windows.Forms.Label()
        Me.TextBox_Help = New System.Windows.Forms.TextBox()
        Me.Timer_RunSoundPlayer = New System.Windows.Forms.Timer(Me.components)
        Me.Button_DisplayPage = New System.Windows.Forms.Button()
        Me.Panel_OnWebPage = New System.Windows.Forms.Panel()
        Me.UserControls_Instructions = New System.Windows.Forms.Label()
        Me.UserControls_Shadow = New System.Windows.Forms.Button()
        Me.UserControls = New System.Windows.Forms.Panel()
        Me.Button_Next = New System.Windows.Forms.Button()
        Me.Button_Pause = New System.Windows.Forms.Button()
        Me.Button_Record = New System.Windows.Forms.Button()
        Me.Label_Record = New System.Windows.Forms.Label()
        Me.Label_Record_Shadow = New System.Windows.Forms.Button()
        Me.TimeDisplay = New System.Windows.Forms.Label()
        Me.TimeDisplay_Shadow = New System.Windows.Forms.Button()
        Me.LightOn = New System.Windows.Forms.Button()
        Me.LightOff = New System.Windows.Forms.Button()
        Me.TimeLeft = New System.Windows.Forms.Panel()
        Me.TimeLeft_Seconds = New System.Windows.Forms.Label()
        Me.TimeLeft_Phase = New System.Windows.Forms.Label()
        Me.CounterDisplay = New System.Windows.Forms.Label()
        Me.TimeLeft_Base = New System.Windows.Forms.Label()
        Me.TimeLeft_Shadow = New System.Windows.Forms.Button()
        Me.Button_Volume3 = New System.Windows.Forms.Button()
        Me.Label_Test = New System.Windows.Forms.Label()
        Me.Button_PlayerShadow = New System.Windows.Forms.Button()
        Me.Panel_Player = New System.Windows.Forms.Panel()
        Me.Arrow_Button = New System.Windows.Forms.Button()
        Me.Recording_Instructions = New System.Windows.Forms.Label()
        Me.SoundPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.RecordingInstructions_Shadow = New System.Windows.Forms.Button()
        Me.BackgroundWorker_PlayRecord = New System.ComponentModel.BackgroundWorker()
        Me.Timer_Loading = New System.Windows.Forms.Timer(Me.components)
        Me.Label_ShowMessage = New System.Windows.Forms.Label()
        Me.Label_ShowMessage_Shadow = New System.Windows.Forms.Button()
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
        Me.Panel_RoundShape = New System.Windows.Forms.Panel()
        Me.Label_Branelio = New System.Windows.Forms.Label()
        Me.Label_System = New System.Windows.Forms.Label()
        Me.Speech = New System.Windows.Forms.Button()
        Me.Button_Animation = New System.Windows.Forms.Button()
        Me.DoorsAndTextDisplay = New System.Windows.Forms.Panel()
        Me.Button_Volume2 = New System.Windows.Forms.Button()
        Me.DoorCoverRight = New System.Windows.Forms.Button()
        Me.RightDoor = New System.Windows.Forms.Button()
        Me.DoorCoverLeft = New System.Windows.Forms.Button()
        Me.LeftDoor = New System.Windows.Forms.Button()
        Me.PhaseDisplay = New System.Windows.Forms.Label()
        Me.FramePiece = New System.Windows.Forms.Button()
        Me.Instructions = New System.Windows.Forms.Label()
        Me.Group1 = New System.Windows.Forms.Panel()
        Me.wri1 = New System.Windows.Forms.TextBox()
        Me.rec1 = New System.Windows.Forms.TextBox()
        Me.obs1 = New System.Windows.Forms.TextBox()
        Me.nom1 = New System.Windows.Forms.TextBox()
        Me.number1 = New System.Windows.Forms.TextBox()
        Me.Group2 = New System.Windows.Forms.Panel()
        Me.nom2 = New System.Windows.Forms.TextBox()
        Me.wri2 = New System.Windows.Forms.TextBox()
        Me.number2 = New System.Windows.Forms.TextBox()
        Me.rec2 = New System.Windows.Forms.TextBox()
        Me.obs2 = New System.Windows.Forms.TextBox()
        Me.Group3 = New System.Windows.Forms.Panel()
        Me.nom3 = New System.Windows.Forms.TextBox()
        Me.wri3 = New System.Windows.Forms.TextBox()
        Me.obs3 = New System.Windows.Forms.TextBox()
        Me.number3 = New System.Windows.Forms.TextBox()
        Me.rec3 = New System.Windows.Forms.TextBox()
        Me.Group4 = New System.Windows.Forms.Panel()
        Me.nom4 = New System.Windows.Forms.TextBox()
        Me.wri4 = New System.Windows.Forms.TextBox()
        Me.obs4 = New System.Windows.Forms.TextBox()
        Me.number4 = New System.Windows.Forms.TextBox()
        Me.rec4 = New System.Windows.Forms.TextBox()
        Me.Group5 = New System.Windows.Forms.Panel()
        Me.nom5 = New System.Windows.Forms.TextBox()
        Me.wri5 = New System.Windows.Forms.TextBox()
        Me.obs5 = New System.Windows.Forms.TextBox()
        Me.number5 = New System.Windows.Forms.TextBox()
        Me.rec5 = New System.Windows.Forms.TextBox()
        Me.Group6 = New System.Windows.Forms.Panel()
        Me.nom6 = New System.Windows.Forms.TextBox()
        Me.wri6 = New System.Windows.Forms.TextBox()
        Me.obs6 = New System.Windows.Forms.TextBox()
        Me.number6 = New System.Windows.Forms.TextBox()
        Me.rec6 = New System.Windows.Forms.TextBox()
        Me.Group7 = New System.Windows.Forms.Panel()
        Me.nom7 = New System.Windows.Forms.TextBox()
        Me.wri7 = New System.Windows.Forms.TextBox()
        Me.obs7 = New System.Windows.Forms.TextBox()
        Me.number7 = New System.Windows.Forms.TextBox()
        Me.rec7 = New System.Windows.Forms.TextBox()
        Me.Group8 = New System.Windows.Forms.Panel()
        Me.nom8 = New System.Windows.Forms.TextBox()
        Me.wri8 = New System.Windows.Forms.TextBox()
        Me.obs8 = New System.Windows.Forms.TextBox()
        Me.number8 = New System.Windows.Forms.TextBox()
        Me.rec8 = New System.Windows.Forms.TextBox()
        Me.Group9 = New System.Windows.Forms.Panel()
        Me.nom9 = New System.Windows.Forms.TextBox()
        Me.wri9 = New System.Windows.Forms.TextBox()
        Me.obs9 = New System.Windows.Forms.TextBox()
        Me.number9 = New System.Windows.Forms.TextBox()
        Me.rec9 = New System.Windows.Forms.TextBox()
        Me.Group10 = New System.Windows.Forms.Panel()
        Me.nom10 = New System.Windows.Forms.TextBox()
        Me.wri10 = New System.Windows.Forms.TextBox()
        Me.obs10 = New System.Windows.Forms.TextBox()
        Me.number10 = New System.Windows.Forms.TextBox()
        Me.rec10 = New System.Windows.Forms.TextBox()
        Me.Limits = New System.Windows.Forms.Button()
        Me.Line_TopLeft = New System.Windows.Forms.Button()
        Me.Line_ToolLeft = New System.Windows.Forms.Button()
        Me.Line_Top = New System.Windows.Forms.Button()
        Me.Line_TopRight = New System.Windows.Forms.Button()
        Me.Group_Tools = New System.Windows.Forms.Panel()
        Me.Button_CounterDown2 = New System.Windows.Forms.Button()
        Me.Button_CounterUp2 = New System.Windows.Forms.Button()
        Me.Label_AttemptsNo = New System.Windows.Forms.Label()
        Me.Label_PreviewsNo = New System.Windows.Forms.Label()
        Me.Line_Toolbase = New System.Windows.Forms.Button()
        Me.Tcounter = New System.Windows.Forms.TextBox()
        Me.Dcounter = New System.Windows.Forms.TextBox()
        Me.Button_CounterUp = New System.Windows.Forms.Button()
        Me.Button_CounterDown = New System.Windows.Forms.Button()
        Me.Details_Button = New System.Windows.Forms.Button()
        Me.Button_FrameLeft = New System.Windows.Forms.Button()
        Me.Button_FrameRight = New System.Windows.Forms.Button()
        Me.Panel_Backdrop = New System.Windows.Forms.Panel()
        Me.TextBox_Help2 = New System.Windows.Forms.TextBox()
        Me.Timer_ShowAV = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_LoadExercise = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_HideDoor = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_TextDisplay = New System.Windows.Forms.Panel()
        Me.Mask = New System.Windows.Forms.Button()
        Me.LeftBorder = New System.Windows.Forms.TextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_Base = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Buttons2.SuspendLayout()
        CType(Me.SoundPlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Buttons1.SuspendLayout()
        Me.Panel_OnWebPage.SuspendLayout()
        Me.UserControls.SuspendLayout()
        Me.TimeLeft.SuspendLayout()
        Me.Panel_Player.SuspendLayout()
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_RoundShape.SuspendLayout()
        Me.DoorsAndTextDisplay.SuspendLayout()
        Me.Group1.SuspendLayout()
        Me.Group2.SuspendLayout()
        Me.Group3.SuspendLayout()
        Me.Group4.SuspendLayout()
        Me.Group5.SuspendLayout()
        Me.Group6.SuspendLayout()
        Me.Group7.SuspendLayout()
        Me.Group8.SuspendLayout()
        Me.Group9.SuspendLayout()
        Me.Group10.SuspendLayout()
        Me.Group_Tools.SuspendLayout()
        Me.Panel_TextDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(18, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Shadow
        '
        Me.Shadow.BackColor = System.Drawing.Color.Black
        Me.Shadow.Enabled = False
        Me.Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Shadow.FlatAppearance.BorderSize = 0
        Me.Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Shadow.Location = New System.Drawing.Point(12, 7)
        Me.Shadow.Name = "Shadow"
        Me.Shadow.Size = New System.Drawing.Size(75, 23)
        Me.Shadow.TabIndex = 33
        Me.Shadow.UseVisualStyleBackColor = False
        Me.Shadow.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.*"
        Me.OpenFileDialog1.Filter = "All files (*.*)|*.*"
        '
        'Line_ToolRight
        '
        Me.Line_ToolRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Line_ToolRight.Enabled = False
        Me.Line_ToolRight.FlatAppearance.BorderSize = 0
        Me.Line_ToolRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_ToolRight.Location = New System.Drawing.Point(963, 92)
        Me.Line_ToolRight.Name = "Line_ToolRight"
        Me.Line_ToolRight.Size = New System.Drawing.Size(3, 80)
        Me.Line_ToolRight.TabIndex = 69
        Me.Line_ToolRight.UseVisualStyleBackColor = False
        '
        'Timer_Counters
        '
        Me.Timer_Counters.Interval = 150
        '
        'Button_Bigger
        '
        Me.Button_Bigger.AutoSize = True
        Me.Button_Bigger.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Button_Bigger.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Bigger.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Bigger.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic)
        Me.Button_Bigger.ForeColor = System.Drawing.Color.White
        Me.Button_Bigger.Location = New System.Drawing.Point(31, 58)
        Me.Button_Bigger.Name = "Button_Bigger"
        Me.Button_Bigger.Size = New System.Drawing.Size(143, 42)
        Me.Button_Bigger.TabIndex = 71
        Me.Button_Bigger.Text = "&Plus grand"
        Me.Button_Bigger.UseCompatibleTextRendering = True
        Me.Button_Bigger.UseVisualStyleBackColor = False
        Me.Button_Bigger.Visible = False
        '
        'Button_Smaller
        '
        Me.Button_Smaller.AutoSize = True
        Me.Button_Smaller.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Button_Smaller.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Smaller.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Smaller.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic)
        Me.Button_Smaller.ForeColor = System.Drawing.Color.White
        Me.Button_Smaller.Location = New System.Drawing.Point(31, 108)
        Me.Button_Smaller.Name = "Button_Smaller"
        Me.Button_Smaller.Size = New System.Drawing.Size(143, 42)
        Me.Button_Smaller.TabIndex = 72
        Me.Button_Smaller.Text = "P&lus petit"
        Me.Button_Smaller.UseCompatibleTextRendering = True
        Me.Button_Smaller.UseVisualStyleBackColor = False
        Me.Button_Smaller.Visible = False
        '
        'Limits_Caption
        '
        Me.Limits_Caption.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Limits_Caption.FlatAppearance.BorderSize = 0
        Me.Limits_Caption.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Limits_Caption.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Limits_Caption.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Limits_Caption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Limits_Caption.Location = New System.Drawing.Point(167, 624)
        Me.Limits_Caption.Name = "Limits_Caption"
        Me.Limits_Caption.Size = New System.Drawing.Size(157, 24)
        Me.Limits_Caption.TabIndex = 73
        Me.Limits_Caption.Text = "Taille maximale"
        Me.Limits_Caption.UseVisualStyleBackColor = False
        Me.Limits_Caption.Visible = False
        '
        'Button_SaveSize
        '
        Me.Button_SaveSize.AutoSize = True
        Me.Button_SaveSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Button_SaveSize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_SaveSize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_SaveSize.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic)
        Me.Button_SaveSize.ForeColor = System.Drawing.Color.White
        Me.Button_SaveSize.Location = New System.Drawing.Point(31, 158)
        Me.Button_SaveSize.Name = "Button_SaveSize"
        Me.Button_SaveSize.Size = New System.Drawing.Size(143, 42)
        Me.Button_SaveSize.TabIndex = 74
        Me.Button_SaveSize.Text = "&OK"
        Me.Button_SaveSize.UseCompatibleTextRendering = True
        Me.Button_SaveSize.UseVisualStyleBackColor = False
        Me.Button_SaveSize.Visible = False
        '
        'Buttons2
        '
        Me.Buttons2.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Buttons2.Controls.Add(Me.Button_Start2)
        Me.Buttons2.Controls.Add(Me.Button_Start1)
        Me.Buttons2.Controls.Add(Me.Frame2Top)
        Me.Buttons2.Controls.Add(Me.Frame2Right)
        Me.Buttons2.Controls.Add(Me.Frame2Left)
        Me.Buttons2.Controls.Add(Me.Frame2Bottom)
        Me.Buttons2.Location = New System.Drawing.Point(86, 70)
        Me.Buttons2.Name = "Buttons2"
        Me.Buttons2.Size = New System.Drawing.Size(359, 346)
        Me.Buttons2.TabIndex = 76
        Me.Buttons2.Visible = False
        '
        'Button_Start2
        '
        Me.Button_Start2.BackColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_Start2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Start2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Start2.Image = CType(resources.GetObject("Button_Start2.Image"), System.Drawing.Image)
        Me.Button_Start2.Location = New System.Drawing.Point(195, 216)
        Me.Button_Start2.Name = "Button_Start2"
        Me.Button_Start2.Size = New System.Drawing.Size(86, 41)
        Me.Button_Start2.TabIndex = 7
        Me.Button_Start2.UseVisualStyleBackColor = False
        '
        'Button_Start1
        '
        Me.Button_Start1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Button_Start1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Start1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Start1.Image = CType(resources.GetObject("Button_Start1.Image"), System.Drawing.Image)
        Me.Button_Start1.Location = New System.Drawing.Point(92, 216)
        Me.Button_Start1.Name = "Button_Start1"
        Me.Button_Start1.Size = New System.Drawing.Size(86, 41)
        Me.Button_Start1.TabIndex = 6
        Me.Button_Start1.UseVisualStyleBackColor = False
        '
        'Frame2Top
        '
        Me.Frame2Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame2Top.Enabled = False
        Me.Frame2Top.FlatAppearance.BorderSize = 0
        Me.Frame2Top.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame2Top.Location = New System.Drawing.Point(47, 202)
        Me.Frame2Top.Name = "Frame2Top"
        Me.Frame2Top.Size = New System.Drawing.Size(276, 3)
        Me.Frame2Top.TabIndex = 1
        Me.Frame2Top.UseVisualStyleBackColor = False
        '
        'Frame2Right
        '
        Me.Frame2Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Frame2Right.Enabled = False
        Me.Frame2Right.FlatAppearance.BorderSize = 0
        Me.Frame2Right.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame2Right.Location = New System.Drawing.Point(322, 203)
        Me.Frame2Right.Name = "Frame2Right"
        Me.Frame2Right.Size = New System.Drawing.Size(3, 63)
        Me.Frame2Right.TabIndex = 5
        Me.Frame2Right.UseVisualStyleBackColor = False
        '
        'Frame2Left
        '
        Me.Frame2Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame2Left.Enabled = False
        Me.Frame2Left.FlatAppearance.BorderSize = 0
        Me.Frame2Left.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame2Left.Location = New System.Drawing.Point(47, 204)
        Me.Frame2Left.Name = "Frame2Left"
        Me.Frame2Left.Size = New System.Drawing.Size(3, 63)
        Me.Frame2Left.TabIndex = 3
        Me.Frame2Left.UseVisualStyleBackColor = False
        '
        'Frame2Bottom
        '
        Me.Frame2Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Frame2Bottom.Enabled = False
        Me.Frame2Bottom.FlatAppearance.BorderSize = 0
        Me.Frame2Bottom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame2Bottom.Location = New System.Drawing.Point(47, 266)
        Me.Frame2Bottom.Name = "Frame2Bottom"
        Me.Frame2Bottom.Size = New System.Drawing.Size(278, 3)
        Me.Frame2Bottom.TabIndex = 4
        Me.Frame2Bottom.UseVisualStyleBackColor = False
        '
        'Timer_Animation
        '
        Me.Timer_Animation.Enabled = True
        Me.Timer_Animation.Interval = 700
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "*.jpg;*.gif;*.bmp;*.png;*.tif"
        Me.OpenFileDialog2.Filter = "Fichiers images (*.jpg;*.gif;*.bmp;*.png;*.tif)|*.jpg;*.gif;*.bmp;*.png;*.tif|Tout" & _
            "es les fichiers (*.*)|*.*"
        '
        'ToLeftList
        '
        Me.ToLeftList.FormattingEnabled = True
        Me.ToLeftList.Location = New System.Drawing.Point(590, 329)
        Me.ToLeftList.Name = "ToLeftList"
        Me.ToLeftList.Size = New System.Drawing.Size(120, 95)
        Me.ToLeftList.TabIndex = 103
        Me.ToLeftList.Visible = False
        '
        'InstructionsList
        '
        Me.InstructionsList.FormattingEnabled = True
        Me.InstructionsList.Items.AddRange(New Object() {"Button_Help;10", "Button_Volume;286", "Button_Documents;207,1", "Button_New;186", "Button_Quit;213", "Button_Open;194", "Button_Reception;228", "Button_Teacher;89", "ToolsBottom;162", "Details_Button;49", "Group1;47", "Group10;47", "Group2;47", "Group3;47", "Group4;47", "Group5;47", "Group6;47", "Group7;47", "Group8;47", "Group9;47", "Button_Record;119", "Button_Pause;200", "Button_Start1;51", "Button_Start2;48", "Button_Next;1", "Label_AttemptsNo;161", "Tcounter;161", "Label_PreviewsNo;162", "Dcounter;162"})
        Me.InstructionsList.Location = New System.Drawing.Point(299, 329)
        Me.InstructionsList.Name = "InstructionsList"
        Me.InstructionsList.Size = New System.Drawing.Size(120, 95)
        Me.InstructionsList.TabIndex = 102
        Me.InstructionsList.Visible = False
        '
        'Instructions_Shadow
        '
        Me.Instructions_Shadow.BackColor = System.Drawing.Color.Black
        Me.Instructions_Shadow.Enabled = False
        Me.Instructions_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Instructions_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Instructions_Shadow.Location = New System.Drawing.Point(453, 354)
        Me.Instructions_Shadow.Name = "Instructions_Shadow"
        Me.Instructions_Shadow.Size = New System.Drawing.Size(100, 23)
        Me.Instructions_Shadow.TabIndex = 107
        Me.Instructions_Shadow.Text = "Button4"
        Me.Instructions_Shadow.UseVisualStyleBackColor = False
        Me.Instructions_Shadow.Visible = False
        '
        'Timer_Counter
        '
        Me.Timer_Counter.Interval = 1000
        '
        'SoundPlayer2
        '
        Me.SoundPlayer2.Enabled = True
        Me.SoundPlayer2.Location = New System.Drawing.Point(242, 30)
        Me.SoundPlayer2.Name = "SoundPlayer2"
        Me.SoundPlayer2.OcxState = CType(resources.GetObject("SoundPlayer2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SoundPlayer2.Size = New System.Drawing.Size(139, 35)
        Me.SoundPlayer2.TabIndex = 111
        Me.SoundPlayer2.Visible = False
        '
        'Buttons1
        '
        Me.Buttons1.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Buttons1.Controls.Add(Me.Button_Teacher)
        Me.Buttons1.Controls.Add(Me.Button_Reception)
        Me.Buttons1.Controls.Add(Me.Button_Quit)
        Me.Buttons1.Controls.Add(Me.Button_Open)
        Me.Buttons1.Controls.Add(Me.Button_New)
        Me.Buttons1.Controls.Add(Me.Button_Volume)
        Me.Buttons1.Controls.Add(Me.Button_Documents)
        Me.Buttons1.Controls.Add(Me.Button_Help)
        Me.Buttons1.Controls.Add(Me.Frame1Top)
        Me.Buttons1.Controls.Add(Me.Frame1Right)
        Me.Buttons1.Controls.Add(Me.Frame1Left)
        Me.Buttons1.Controls.Add(Me.Frame1Bottom)
        Me.Buttons1.Location = New System.Drawing.Point(109, 441)
        Me.Buttons1.Name = "Buttons1"
        Me.Buttons1.Size = New System.Drawing.Size(320, 216)
        Me.Buttons1.TabIndex = 128
        '
        'Button_Teacher
        '
        Me.Button_Teacher.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Teacher.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Teacher.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Teacher.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Teacher.Image = CType(resources.GetObject("Button_Teacher.Image"), System.Drawing.Image)
        Me.Button_Teacher.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Teacher.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Teacher.Location = New System.Drawing.Point(165, 162)
        Me.Button_Teacher.Name = "Button_Teacher"
        Me.Button_Teacher.Size = New System.Drawing.Size(140, 41)
        Me.Button_Teacher.TabIndex = 14
        Me.Button_Teacher.Text = "     &Console"
        Me.Button_Teacher.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Teacher.UseCompatibleTextRendering = True
        Me.Button_Teacher.UseVisualStyleBackColor = False
        '
        'Button_Reception
        '
        Me.Button_Reception.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Reception.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Reception.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Reception.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Reception.Image = CType(resources.GetObject("Button_Reception.Image"), System.Drawing.Image)
        Me.Button_Reception.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Reception.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Reception.Location = New System.Drawing.Point(17, 162)
        Me.Button_Reception.Name = "Button_Reception"
        Me.Button_Reception.Size = New System.Drawing.Size(140, 41)
        Me.Button_Reception.TabIndex = 13
        Me.Button_Reception.Text = "     A&ccueil"
        Me.Button_Reception.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Reception.UseCompatibleTextRendering = True
        Me.Button_Reception.UseVisualStyleBackColor = False
        '
        'Button_Quit
        '
        Me.Button_Quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Quit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Quit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Quit.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Quit.Image = My.Resources.Resources.Out
        Me.Button_Quit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Quit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Quit.Location = New System.Drawing.Point(165, 113)
        Me.Button_Quit.Name = "Button_Quit"
        Me.Button_Quit.Size = New System.Drawing.Size(140, 41)
        Me.Button_Quit.TabIndex = 12
        Me.Button_Quit.Text = "     &Quitter"
        Me.Button_Quit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Quit.UseVisualStyleBackColor = False
        '
        'Button_Open
        '
        Me.Button_Open.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Open.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Open.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Open.Image = CType(resources.GetObject("Button_Open.Image"), System.Drawing.Image)
        Me.Button_Open.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Open.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Open.Location = New System.Drawing.Point(17, 113)
        Me.Button_Open.Name = "Button_Open"
        Me.Button_Open.Size = New System.Drawing.Size(140, 41)
        Me.Button_Open.TabIndex = 11
        Me.Button_Open.Text = "     &Ouvrir"
        Me.Button_Open.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Open.UseVisualStyleBackColor = False
        '
        'Button_New
        '
        Me.Button_New.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_New.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_New.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_New.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_New.Image = CType(resources.GetObject("Button_New.Image"), System.Drawing.Image)
        Me.Button_New.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_New.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_New.Location = New System.Drawing.Point(164, 62)
        Me.Button_New.Name = "Button_New"
        Me.Button_New.Size = New System.Drawing.Size(140, 41)
        Me.Button_New.TabIndex = 10
        Me.Button_New.Text = "     &Nouveau"
        Me.Button_New.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_New.UseVisualStyleBackColor = False
        '
        'Button_Volume
        '
        Me.Button_Volume.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Volume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Volume.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Volume.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Volume.Image = CType(resources.GetObject("Button_Volume.Image"), System.Drawing.Image)
        Me.Button_Volume.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Volume.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Volume.Location = New System.Drawing.Point(16, 62)
        Me.Button_Volume.Name = "Button_Volume"
        Me.Button_Volume.Size = New System.Drawing.Size(140, 41)
        Me.Button_Volume.TabIndex = 9
        Me.Button_Volume.Text = "     &Volume"
        Me.Button_Volume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Volume.UseVisualStyleBackColor = False
        '
        'Button_Documents
        '
        Me.Button_Documents.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Documents.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Documents.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Documents.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Documents.Image = My.Resources.Resources.docs
        Me.Button_Documents.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Documents.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Documents.Location = New System.Drawing.Point(164, 11)
        Me.Button_Documents.Name = "Button_Documents"
        Me.Button_Documents.Size = New System.Drawing.Size(140, 41)
        Me.Button_Documents.TabIndex = 8
        Me.Button_Documents.Text = "&Sauvegarder"
        Me.Button_Documents.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Documents.UseVisualStyleBackColor = False
        '
        'Button_Help
        '
        Me.Button_Help.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Help.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Help.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Help.Image = CType(resources.GetObject("Button_Help.Image"), System.Drawing.Image)
        Me.Button_Help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Help.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Help.Location = New System.Drawing.Point(15, 11)
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.Size = New System.Drawing.Size(140, 41)
        Me.Button_Help.TabIndex = 7
        Me.Button_Help.Text = "&Aide"
        Me.Button_Help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Help.UseVisualStyleBackColor = False
        '
        'Frame1Top
        '
        Me.Frame1Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1Top.Enabled = False
        Me.Frame1Top.FlatAppearance.BorderSize = 0
        Me.Frame1Top.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame1Top.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Frame1Top.Location = New System.Drawing.Point(0, 0)
        Me.Frame1Top.Name = "Frame1Top"
        Me.Frame1Top.Size = New System.Drawing.Size(318, 3)
        Me.Frame1Top.TabIndex = 0
        Me.Frame1Top.UseVisualStyleBackColor = False
        '
        'Frame1Right
        '
        Me.Frame1Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Frame1Right.Enabled = False
        Me.Frame1Right.FlatAppearance.BorderSize = 0
        Me.Frame1Right.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame1Right.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Frame1Right.Location = New System.Drawing.Point(317, 0)
        Me.Frame1Right.Name = "Frame1Right"
        Me.Frame1Right.Size = New System.Drawing.Size(3, 216)
        Me.Frame1Right.TabIndex = 3
        Me.Frame1Right.UseVisualStyleBackColor = False
        '
        'Frame1Left
        '
        Me.Frame1Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1Left.Enabled = False
        Me.Frame1Left.FlatAppearance.BorderSize = 0
        Me.Frame1Left.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame1Left.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Frame1Left.Location = New System.Drawing.Point(0, 0)
        Me.Frame1Left.Name = "Frame1Left"
        Me.Frame1Left.Size = New System.Drawing.Size(3, 214)
        Me.Frame1Left.TabIndex = 2
        Me.Frame1Left.UseVisualStyleBackColor = False
        '
        'Frame1Bottom
        '
        Me.Frame1Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Frame1Bottom.Enabled = False
        Me.Frame1Bottom.FlatAppearance.BorderSize = 0
        Me.Frame1Bottom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame1Bottom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Frame1Bottom.Location = New System.Drawing.Point(0, 213)
        Me.Frame1Bottom.Name = "Frame1Bottom"
        Me.Frame1Bottom.Size = New System.Drawing.Size(320, 3)
        Me.Frame1Bottom.TabIndex = 1
        Me.Frame1Bottom.UseVisualStyleBackColor = False
        '
        'Timer_RedLight
        '
        Me.Timer_RedLight.Interval = 300
        '
        'FrontDoor
        '
        Me.FrontDoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.FrontDoor.Enabled = False
        Me.FrontDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FrontDoor.Location = New System.Drawing.Point(0, 0)
        Me.FrontDoor.Name = "FrontDoor"
        Me.FrontDoor.Size = New System.Drawing.Size(75, 23)
        Me.FrontDoor.TabIndex = 171
        Me.FrontDoor.UseVisualStyleBackColor = False
        Me.FrontDoor.Visible = False
        '
        'Timer_Restart
        '
        Me.Timer_Restart.Interval = 4000
        '
        'Label_Image
        '
        Me.Label_Image.BackColor = System.Drawing.Color.Gainsboro
        Me.Label_Image.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Image.Location = New System.Drawing.Point(510, 74)
        Me.Label_Image.Name = "Label_Image"
        Me.Label_Image.Size = New System.Drawing.Size(107, 16)
        Me.Label_Image.TabIndex = 172
        Me.Label_Image.Text = "Image"
        Me.Label_Image.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Observation
        '
        Me.Label_Observation.BackColor = System.Drawing.Color.Gainsboro
        Me.Label_Observation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Observation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Observation.Location = New System.Drawing.Point(624, 75)
        Me.Label_Observation.Name = "Label_Observation"
        Me.Label_Observation.Size = New System.Drawing.Size(110, 16)
        Me.Label_Observation.TabIndex = 173
        Me.Label_Observation.Text = "Observation"
        Me.Label_Observation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Recording
        '
        Me.Label_Recording.BackColor = System.Drawing.Color.Gainsboro
        Me.Label_Recording.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Recording.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Recording.Location = New System.Drawing.Point(740, 75)
        Me.Label_Recording.Name = "Label_Recording"
        Me.Label_Recording.Size = New System.Drawing.Size(119, 16)
        Me.Label_Recording.TabIndex = 174
        Me.Label_Recording.Text = "Enregistrement"
        Me.Label_Recording.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Writing
        '
        Me.Label_Writing.BackColor = System.Drawing.Color.Gainsboro
        Me.Label_Writing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Writing.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Writing.Location = New System.Drawing.Point(864, 75)
        Me.Label_Writing.Name = "Label_Writing"
        Me.Label_Writing.Size = New System.Drawing.Size(86, 15)
        Me.Label_Writing.TabIndex = 175
        Me.Label_Writing.Text = "Ecriture"
        Me.Label_Writing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_Help
        '
        Me.TextBox_Help.Location = New System.Drawing.Point(153, 0)
        Me.TextBox_Help.Multiline = True
        Me.TextBox_Help.Name = "TextBox_Help"
        Me.TextBox_Help.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help.TabIndex = 176
        Me.TextBox_Help.Text = resources.GetString("TextBox_Help.Text")
        Me.TextBox_Help.Visible = False
        '
        'Timer_RunSoundPlayer
        '
        '
        'Button_DisplayPage
        '
        Me.Button_DisplayPage.AutoSize = True
        Me.Button_DisplayPage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_DisplayPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button_DisplayPage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_DisplayPage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_DisplayPage.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_DisplayPage.Image = My.Resources.Resources.FullScreen
        Me.Button_DisplayPage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DisplayPage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_DisplayPage.Location = New System.Drawing.Point(200, 478)
        Me.Button_DisplayPage.Name = "Button_DisplayPage"
        Me.Button_DisplayPage.Size = New System.Drawing.Size(130, 38)
        Me.Button_DisplayPage.TabIndex = 180
        Me.Button_DisplayPage.Text = "Plein écran"
        Me.Button_DisplayPage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_DisplayPage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DisplayPage.UseVisualStyleBackColor = False
        Me.Button_DisplayPage.Visible = False
        '
        'Panel_OnWebPage
        '
        Me.Panel_OnWebPage.Controls.Add(Me.UserControls_Instructions)
        Me.Panel_OnWebPage.Controls.Add(Me.UserControls_Shadow)
        Me.Panel_OnWebPage.Controls.Add(Me.UserControls)
        Me.Panel_OnWebPage.Controls.Add(Me.Label_Record)
        Me.Panel_OnWebPage.Controls.Add(Me.Label_Record_Shadow)
        Me.Panel_OnWebPage.Controls.Add(Me.TimeDisplay)
        Me.Panel_OnWebPage.Controls.Add(Me.TimeDisplay_Shadow)
        Me.Panel_OnWebPage.Controls.Add(Me.LightOn)
        Me.Panel_OnWebPage.Controls.Add(Me.LightOff)
        Me.Panel_OnWebPage.Controls.Add(Me.TimeLeft)
        Me.Panel_OnWebPage.Controls.Add(Me.Button_Volume3)
        Me.Panel_OnWebPage.Location = New System.Drawing.Point(41, 550)
        Me.Panel_OnWebPage.Name = "Panel_OnWebPage"
        Me.Panel_OnWebPage.Size = New System.Drawing.Size(925, 149)
        Me.Panel_OnWebPage.TabIndex = 182
        Me.Panel_OnWebPage.Visible = False
        '
        'UserControls_Instructions
        '
        Me.UserControls_Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.UserControls_Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserControls_Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.UserControls_Instructions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UserControls_Instructions.Location = New System.Drawing.Point(30, 71)
        Me.UserControls_Instructions.Name = "UserControls_Instructions"
        Me.UserControls_Instructions.Size = New System.Drawing.Size(283, 50)
        Me.UserControls_Instructions.TabIndex = 136
        Me.UserControls_Instructions.Text = "En mode exercice vous devez vous servir des trois boutons ci-dessous."
        Me.UserControls_Instructions.Visible = False
        '
        'UserControls_Shadow
        '
        Me.UserControls_Shadow.BackColor = System.Drawing.Color.Black
        Me.UserControls_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.UserControls_Shadow.FlatAppearance.BorderSize = 0
        Me.UserControls_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UserControls_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UserControls_Shadow.Location = New System.Drawing.Point(35, 76)
        Me.UserControls_Shadow.Name = "UserControls_Shadow"
        Me.UserControls_Shadow.Size = New System.Drawing.Size(283, 50)
        Me.UserControls_Shadow.TabIndex = 137
        Me.UserControls_Shadow.Text = "En mode exercice vous devez vous servir des trois boutons ci-dessous."
        Me.UserControls_Shadow.UseVisualStyleBackColor = False
        Me.UserControls_Shadow.Visible = False
        '
        'UserControls
        '
        Me.UserControls.Controls.Add(Me.Button_Next)
        Me.UserControls.Controls.Add(Me.Button_Pause)
        Me.UserControls.Controls.Add(Me.Button_Record)
        Me.UserControls.Location = New System.Drawing.Point(5, 103)
        Me.UserControls.Name = "UserControls"
        Me.UserControls.Size = New System.Drawing.Size(474, 43)
        Me.UserControls.TabIndex = 134
        Me.UserControls.Visible = False
        '
        'Button_Next
        '
        Me.Button_Next.BackColor = System.Drawing.Color.DarkGray
        Me.Button_Next.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next.Enabled = False
        Me.Button_Next.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Button_Next.Image = CType(resources.GetObject("Button_Next.Image"), System.Drawing.Image)
        Me.Button_Next.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Next.Location = New System.Drawing.Point(387, 1)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(86, 41)
        Me.Button_Next.TabIndex = 9
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = False
        '
        'Button_Pause
        '
        Me.Button_Pause.BackColor = System.Drawing.Color.DarkGray
        Me.Button_Pause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Pause.Enabled = False
        Me.Button_Pause.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Pause.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Button_Pause.Image = My.Resources.Resources.MIC_paused
        Me.Button_Pause.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Pause.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Pause.Location = New System.Drawing.Point(250, 1)
        Me.Button_Pause.Name = "Button_Pause"
        Me.Button_Pause.Size = New System.Drawing.Size(131, 38)
        Me.Button_Pause.TabIndex = 8
        Me.Button_Pause.Text = "&Pause"
        Me.Button_Pause.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Pause.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button_Pause.UseVisualStyleBackColor = False
        '
        'Button_Record
        '
        Me.Button_Record.BackColor = System.Drawing.Color.DarkGray
        Me.Button_Record.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Record.Enabled = False
        Me.Button_Record.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Record.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Button_Record.Image = My.Resources.Resources.MIC_on
        Me.Button_Record.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Record.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Record.Location = New System.Drawing.Point(0, 1)
        Me.Button_Record.Name = "Button_Record"
        Me.Button_Record.Size = New System.Drawing.Size(244, 38)
        Me.Button_Record.TabIndex = 7
        Me.Button_Record.Text = "&Enregistrement"
        Me.Button_Record.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Record.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button_Record.UseVisualStyleBackColor = False
        '
        'Label_Record
        '
        Me.Label_Record.AutoSize = True
        Me.Label_Record.BackColor = System.Drawing.Color.White
        Me.Label_Record.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Record.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Record.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.Label_Record.ForeColor = System.Drawing.Color.Red
        Me.Label_Record.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Record.Location = New System.Drawing.Point(571, 29)
        Me.Label_Record.MaximumSize = New System.Drawing.Size(170, 10000)
        Me.Label_Record.Name = "Label_Record"
        Me.Label_Record.Size = New System.Drawing.Size(170, 82)
        Me.Label_Record.TabIndex = 140
        Me.Label_Record.Text = "Enregistrement" & Global.Microsoft.VisualBasic.ChrW(160) & ": parlez maintenant."
        Me.Label_Record.UseCompatibleTextRendering = True
        Me.Label_Record.Visible = False
        '
        'Label_Record_Shadow
        '
        Me.Label_Record_Shadow.BackColor = System.Drawing.Color.Black
        Me.Label_Record_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Label_Record_Shadow.FlatAppearance.BorderSize = 0
        Me.Label_Record_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Record_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Record_Shadow.Location = New System.Drawing.Point(576, 35)
        Me.Label_Record_Shadow.Name = "Label_Record_Shadow"
        Me.Label_Record_Shadow.Size = New System.Drawing.Size(170, 82)
        Me.Label_Record_Shadow.TabIndex = 141
        Me.Label_Record_Shadow.UseVisualStyleBackColor = False
        Me.Label_Record_Shadow.Visible = False
        '
        'TimeDisplay
        '
        Me.TimeDisplay.AutoSize = True
        Me.TimeDisplay.BackColor = System.Drawing.Color.LemonChiffon
        Me.TimeDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TimeDisplay.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.TimeDisplay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeDisplay.Location = New System.Drawing.Point(587, 29)
        Me.TimeDisplay.MaximumSize = New System.Drawing.Size(300, 10000)
        Me.TimeDisplay.Name = "TimeDisplay"
        Me.TimeDisplay.Size = New System.Drawing.Size(300, 74)
        Me.TimeDisplay.TabIndex = 142
        Me.TimeDisplay.Text = "Observation - en mode exercice vous disposerez d'un temps d'observation illimité." & _
            ""
        Me.TimeDisplay.UseCompatibleTextRendering = True
        Me.TimeDisplay.Visible = False
        '
        'TimeDisplay_Shadow
        '
        Me.TimeDisplay_Shadow.BackColor = System.Drawing.Color.Black
        Me.TimeDisplay_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.TimeDisplay_Shadow.FlatAppearance.BorderSize = 0
        Me.TimeDisplay_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TimeDisplay_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeDisplay_Shadow.Location = New System.Drawing.Point(592, 34)
        Me.TimeDisplay_Shadow.Name = "TimeDisplay_Shadow"
        Me.TimeDisplay_Shadow.Size = New System.Drawing.Size(300, 74)
        Me.TimeDisplay_Shadow.TabIndex = 143
        Me.TimeDisplay_Shadow.UseVisualStyleBackColor = False
        Me.TimeDisplay_Shadow.Visible = False
        '
        'LightOn
        '
        Me.LightOn.BackgroundImage = CType(resources.GetObject("LightOn.BackgroundImage"), System.Drawing.Image)
        Me.LightOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOn.Enabled = False
        Me.LightOn.FlatAppearance.BorderSize = 0
        Me.LightOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LightOn.Location = New System.Drawing.Point(472, 23)
        Me.LightOn.Name = "LightOn"
        Me.LightOn.Size = New System.Drawing.Size(94, 94)
        Me.LightOn.TabIndex = 139
        Me.LightOn.UseVisualStyleBackColor = True
        Me.LightOn.Visible = False
        '
        'LightOff
        '
        Me.LightOff.BackgroundImage = CType(resources.GetObject("LightOff.BackgroundImage"), System.Drawing.Image)
        Me.LightOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOff.Enabled = False
        Me.LightOff.FlatAppearance.BorderSize = 0
        Me.LightOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOff.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LightOff.Location = New System.Drawing.Point(472, 23)
        Me.LightOff.Name = "LightOff"
        Me.LightOff.Size = New System.Drawing.Size(94, 94)
        Me.LightOff.TabIndex = 138
        Me.LightOff.UseVisualStyleBackColor = True
        Me.LightOff.Visible = False
        '
        'TimeLeft
        '
        Me.TimeLeft.Controls.Add(Me.TimeLeft_Seconds)
        Me.TimeLeft.Controls.Add(Me.TimeLeft_Phase)
        Me.TimeLeft.Controls.Add(Me.CounterDisplay)
        Me.TimeLeft.Controls.Add(Me.TimeLeft_Base)
        Me.TimeLeft.Controls.Add(Me.TimeLeft_Shadow)
        Me.TimeLeft.Location = New System.Drawing.Point(20, 105)
        Me.TimeLeft.Name = "TimeLeft"
        Me.TimeLeft.Size = New System.Drawing.Size(410, 38)
        Me.TimeLeft.TabIndex = 144
        Me.TimeLeft.Visible = False
        '
        'TimeLeft_Seconds
        '
        Me.TimeLeft_Seconds.AutoSize = True
        Me.TimeLeft_Seconds.BackColor = System.Drawing.Color.LemonChiffon
        Me.TimeLeft_Seconds.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.TimeLeft_Seconds.Location = New System.Drawing.Point(306, 6)
        Me.TimeLeft_Seconds.Name = "TimeLeft_Seconds"
        Me.TimeLeft_Seconds.Size = New System.Drawing.Size(92, 21)
        Me.TimeLeft_Seconds.TabIndex = 131
        Me.TimeLeft_Seconds.Text = "(secondes)"
        '
        'TimeLeft_Phase
        '
        Me.TimeLeft_Phase.AutoSize = True
        Me.TimeLeft_Phase.BackColor = System.Drawing.Color.LemonChiffon
        Me.TimeLeft_Phase.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.TimeLeft_Phase.Location = New System.Drawing.Point(4, 6)
        Me.TimeLeft_Phase.Name = "TimeLeft_Phase"
        Me.TimeLeft_Phase.Size = New System.Drawing.Size(240, 21)
        Me.TimeLeft_Phase.TabIndex = 130
        Me.TimeLeft_Phase.Text = "Fin observation dans (minutes)"
        '
        'CounterDisplay
        '
        Me.CounterDisplay.BackColor = System.Drawing.Color.White
        Me.CounterDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CounterDisplay.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.CounterDisplay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CounterDisplay.Location = New System.Drawing.Point(248, 4)
        Me.CounterDisplay.Name = "CounterDisplay"
        Me.CounterDisplay.Size = New System.Drawing.Size(52, 22)
        Me.CounterDisplay.TabIndex = 110
        '
        'TimeLeft_Base
        '
        Me.TimeLeft_Base.BackColor = System.Drawing.Color.LemonChiffon
        Me.TimeLeft_Base.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TimeLeft_Base.Enabled = False
        Me.TimeLeft_Base.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeLeft_Base.Location = New System.Drawing.Point(-1, -3)
        Me.TimeLeft_Base.Name = "TimeLeft_Base"
        Me.TimeLeft_Base.Size = New System.Drawing.Size(403, 35)
        Me.TimeLeft_Base.TabIndex = 132
        '
        'TimeLeft_Shadow
        '
        Me.TimeLeft_Shadow.BackColor = System.Drawing.Color.Black
        Me.TimeLeft_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.TimeLeft_Shadow.FlatAppearance.BorderSize = 0
        Me.TimeLeft_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TimeLeft_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeLeft_Shadow.Location = New System.Drawing.Point(3, 2)
        Me.TimeLeft_Shadow.Name = "TimeLeft_Shadow"
        Me.TimeLeft_Shadow.Size = New System.Drawing.Size(403, 35)
        Me.TimeLeft_Shadow.TabIndex = 133
        Me.TimeLeft_Shadow.UseVisualStyleBackColor = False
        '
        'Button_Volume3
        '
        Me.Button_Volume3.AutoSize = True
        Me.Button_Volume3.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Button_Volume3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Volume3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Volume3.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Button_Volume3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Volume3.Image = CType(resources.GetObject("Button_Volume3.Image"), System.Drawing.Image)
        Me.Button_Volume3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Volume3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Volume3.Location = New System.Drawing.Point(353, 59)
        Me.Button_Volume3.MaximumSize = New System.Drawing.Size(200, 30)
        Me.Button_Volume3.Name = "Button_Volume3"
        Me.Button_Volume3.Size = New System.Drawing.Size(100, 30)
        Me.Button_Volume3.TabIndex = 174
        Me.Button_Volume3.Text = "&Volume"
        Me.Button_Volume3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Volume3.UseVisualStyleBackColor = False
        Me.Button_Volume3.Visible = False
        '
        'Label_Test
        '
        Me.Label_Test.AutoSize = True
        Me.Label_Test.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Test.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Test.Location = New System.Drawing.Point(543, 294)
        Me.Label_Test.MinimumSize = New System.Drawing.Size(171, 25)
        Me.Label_Test.Name = "Label_Test"
        Me.Label_Test.Size = New System.Drawing.Size(171, 30)
        Me.Label_Test.TabIndex = 186
        Me.Label_Test.Text = "Label_Test"
        Me.Label_Test.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Test.UseCompatibleTextRendering = True
        Me.Label_Test.Visible = False
        '
        'Button_PlayerShadow
        '
        Me.Button_PlayerShadow.BackColor = System.Drawing.Color.Black
        Me.Button_PlayerShadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Button_PlayerShadow.FlatAppearance.BorderSize = 0
        Me.Button_PlayerShadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PlayerShadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PlayerShadow.Location = New System.Drawing.Point(574, 369)
        Me.Button_PlayerShadow.Name = "Button_PlayerShadow"
        Me.Button_PlayerShadow.Size = New System.Drawing.Size(290, 180)
        Me.Button_PlayerShadow.TabIndex = 193
        Me.Button_PlayerShadow.UseVisualStyleBackColor = False
        Me.Button_PlayerShadow.Visible = False
        '
        'Panel_Player
        '
        Me.Panel_Player.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Player.Controls.Add(Me.Arrow_Button)
        Me.Panel_Player.Controls.Add(Me.Recording_Instructions)
        Me.Panel_Player.Controls.Add(Me.SoundPlayer)
        Me.Panel_Player.Controls.Add(Me.RecordingInstructions_Shadow)
        Me.Panel_Player.Location = New System.Drawing.Point(569, 364)
        Me.Panel_Player.Name = "Panel_Player"
        Me.Panel_Player.Size = New System.Drawing.Size(290, 180)
        Me.Panel_Player.TabIndex = 204
        Me.Panel_Player.Visible = False
        '
        'Arrow_Button
        '
        Me.Arrow_Button.BackColor = System.Drawing.Color.LemonChiffon
        Me.Arrow_Button.BackgroundImage = CType(resources.GetObject("Arrow_Button.BackgroundImage"), System.Drawing.Image)
        Me.Arrow_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Arrow_Button.Enabled = False
        Me.Arrow_Button.FlatAppearance.BorderSize = 0
        Me.Arrow_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Arrow_Button.Location = New System.Drawing.Point(210, 73)
        Me.Arrow_Button.Name = "Arrow_Button"
        Me.Arrow_Button.Size = New System.Drawing.Size(31, 16)
        Me.Arrow_Button.TabIndex = 202
        Me.Arrow_Button.UseVisualStyleBackColor = False
        '
        'Recording_Instructions
        '
        Me.Recording_Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.Recording_Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Recording_Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Recording_Instructions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Recording_Instructions.Location = New System.Drawing.Point(38, 2)
        Me.Recording_Instructions.Name = "Recording_Instructions"
        Me.Recording_Instructions.Size = New System.Drawing.Size(211, 94)
        Me.Recording_Instructions.TabIndex = 189
        Me.Recording_Instructions.Text = "Pour sauvegarder votre enregistrement et continuer l'exercice, cliquez sur le bout" & _
            "on" & Global.Microsoft.VisualBasic.ChrW(160) & ":"
        '
        'SoundPlayer
        '
        Me.SoundPlayer.Enabled = True
        Me.SoundPlayer.Location = New System.Drawing.Point(31, 116)
        Me.SoundPlayer.Name = "SoundPlayer"
        Me.SoundPlayer.OcxState = CType(resources.GetObject("SoundPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SoundPlayer.Size = New System.Drawing.Size(229, 46)
        Me.SoundPlayer.TabIndex = 198
        '
        'RecordingInstructions_Shadow
        '
        Me.RecordingInstructions_Shadow.BackColor = System.Drawing.Color.Black
        Me.RecordingInstructions_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.RecordingInstructions_Shadow.FlatAppearance.BorderSize = 0
        Me.RecordingInstructions_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RecordingInstructions_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RecordingInstructions_Shadow.Location = New System.Drawing.Point(42, 6)
        Me.RecordingInstructions_Shadow.Name = "RecordingInstructions_Shadow"
        Me.RecordingInstructions_Shadow.Size = New System.Drawing.Size(211, 94)
        Me.RecordingInstructions_Shadow.TabIndex = 191
        Me.RecordingInstructions_Shadow.UseVisualStyleBackColor = False
        '
        'Timer_Loading
        '
        '
        'Label_ShowMessage
        '
        Me.Label_ShowMessage.AutoSize = True
        Me.Label_ShowMessage.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label_ShowMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ShowMessage.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Label_ShowMessage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ShowMessage.Location = New System.Drawing.Point(599, 273)
        Me.Label_ShowMessage.MaximumSize = New System.Drawing.Size(250, 1000)
        Me.Label_ShowMessage.Name = "Label_ShowMessage"
        Me.Label_ShowMessage.Size = New System.Drawing.Size(222, 44)
        Me.Label_ShowMessage.TabIndex = 210
        Me.Label_ShowMessage.Text = "Veuillez patienter pendant le chargement."
        Me.Label_ShowMessage.Visible = False
        '
        'Label_ShowMessage_Shadow
        '
        Me.Label_ShowMessage_Shadow.BackColor = System.Drawing.Color.Black
        Me.Label_ShowMessage_Shadow.Enabled = False
        Me.Label_ShowMessage_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Label_ShowMessage_Shadow.FlatAppearance.BorderSize = 0
        Me.Label_ShowMessage_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_ShowMessage_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ShowMessage_Shadow.Location = New System.Drawing.Point(603, 278)
        Me.Label_ShowMessage_Shadow.Name = "Label_ShowMessage_Shadow"
        Me.Label_ShowMessage_Shadow.Size = New System.Drawing.Size(222, 44)
        Me.Label_ShowMessage_Shadow.TabIndex = 209
        Me.Label_ShowMessage_Shadow.UseVisualStyleBackColor = False
        Me.Label_ShowMessage_Shadow.Visible = False
        '
        'block10
        '
        Me.block10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block10.FlatAppearance.BorderSize = 0
        Me.block10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block10.Location = New System.Drawing.Point(822, 332)
        Me.block10.Name = "block10"
        Me.block10.Size = New System.Drawing.Size(20, 20)
        Me.block10.TabIndex = 268
        Me.block10.UseVisualStyleBackColor = False
        Me.block10.Visible = False
        '
        'block9
        '
        Me.block9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block9.FlatAppearance.BorderSize = 0
        Me.block9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block9.Location = New System.Drawing.Point(796, 332)
        Me.block9.Name = "block9"
        Me.block9.Size = New System.Drawing.Size(20, 20)
        Me.block9.TabIndex = 267
        Me.block9.UseVisualStyleBackColor = False
        Me.block9.Visible = False
        '
        'block8
        '
        Me.block8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block8.FlatAppearance.BorderSize = 0
        Me.block8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block8.Location = New System.Drawing.Point(770, 332)
        Me.block8.Name = "block8"
        Me.block8.Size = New System.Drawing.Size(20, 20)
        Me.block8.TabIndex = 266
        Me.block8.UseVisualStyleBackColor = False
        Me.block8.Visible = False
        '
        'block7
        '
        Me.block7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block7.FlatAppearance.BorderSize = 0
        Me.block7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block7.Location = New System.Drawing.Point(744, 332)
        Me.block7.Name = "block7"
        Me.block7.Size = New System.Drawing.Size(20, 20)
        Me.block7.TabIndex = 265
        Me.block7.UseVisualStyleBackColor = False
        Me.block7.Visible = False
        '
        'block6
        '
        Me.block6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block6.FlatAppearance.BorderSize = 0
        Me.block6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block6.Location = New System.Drawing.Point(718, 332)
        Me.block6.Name = "block6"
        Me.block6.Size = New System.Drawing.Size(20, 20)
        Me.block6.TabIndex = 264
        Me.block6.UseVisualStyleBackColor = False
        Me.block6.Visible = False
        '
        'block5
        '
        Me.block5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block5.FlatAppearance.BorderSize = 0
        Me.block5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block5.Location = New System.Drawing.Point(692, 332)
        Me.block5.Name = "block5"
        Me.block5.Size = New System.Drawing.Size(20, 20)
        Me.block5.TabIndex = 263
        Me.block5.UseVisualStyleBackColor = False
        Me.block5.Visible = False
        '
        'block4
        '
        Me.block4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block4.FlatAppearance.BorderSize = 0
        Me.block4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block4.Location = New System.Drawing.Point(666, 332)
        Me.block4.Name = "block4"
        Me.block4.Size = New System.Drawing.Size(20, 20)
        Me.block4.TabIndex = 262
        Me.block4.UseVisualStyleBackColor = False
        Me.block4.Visible = False
        '
        'block3
        '
        Me.block3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block3.FlatAppearance.BorderSize = 0
        Me.block3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block3.Location = New System.Drawing.Point(640, 332)
        Me.block3.Name = "block3"
        Me.block3.Size = New System.Drawing.Size(20, 20)
        Me.block3.TabIndex = 261
        Me.block3.UseVisualStyleBackColor = False
        Me.block3.Visible = False
        '
        'block2
        '
        Me.block2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block2.FlatAppearance.BorderSize = 0
        Me.block2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block2.Location = New System.Drawing.Point(614, 332)
        Me.block2.Name = "block2"
        Me.block2.Size = New System.Drawing.Size(20, 20)
        Me.block2.TabIndex = 260
        Me.block2.UseVisualStyleBackColor = False
        Me.block2.Visible = False
        '
        'block1
        '
        Me.block1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block1.FlatAppearance.BorderSize = 0
        Me.block1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block1.Location = New System.Drawing.Point(588, 332)
        Me.block1.Name = "block1"
        Me.block1.Size = New System.Drawing.Size(20, 20)
        Me.block1.TabIndex = 259
        Me.block1.UseVisualStyleBackColor = False
        Me.block1.Visible = False
        '
        'Panel_RoundShape
        '
        Me.Panel_RoundShape.BackgroundImage = CType(resources.GetObject("Panel_RoundShape.BackgroundImage"), System.Drawing.Image)
        Me.Panel_RoundShape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_RoundShape.Controls.Add(Me.Label_Branelio)
        Me.Panel_RoundShape.Controls.Add(Me.Label_System)
        Me.Panel_RoundShape.Location = New System.Drawing.Point(93, 83)
        Me.Panel_RoundShape.Name = "Panel_RoundShape"
        Me.Panel_RoundShape.Size = New System.Drawing.Size(320, 320)
        Me.Panel_RoundShape.TabIndex = 269
        '
        'Label_Branelio
        '
        Me.Label_Branelio.AutoSize = True
        Me.Label_Branelio.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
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
        Me.Label_System.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label_System.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic)
        Me.Label_System.ForeColor = System.Drawing.Color.White
        Me.Label_System.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_System.Location = New System.Drawing.Point(38, 113)
        Me.Label_System.MaximumSize = New System.Drawing.Size(250, 0)
        Me.Label_System.Name = "Label_System"
        Me.Label_System.Size = New System.Drawing.Size(235, 125)
        Me.Label_System.TabIndex = 136
        Me.Label_System.Text = "Système d'exploitation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pédagogique de fichiers" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "multimédia."
        Me.Label_System.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Speech
        '
        Me.Speech.BackgroundImage = CType(resources.GetObject("Speech.BackgroundImage"), System.Drawing.Image)
        Me.Speech.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Speech.FlatAppearance.BorderSize = 0
        Me.Speech.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Speech.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Speech.Location = New System.Drawing.Point(575, 296)
        Me.Speech.Name = "Speech"
        Me.Speech.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Speech.Size = New System.Drawing.Size(140, 51)
        Me.Speech.TabIndex = 270
        Me.Speech.Text = "Speech"
        Me.Speech.UseCompatibleTextRendering = True
        Me.Speech.UseVisualStyleBackColor = True
        Me.Speech.Visible = False
        '
        'Button_Animation
        '
        Me.Button_Animation.BackgroundImage = My.Resources.Resources.green
        Me.Button_Animation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Animation.Enabled = False
        Me.Button_Animation.FlatAppearance.BorderSize = 0
        Me.Button_Animation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Animation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Animation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Animation.Location = New System.Drawing.Point(605, 333)
        Me.Button_Animation.Name = "Button_Animation"
        Me.Button_Animation.Size = New System.Drawing.Size(350, 350)
        Me.Button_Animation.TabIndex = 271
        Me.Button_Animation.UseVisualStyleBackColor = True
        '
        'DoorsAndTextDisplay
        '
        Me.DoorsAndTextDisplay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DoorsAndTextDisplay.Controls.Add(Me.Button_Volume2)
        Me.DoorsAndTextDisplay.Controls.Add(Me.DoorCoverRight)
        Me.DoorsAndTextDisplay.Controls.Add(Me.RightDoor)
        Me.DoorsAndTextDisplay.Controls.Add(Me.DoorCoverLeft)
        Me.DoorsAndTextDisplay.Controls.Add(Me.LeftDoor)
        Me.DoorsAndTextDisplay.Controls.Add(Me.PhaseDisplay)
        Me.DoorsAndTextDisplay.Controls.Add(Me.FramePiece)
        Me.DoorsAndTextDisplay.Location = New System.Drawing.Point(495, 1)
        Me.DoorsAndTextDisplay.Name = "DoorsAndTextDisplay"
        Me.DoorsAndTextDisplay.Size = New System.Drawing.Size(480, 698)
        Me.DoorsAndTextDisplay.TabIndex = 272
        Me.DoorsAndTextDisplay.Visible = False
        '
        'Button_Volume2
        '
        Me.Button_Volume2.AutoSize = True
        Me.Button_Volume2.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Button_Volume2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Volume2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Volume2.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Button_Volume2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Volume2.Image = CType(resources.GetObject("Button_Volume2.Image"), System.Drawing.Image)
        Me.Button_Volume2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Volume2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Volume2.Location = New System.Drawing.Point(376, 3)
        Me.Button_Volume2.MaximumSize = New System.Drawing.Size(200, 30)
        Me.Button_Volume2.Name = "Button_Volume2"
        Me.Button_Volume2.Size = New System.Drawing.Size(100, 30)
        Me.Button_Volume2.TabIndex = 173
        Me.Button_Volume2.Text = "&Volume"
        Me.Button_Volume2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Volume2.UseVisualStyleBackColor = False
        '
        'DoorCoverRight
        '
        Me.DoorCoverRight.BackgroundImage = CType(resources.GetObject("DoorCoverRight.BackgroundImage"), System.Drawing.Image)
        Me.DoorCoverRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DoorCoverRight.FlatAppearance.BorderSize = 0
        Me.DoorCoverRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DoorCoverRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DoorCoverRight.Location = New System.Drawing.Point(351, 1)
        Me.DoorCoverRight.Name = "DoorCoverRight"
        Me.DoorCoverRight.Size = New System.Drawing.Size(20, 34)
        Me.DoorCoverRight.TabIndex = 114
        Me.DoorCoverRight.UseVisualStyleBackColor = True
        Me.DoorCoverRight.Visible = False
        '
        'RightDoor
        '
        Me.RightDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RightDoor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RightDoor.Location = New System.Drawing.Point(187, 4)
        Me.RightDoor.Name = "RightDoor"
        Me.RightDoor.Size = New System.Drawing.Size(167, 29)
        Me.RightDoor.TabIndex = 116
        Me.RightDoor.UseVisualStyleBackColor = True
        Me.RightDoor.Visible = False
        '
        'DoorCoverLeft
        '
        Me.DoorCoverLeft.BackgroundImage = CType(resources.GetObject("DoorCoverLeft.BackgroundImage"), System.Drawing.Image)
        Me.DoorCoverLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DoorCoverLeft.FlatAppearance.BorderSize = 0
        Me.DoorCoverLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DoorCoverLeft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DoorCoverLeft.Location = New System.Drawing.Point(7, 1)
        Me.DoorCoverLeft.Name = "DoorCoverLeft"
        Me.DoorCoverLeft.Size = New System.Drawing.Size(20, 34)
        Me.DoorCoverLeft.TabIndex = 111
        Me.DoorCoverLeft.UseVisualStyleBackColor = True
        Me.DoorCoverLeft.Visible = False
        '
        'LeftDoor
        '
        Me.LeftDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LeftDoor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LeftDoor.Location = New System.Drawing.Point(21, 4)
        Me.LeftDoor.Name = "LeftDoor"
        Me.LeftDoor.Size = New System.Drawing.Size(167, 29)
        Me.LeftDoor.TabIndex = 115
        Me.LeftDoor.UseVisualStyleBackColor = True
        Me.LeftDoor.Visible = False
        '
        'PhaseDisplay
        '
        Me.PhaseDisplay.BackColor = System.Drawing.Color.LemonChiffon
        Me.PhaseDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PhaseDisplay.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.PhaseDisplay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PhaseDisplay.Location = New System.Drawing.Point(21, 7)
        Me.PhaseDisplay.Name = "PhaseDisplay"
        Me.PhaseDisplay.Size = New System.Drawing.Size(333, 23)
        Me.PhaseDisplay.TabIndex = 112
        Me.PhaseDisplay.Text = "Label1"
        Me.PhaseDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PhaseDisplay.Visible = False
        '
        'FramePiece
        '
        Me.FramePiece.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.FramePiece.Enabled = False
        Me.FramePiece.FlatAppearance.BorderSize = 0
        Me.FramePiece.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FramePiece.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.FramePiece.Location = New System.Drawing.Point(0, 37)
        Me.FramePiece.Name = "FramePiece"
        Me.FramePiece.Size = New System.Drawing.Size(480, 3)
        Me.FramePiece.TabIndex = 2
        Me.FramePiece.UseVisualStyleBackColor = False
        '
        'Instructions
        '
        Me.Instructions.AutoSize = True
        Me.Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Instructions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Instructions.Location = New System.Drawing.Point(450, 350)
        Me.Instructions.MaximumSize = New System.Drawing.Size(200, 10000)
        Me.Instructions.MinimumSize = New System.Drawing.Size(0, 23)
        Me.Instructions.Name = "Instructions"
        Me.Instructions.Size = New System.Drawing.Size(100, 23)
        Me.Instructions.TabIndex = 108
        Me.Instructions.Text = "Instructions"
        Me.Instructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Instructions.UseCompatibleTextRendering = True
        Me.Instructions.Visible = False
        '
        'Group1
        '
        Me.Group1.AllowDrop = True
        Me.Group1.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group1.BackgroundImage = My.Resources.Resources.Group_pale
        Me.Group1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Group1.Controls.Add(Me.wri1)
        Me.Group1.Controls.Add(Me.rec1)
        Me.Group1.Controls.Add(Me.obs1)
        Me.Group1.Controls.Add(Me.nom1)
        Me.Group1.Controls.Add(Me.number1)
        Me.Group1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Group1.Location = New System.Drawing.Point(516, 96)
        Me.Group1.Name = "Group1"
        Me.Group1.Size = New System.Drawing.Size(432, 52)
        Me.Group1.TabIndex = 273
        Me.Group1.Visible = False
        '
        'wri1
        '
        Me.wri1.AllowDrop = True
        Me.wri1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.wri1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wri1.Location = New System.Drawing.Point(376, 17)
        Me.wri1.Name = "wri1"
        Me.wri1.ReadOnly = True
        Me.wri1.Size = New System.Drawing.Size(36, 20)
        Me.wri1.TabIndex = 6
        Me.wri1.Text = "00:30"
        Me.wri1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rec1
        '
        Me.rec1.AllowDrop = True
        Me.rec1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rec1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rec1.Location = New System.Drawing.Point(287, 17)
        Me.rec1.Name = "rec1"
        Me.rec1.ReadOnly = True
        Me.rec1.Size = New System.Drawing.Size(36, 20)
        Me.rec1.TabIndex = 5
        Me.rec1.Text = "00:30"
        Me.rec1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'obs1
        '
        Me.obs1.AllowDrop = True
        Me.obs1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.obs1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.obs1.Location = New System.Drawing.Point(195, 17)
        Me.obs1.Name = "obs1"
        Me.obs1.ReadOnly = True
        Me.obs1.Size = New System.Drawing.Size(36, 20)
        Me.obs1.TabIndex = 4
        Me.obs1.Text = "00:30"
        Me.obs1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nom1
        '
        Me.nom1.AllowDrop = True
        Me.nom1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nom1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nom1.Location = New System.Drawing.Point(51, 17)
        Me.nom1.Name = "nom1"
        Me.nom1.ReadOnly = True
        Me.nom1.Size = New System.Drawing.Size(126, 20)
        Me.nom1.TabIndex = 3
        '
        'number1
        '
        Me.number1.AllowDrop = True
        Me.number1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.number1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.number1.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.number1.Location = New System.Drawing.Point(13, 12)
        Me.number1.Name = "number1"
        Me.number1.ReadOnly = True
        Me.number1.Size = New System.Drawing.Size(24, 29)
        Me.number1.TabIndex = 1
        Me.number1.Text = "1"
        Me.number1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group2
        '
        Me.Group2.AllowDrop = True
        Me.Group2.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group2.BackgroundImage = My.Resources.Resources.Group_dark
        Me.Group2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Group2.Controls.Add(Me.nom2)
        Me.Group2.Controls.Add(Me.wri2)
        Me.Group2.Controls.Add(Me.number2)
        Me.Group2.Controls.Add(Me.rec2)
        Me.Group2.Controls.Add(Me.obs2)
        Me.Group2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Group2.Location = New System.Drawing.Point(516, 148)
        Me.Group2.Name = "Group2"
        Me.Group2.Size = New System.Drawing.Size(432, 52)
        Me.Group2.TabIndex = 274
        Me.Group2.Visible = False
        '
        'nom2
        '
        Me.nom2.AllowDrop = True
        Me.nom2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nom2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nom2.Location = New System.Drawing.Point(51, 17)
        Me.nom2.Name = "nom2"
        Me.nom2.ReadOnly = True
        Me.nom2.Size = New System.Drawing.Size(126, 20)
        Me.nom2.TabIndex = 15
        '
        'wri2
        '
        Me.wri2.AllowDrop = True
        Me.wri2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.wri2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wri2.Location = New System.Drawing.Point(377, 17)
        Me.wri2.Name = "wri2"
        Me.wri2.ReadOnly = True
        Me.wri2.Size = New System.Drawing.Size(36, 20)
        Me.wri2.TabIndex = 18
        Me.wri2.Text = "00:30"
        Me.wri2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'number2
        '
        Me.number2.AllowDrop = True
        Me.number2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.number2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.number2.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.number2.Location = New System.Drawing.Point(14, 12)
        Me.number2.Name = "number2"
        Me.number2.ReadOnly = True
        Me.number2.Size = New System.Drawing.Size(24, 29)
        Me.number2.TabIndex = 14
        Me.number2.Text = "2"
        Me.number2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rec2
        '
        Me.rec2.AllowDrop = True
        Me.rec2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rec2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rec2.Location = New System.Drawing.Point(288, 17)
        Me.rec2.Name = "rec2"
        Me.rec2.ReadOnly = True
        Me.rec2.Size = New System.Drawing.Size(36, 20)
        Me.rec2.TabIndex = 17
        Me.rec2.Text = "00:30"
        Me.rec2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'obs2
        '
        Me.obs2.AllowDrop = True
        Me.obs2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.obs2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.obs2.Location = New System.Drawing.Point(196, 17)
        Me.obs2.Name = "obs2"
        Me.obs2.ReadOnly = True
        Me.obs2.Size = New System.Drawing.Size(36, 20)
        Me.obs2.TabIndex = 16
        Me.obs2.Text = "00:30"
        Me.obs2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group3
        '
        Me.Group3.AllowDrop = True
        Me.Group3.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group3.BackgroundImage = My.Resources.Resources.Group_pale
        Me.Group3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Group3.Controls.Add(Me.nom3)
        Me.Group3.Controls.Add(Me.wri3)
        Me.Group3.Controls.Add(Me.obs3)
        Me.Group3.Controls.Add(Me.number3)
        Me.Group3.Controls.Add(Me.rec3)
        Me.Group3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Group3.Location = New System.Drawing.Point(516, 200)
        Me.Group3.Name = "Group3"
        Me.Group3.Size = New System.Drawing.Size(432, 52)
        Me.Group3.TabIndex = 275
        Me.Group3.Visible = False
        '
        'nom3
        '
        Me.nom3.AllowDrop = True
        Me.nom3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nom3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nom3.Location = New System.Drawing.Point(51, 17)
        Me.nom3.Name = "nom3"
        Me.nom3.ReadOnly = True
        Me.nom3.Size = New System.Drawing.Size(126, 20)
        Me.nom3.TabIndex = 21
        '
        'wri3
        '
        Me.wri3.AllowDrop = True
        Me.wri3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.wri3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wri3.Location = New System.Drawing.Point(377, 17)
        Me.wri3.Name = "wri3"
        Me.wri3.ReadOnly = True
        Me.wri3.Size = New System.Drawing.Size(36, 20)
        Me.wri3.TabIndex = 24
        Me.wri3.Text = "00:30"
        Me.wri3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'obs3
        '
        Me.obs3.AllowDrop = True
        Me.obs3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.obs3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.obs3.Location = New System.Drawing.Point(196, 17)
        Me.obs3.Name = "obs3"
        Me.obs3.ReadOnly = True
        Me.obs3.Size = New System.Drawing.Size(36, 20)
        Me.obs3.TabIndex = 22
        Me.obs3.Text = "00:30"
        Me.obs3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'number3
        '
        Me.number3.AllowDrop = True
        Me.number3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.number3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.number3.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.number3.Location = New System.Drawing.Point(14, 12)
        Me.number3.Name = "number3"
        Me.number3.ReadOnly = True
        Me.number3.Size = New System.Drawing.Size(24, 29)
        Me.number3.TabIndex = 20
        Me.number3.Text = "3"
        Me.number3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rec3
        '
        Me.rec3.AllowDrop = True
        Me.rec3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rec3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rec3.Location = New System.Drawing.Point(288, 17)
        Me.rec3.Name = "rec3"
        Me.rec3.ReadOnly = True
        Me.rec3.Size = New System.Drawing.Size(36, 20)
        Me.rec3.TabIndex = 23
        Me.rec3.Text = "00:30"
        Me.rec3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group4
        '
        Me.Group4.AllowDrop = True
        Me.Group4.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group4.BackgroundImage = My.Resources.Resources.Group_dark
        Me.Group4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Group4.Controls.Add(Me.nom4)
        Me.Group4.Controls.Add(Me.wri4)
        Me.Group4.Controls.Add(Me.obs4)
        Me.Group4.Controls.Add(Me.number4)
        Me.Group4.Controls.Add(Me.rec4)
        Me.Group4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Group4.Location = New System.Drawing.Point(516, 252)
        Me.Group4.Name = "Group4"
        Me.Group4.Size = New System.Drawing.Size(432, 52)
        Me.Group4.TabIndex = 276
        Me.Group4.Visible = False
        '
        'nom4
        '
        Me.nom4.AllowDrop = True
        Me.nom4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nom4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nom4.Location = New System.Drawing.Point(47, 17)
        Me.nom4.Name = "nom4"
        Me.nom4.ReadOnly = True
        Me.nom4.Size = New System.Drawing.Size(126, 20)
        Me.nom4.TabIndex = 21
        '
        'wri4
        '
        Me.wri4.AllowDrop = True
        Me.wri4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.wri4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wri4.Location = New System.Drawing.Point(377, 17)
        Me.wri4.Name = "wri4"
        Me.wri4.ReadOnly = True
        Me.wri4.Size = New System.Drawing.Size(36, 20)
        Me.wri4.TabIndex = 24
        Me.wri4.Text = "00:30"
        Me.wri4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'obs4
        '
        Me.obs4.AllowDrop = True
        Me.obs4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.obs4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.obs4.Location = New System.Drawing.Point(196, 17)
        Me.obs4.Name = "obs4"
        Me.obs4.ReadOnly = True
        Me.obs4.Size = New System.Drawing.Size(36, 20)
        Me.obs4.TabIndex = 22
        Me.obs4.Text = "00:30"
        Me.obs4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'number4
        '
        Me.number4.AllowDrop = True
        Me.number4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.number4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.number4.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.number4.Location = New System.Drawing.Point(14, 12)
        Me.number4.Name = "number4"
        Me.number4.ReadOnly = True
        Me.number4.Size = New System.Drawing.Size(24, 29)
        Me.number4.TabIndex = 20
        Me.number4.Text = "4"
        Me.number4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rec4
        '
        Me.rec4.AllowDrop = True
        Me.rec4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rec4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rec4.Location = New System.Drawing.Point(288, 17)
        Me.rec4.Name = "rec4"
        Me.rec4.ReadOnly = True
        Me.rec4.Size = New System.Drawing.Size(36, 20)
        Me.rec4.TabIndex = 23
        Me.rec4.Text = "00:30"
        Me.rec4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group5
        '
        Me.Group5.AllowDrop = True
        Me.Group5.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group5.BackgroundImage = My.Resources.Resources.Group_pale
        Me.Group5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Group5.Controls.Add(Me.nom5)
        Me.Group5.Controls.Add(Me.wri5)
        Me.Group5.Controls.Add(Me.obs5)
        Me.Group5.Controls.Add(Me.number5)
        Me.Group5.Controls.Add(Me.rec5)
        Me.Group5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Group5.Location = New System.Drawing.Point(516, 304)
        Me.Group5.Name = "Group5"
        Me.Group5.Size = New System.Drawing.Size(432, 52)
        Me.Group5.TabIndex = 277
        Me.Group5.Visible = False
        '
        'nom5
        '
        Me.nom5.AllowDrop = True
        Me.nom5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nom5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nom5.Location = New System.Drawing.Point(47, 17)
        Me.nom5.Name = "nom5"
        Me.nom5.ReadOnly = True
        Me.nom5.Size = New System.Drawing.Size(126, 20)
        Me.nom5.TabIndex = 21
        '
        'wri5
        '
        Me.wri5.AllowDrop = True
        Me.wri5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.wri5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wri5.Location = New System.Drawing.Point(377, 17)
        Me.wri5.Name = "wri5"
        Me.wri5.ReadOnly = True
        Me.wri5.Size = New System.Drawing.Size(36, 20)
        Me.wri5.TabIndex = 24
        Me.wri5.Text = "00:30"
        Me.wri5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'obs5
        '
        Me.obs5.AllowDrop = True
        Me.obs5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.obs5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.obs5.Location = New System.Drawing.Point(196, 17)
        Me.obs5.Name = "obs5"
        Me.obs5.ReadOnly = True
        Me.obs5.Size = New System.Drawing.Size(36, 20)
        Me.obs5.TabIndex = 22
        Me.obs5.Text = "00:30"
        Me.obs5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'number5
        '
        Me.number5.AllowDrop = True
        Me.number5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.number5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.number5.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.number5.Location = New System.Drawing.Point(14, 12)
        Me.number5.Name = "number5"
        Me.number5.ReadOnly = True
        Me.number5.Size = New System.Drawing.Size(24, 29)
        Me.number5.TabIndex = 20
        Me.number5.Text = "5"
        Me.number5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rec5
        '
        Me.rec5.AllowDrop = True
        Me.rec5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rec5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rec5.Location = New System.Drawing.Point(288, 17)
        Me.rec5.Name = "rec5"
        Me.rec5.ReadOnly = True
        Me.rec5.Size = New System.Drawing.Size(36, 20)
        Me.rec5.TabIndex = 23
        Me.rec5.Text = "00:30"
        Me.rec5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group6
        '
        Me.Group6.AllowDrop = True
        Me.Group6.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group6.BackgroundImage = My.Resources.Resources.Group_dark
        Me.Group6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Group6.Controls.Add(Me.nom6)
        Me.Group6.Controls.Add(Me.wri6)
        Me.Group6.Controls.Add(Me.obs6)
        Me.Group6.Controls.Add(Me.number6)
        Me.Group6.Controls.Add(Me.rec6)
        Me.Group6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Group6.Location = New System.Drawing.Point(516, 356)
        Me.Group6.Name = "Group6"
        Me.Group6.Size = New System.Drawing.Size(432, 52)
        Me.Group6.TabIndex = 278
        Me.Group6.Visible = False
        '
        'nom6
        '
        Me.nom6.AllowDrop = True
        Me.nom6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nom6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nom6.Location = New System.Drawing.Point(47, 17)
        Me.nom6.Name = "nom6"
        Me.nom6.ReadOnly = True
        Me.nom6.Size = New System.Drawing.Size(126, 20)
        Me.nom6.TabIndex = 21
        '
        'wri6
        '
        Me.wri6.AllowDrop = True
        Me.wri6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.wri6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wri6.Location = New System.Drawing.Point(377, 17)
        Me.wri6.Name = "wri6"
        Me.wri6.ReadOnly = True
        Me.wri6.Size = New System.Drawing.Size(36, 20)
        Me.wri6.TabIndex = 24
        Me.wri6.Text = "00:30"
        Me.wri6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'obs6
        '
        Me.obs6.AllowDrop = True
        Me.obs6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.obs6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.obs6.Location = New System.Drawing.Point(196, 17)
        Me.obs6.Name = "obs6"
        Me.obs6.ReadOnly = True
        Me.obs6.Size = New System.Drawing.Size(36, 20)
        Me.obs6.TabIndex = 22
        Me.obs6.Text = "00:30"
        Me.obs6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'number6
        '
        Me.number6.AllowDrop = True
        Me.number6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.number6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.number6.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.number6.Location = New System.Drawing.Point(14, 12)
        Me.number6.Name = "number6"
        Me.number6.ReadOnly = True
        Me.number6.Size = New System.Drawing.Size(24, 29)
        Me.number6.TabIndex = 20
        Me.number6.Text = "6"
        Me.number6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rec6
        '
        Me.rec6.AllowDrop = True
        Me.rec6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rec6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rec6.Location = New System.Drawing.Point(288, 17)
        Me.rec6.Name = "rec6"
        Me.rec6.ReadOnly = True
        Me.rec6.Size = New System.Drawing.Size(36, 20)
        Me.rec6.TabIndex = 23
        Me.rec6.Text = "00:30"
        Me.rec6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group7
        '
        Me.Group7.AllowDrop = True
        Me.Group7.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group7.BackgroundImage = My.Resources.Resources.Group_pale
        Me.Group7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Group7.Controls.Add(Me.nom7)
        Me.Group7.Controls.Add(Me.wri7)
        Me.Group7.Controls.Add(Me.obs7)
        Me.Group7.Controls.Add(Me.number7)
        Me.Group7.Controls.Add(Me.rec7)
        Me.Group7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Group7.Location = New System.Drawing.Point(516, 408)
        Me.Group7.Name = "Group7"
        Me.Group7.Size = New System.Drawing.Size(432, 52)
        Me.Group7.TabIndex = 279
        Me.Group7.Visible = False
        '
        'nom7
        '
        Me.nom7.AllowDrop = True
        Me.nom7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nom7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nom7.Location = New System.Drawing.Point(47, 17)
        Me.nom7.Name = "nom7"
        Me.nom7.ReadOnly = True
        Me.nom7.Size = New System.Drawing.Size(126, 20)
        Me.nom7.TabIndex = 21
        '
        'wri7
        '
        Me.wri7.AllowDrop = True
        Me.wri7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.wri7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wri7.Location = New System.Drawing.Point(377, 17)
        Me.wri7.Name = "wri7"
        Me.wri7.ReadOnly = True
        Me.wri7.Size = New System.Drawing.Size(36, 20)
        Me.wri7.TabIndex = 24
        Me.wri7.Text = "00:30"
        Me.wri7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'obs7
        '
        Me.obs7.AllowDrop = True
        Me.obs7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.obs7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.obs7.Location = New System.Drawing.Point(196, 17)
        Me.obs7.Name = "obs7"
        Me.obs7.ReadOnly = True
        Me.obs7.Size = New System.Drawing.Size(36, 20)
        Me.obs7.TabIndex = 22
        Me.obs7.Text = "00:30"
        Me.obs7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'number7
        '
        Me.number7.AllowDrop = True
        Me.number7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.number7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.number7.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.number7.Location = New System.Drawing.Point(14, 12)
        Me.number7.Name = "number7"
        Me.number7.ReadOnly = True
        Me.number7.Size = New System.Drawing.Size(24, 29)
        Me.number7.TabIndex = 20
        Me.number7.Text = "7"
        Me.number7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rec7
        '
        Me.rec7.AllowDrop = True
        Me.rec7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rec7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rec7.Location = New System.Drawing.Point(288, 17)
        Me.rec7.Name = "rec7"
        Me.rec7.ReadOnly = True
        Me.rec7.Size = New System.Drawing.Size(36, 20)
        Me.rec7.TabIndex = 23
        Me.rec7.Text = "00:30"
        Me.rec7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group8
        '
        Me.Group8.AllowDrop = True
        Me.Group8.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group8.BackgroundImage = My.Resources.Resources.Group_dark
        Me.Group8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Group8.Controls.Add(Me.nom8)
        Me.Group8.Controls.Add(Me.wri8)
        Me.Group8.Controls.Add(Me.obs8)
        Me.Group8.Controls.Add(Me.number8)
        Me.Group8.Controls.Add(Me.rec8)
        Me.Group8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Group8.Location = New System.Drawing.Point(516, 460)
        Me.Group8.Name = "Group8"
        Me.Group8.Size = New System.Drawing.Size(432, 52)
        Me.Group8.TabIndex = 280
        Me.Group8.Visible = False
        '
        'nom8
        '
        Me.nom8.AllowDrop = True
        Me.nom8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nom8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nom8.Location = New System.Drawing.Point(47, 17)
        Me.nom8.Name = "nom8"
        Me.nom8.ReadOnly = True
        Me.nom8.Size = New System.Drawing.Size(126, 20)
        Me.nom8.TabIndex = 21
        '
        'wri8
        '
        Me.wri8.AllowDrop = True
        Me.wri8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.wri8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wri8.Location = New System.Drawing.Point(377, 17)
        Me.wri8.Name = "wri8"
        Me.wri8.ReadOnly = True
        Me.wri8.Size = New System.Drawing.Size(36, 20)
        Me.wri8.TabIndex = 24
        Me.wri8.Text = "00:30"
        Me.wri8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'obs8
        '
        Me.obs8.AllowDrop = True
        Me.obs8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.obs8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.obs8.Location = New System.Drawing.Point(196, 17)
        Me.obs8.Name = "obs8"
        Me.obs8.ReadOnly = True
        Me.obs8.Size = New System.Drawing.Size(36, 20)
        Me.obs8.TabIndex = 22
        Me.obs8.Text = "00:30"
        Me.obs8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'number8
        '
        Me.number8.AllowDrop = True
        Me.number8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.number8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.number8.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.number8.Location = New System.Drawing.Point(14, 12)
        Me.number8.Name = "number8"
        Me.number8.ReadOnly = True
        Me.number8.Size = New System.Drawing.Size(24, 29)
        Me.number8.TabIndex = 20
        Me.number8.Text = "8"
        Me.number8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rec8
        '
        Me.rec8.AllowDrop = True
        Me.rec8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rec8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rec8.Location = New System.Drawing.Point(288, 17)
        Me.rec8.Name = "rec8"
        Me.rec8.ReadOnly = True
        Me.rec8.Size = New System.Drawing.Size(36, 20)
        Me.rec8.TabIndex = 23
        Me.rec8.Text = "00:30"
        Me.rec8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group9
        '
        Me.Group9.AllowDrop = True
        Me.Group9.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group9.BackgroundImage = My.Resources.Resources.Group_pale
        Me.Group9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Group9.Controls.Add(Me.nom9)
        Me.Group9.Controls.Add(Me.wri9)
        Me.Group9.Controls.Add(Me.obs9)
        Me.Group9.Controls.Add(Me.number9)
        Me.Group9.Controls.Add(Me.rec9)
        Me.Group9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Group9.Location = New System.Drawing.Point(516, 512)
        Me.Group9.Name = "Group9"
        Me.Group9.Size = New System.Drawing.Size(432, 52)
        Me.Group9.TabIndex = 281
        Me.Group9.Visible = False
        '
        'nom9
        '
        Me.nom9.AllowDrop = True
        Me.nom9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nom9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nom9.Location = New System.Drawing.Point(47, 17)
        Me.nom9.Name = "nom9"
        Me.nom9.ReadOnly = True
        Me.nom9.Size = New System.Drawing.Size(126, 20)
        Me.nom9.TabIndex = 21
        '
        'wri9
        '
        Me.wri9.AllowDrop = True
        Me.wri9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.wri9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wri9.Location = New System.Drawing.Point(377, 17)
        Me.wri9.Name = "wri9"
        Me.wri9.ReadOnly = True
        Me.wri9.Size = New System.Drawing.Size(36, 20)
        Me.wri9.TabIndex = 24
        Me.wri9.Text = "00:30"
        Me.wri9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'obs9
        '
        Me.obs9.AllowDrop = True
        Me.obs9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.obs9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.obs9.Location = New System.Drawing.Point(196, 17)
        Me.obs9.Name = "obs9"
        Me.obs9.ReadOnly = True
        Me.obs9.Size = New System.Drawing.Size(36, 20)
        Me.obs9.TabIndex = 22
        Me.obs9.Text = "00:30"
        Me.obs9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'number9
        '
        Me.number9.AllowDrop = True
        Me.number9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.number9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.number9.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.number9.Location = New System.Drawing.Point(14, 12)
        Me.number9.Name = "number9"
        Me.number9.ReadOnly = True
        Me.number9.Size = New System.Drawing.Size(24, 29)
        Me.number9.TabIndex = 20
        Me.number9.Text = "9"
        Me.number9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rec9
        '
        Me.rec9.AllowDrop = True
        Me.rec9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rec9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rec9.Location = New System.Drawing.Point(288, 17)
        Me.rec9.Name = "rec9"
        Me.rec9.ReadOnly = True
        Me.rec9.Size = New System.Drawing.Size(36, 20)
        Me.rec9.TabIndex = 23
        Me.rec9.Text = "00:30"
        Me.rec9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group10
        '
        Me.Group10.AllowDrop = True
        Me.Group10.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group10.BackgroundImage = My.Resources.Resources.Group_dark
        Me.Group10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Group10.Controls.Add(Me.nom10)
        Me.Group10.Controls.Add(Me.wri10)
        Me.Group10.Controls.Add(Me.obs10)
        Me.Group10.Controls.Add(Me.number10)
        Me.Group10.Controls.Add(Me.rec10)
        Me.Group10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Group10.Location = New System.Drawing.Point(516, 564)
        Me.Group10.Name = "Group10"
        Me.Group10.Size = New System.Drawing.Size(432, 52)
        Me.Group10.TabIndex = 282
        Me.Group10.Visible = False
        '
        'nom10
        '
        Me.nom10.AllowDrop = True
        Me.nom10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nom10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nom10.Location = New System.Drawing.Point(47, 17)
        Me.nom10.Name = "nom10"
        Me.nom10.ReadOnly = True
        Me.nom10.Size = New System.Drawing.Size(126, 20)
        Me.nom10.TabIndex = 21
        '
        'wri10
        '
        Me.wri10.AllowDrop = True
        Me.wri10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.wri10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wri10.Location = New System.Drawing.Point(377, 17)
        Me.wri10.Name = "wri10"
        Me.wri10.ReadOnly = True
        Me.wri10.Size = New System.Drawing.Size(36, 20)
        Me.wri10.TabIndex = 24
        Me.wri10.Text = "00:30"
        Me.wri10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'obs10
        '
        Me.obs10.AllowDrop = True
        Me.obs10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.obs10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.obs10.Location = New System.Drawing.Point(196, 17)
        Me.obs10.Name = "obs10"
        Me.obs10.ReadOnly = True
        Me.obs10.Size = New System.Drawing.Size(36, 20)
        Me.obs10.TabIndex = 22
        Me.obs10.Text = "00:30"
        Me.obs10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'number10
        '
        Me.number10.AllowDrop = True
        Me.number10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.number10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.number10.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.number10.Location = New System.Drawing.Point(14, 12)
        Me.number10.Name = "number10"
        Me.number10.ReadOnly = True
        Me.number10.Size = New System.Drawing.Size(24, 29)
        Me.number10.TabIndex = 20
        Me.number10.Text = "10"
        Me.number10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rec10
        '
        Me.rec10.AllowDrop = True
        Me.rec10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rec10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rec10.Location = New System.Drawing.Point(288, 17)
        Me.rec10.Name = "rec10"
        Me.rec10.ReadOnly = True
        Me.rec10.Size = New System.Drawing.Size(36, 20)
        Me.rec10.TabIndex = 23
        Me.rec10.Text = "00:30"
        Me.rec10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Limits
        '
        Me.Limits.BackgroundImage = CType(resources.GetObject("Limits.BackgroundImage"), System.Drawing.Image)
        Me.Limits.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Limits.FlatAppearance.BorderSize = 0
        Me.Limits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Limits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Limits.Location = New System.Drawing.Point(12, 6)
        Me.Limits.Name = "Limits"
        Me.Limits.Size = New System.Drawing.Size(473, 603)
        Me.Limits.TabIndex = 283
        Me.Limits.UseVisualStyleBackColor = True
        Me.Limits.Visible = False
        '
        'Line_TopLeft
        '
        Me.Line_TopLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line_TopLeft.Enabled = False
        Me.Line_TopLeft.FlatAppearance.BorderSize = 0
        Me.Line_TopLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_TopLeft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Line_TopLeft.Location = New System.Drawing.Point(501, 70)
        Me.Line_TopLeft.Name = "Line_TopLeft"
        Me.Line_TopLeft.Size = New System.Drawing.Size(3, 36)
        Me.Line_TopLeft.TabIndex = 284
        Me.Line_TopLeft.UseVisualStyleBackColor = False
        '
        'Line_ToolLeft
        '
        Me.Line_ToolLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line_ToolLeft.Enabled = False
        Me.Line_ToolLeft.FlatAppearance.BorderSize = 0
        Me.Line_ToolLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_ToolLeft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Line_ToolLeft.Location = New System.Drawing.Point(501, 102)
        Me.Line_ToolLeft.Name = "Line_ToolLeft"
        Me.Line_ToolLeft.Size = New System.Drawing.Size(3, 72)
        Me.Line_ToolLeft.TabIndex = 285
        Me.Line_ToolLeft.UseVisualStyleBackColor = False
        '
        'Line_Top
        '
        Me.Line_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line_Top.Enabled = False
        Me.Line_Top.FlatAppearance.BorderSize = 0
        Me.Line_Top.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Top.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Line_Top.Location = New System.Drawing.Point(501, 67)
        Me.Line_Top.Name = "Line_Top"
        Me.Line_Top.Size = New System.Drawing.Size(463, 3)
        Me.Line_Top.TabIndex = 286
        Me.Line_Top.UseVisualStyleBackColor = False
        '
        'Line_TopRight
        '
        Me.Line_TopRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Line_TopRight.Enabled = False
        Me.Line_TopRight.FlatAppearance.BorderSize = 0
        Me.Line_TopRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_TopRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Line_TopRight.Location = New System.Drawing.Point(963, 69)
        Me.Line_TopRight.Name = "Line_TopRight"
        Me.Line_TopRight.Size = New System.Drawing.Size(3, 36)
        Me.Line_TopRight.TabIndex = 287
        Me.Line_TopRight.UseVisualStyleBackColor = False
        '
        'Group_Tools
        '
        Me.Group_Tools.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Group_Tools.Controls.Add(Me.Button_CounterDown2)
        Me.Group_Tools.Controls.Add(Me.Button_CounterUp2)
        Me.Group_Tools.Controls.Add(Me.Label_AttemptsNo)
        Me.Group_Tools.Controls.Add(Me.Label_PreviewsNo)
        Me.Group_Tools.Controls.Add(Me.Line_Toolbase)
        Me.Group_Tools.Controls.Add(Me.Tcounter)
        Me.Group_Tools.Controls.Add(Me.Dcounter)
        Me.Group_Tools.Controls.Add(Me.Button_CounterUp)
        Me.Group_Tools.Controls.Add(Me.Button_CounterDown)
        Me.Group_Tools.Controls.Add(Me.Details_Button)
        Me.Group_Tools.Controls.Add(Me.Button_FrameLeft)
        Me.Group_Tools.Controls.Add(Me.Button_FrameRight)
        Me.Group_Tools.Location = New System.Drawing.Point(504, 92)
        Me.Group_Tools.Name = "Group_Tools"
        Me.Group_Tools.Size = New System.Drawing.Size(462, 83)
        Me.Group_Tools.TabIndex = 288
        '
        'Button_CounterDown2
        '
        Me.Button_CounterDown2.BackgroundImage = CType(resources.GetObject("Button_CounterDown2.BackgroundImage"), System.Drawing.Image)
        Me.Button_CounterDown2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_CounterDown2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CounterDown2.FlatAppearance.BorderSize = 0
        Me.Button_CounterDown2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CounterDown2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CounterDown2.Location = New System.Drawing.Point(416, 43)
        Me.Button_CounterDown2.Name = "Button_CounterDown2"
        Me.Button_CounterDown2.Size = New System.Drawing.Size(38, 32)
        Me.Button_CounterDown2.TabIndex = 60
        Me.Button_CounterDown2.UseVisualStyleBackColor = True
        '
        'Button_CounterUp2
        '
        Me.Button_CounterUp2.BackgroundImage = CType(resources.GetObject("Button_CounterUp2.BackgroundImage"), System.Drawing.Image)
        Me.Button_CounterUp2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_CounterUp2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CounterUp2.FlatAppearance.BorderSize = 0
        Me.Button_CounterUp2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CounterUp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CounterUp2.Location = New System.Drawing.Point(416, 7)
        Me.Button_CounterUp2.Name = "Button_CounterUp2"
        Me.Button_CounterUp2.Size = New System.Drawing.Size(38, 32)
        Me.Button_CounterUp2.TabIndex = 59
        Me.Button_CounterUp2.UseVisualStyleBackColor = True
        '
        'Label_AttemptsNo
        '
        Me.Label_AttemptsNo.AutoSize = True
        Me.Label_AttemptsNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_AttemptsNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_AttemptsNo.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label_AttemptsNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_AttemptsNo.Location = New System.Drawing.Point(294, 35)
        Me.Label_AttemptsNo.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label_AttemptsNo.Name = "Label_AttemptsNo"
        Me.Label_AttemptsNo.Size = New System.Drawing.Size(77, 15)
        Me.Label_AttemptsNo.TabIndex = 80
        Me.Label_AttemptsNo.Text = "Tentatives"
        Me.Label_AttemptsNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_AttemptsNo.UseCompatibleTextRendering = True
        '
        'Label_PreviewsNo
        '
        Me.Label_PreviewsNo.AutoSize = True
        Me.Label_PreviewsNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_PreviewsNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_PreviewsNo.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label_PreviewsNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_PreviewsNo.Location = New System.Drawing.Point(108, 35)
        Me.Label_PreviewsNo.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label_PreviewsNo.Name = "Label_PreviewsNo"
        Me.Label_PreviewsNo.Size = New System.Drawing.Size(77, 15)
        Me.Label_PreviewsNo.TabIndex = 79
        Me.Label_PreviewsNo.Text = "Découvertes"
        Me.Label_PreviewsNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_PreviewsNo.UseCompatibleTextRendering = True
        '
        'Line_Toolbase
        '
        Me.Line_Toolbase.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Line_Toolbase.Enabled = False
        Me.Line_Toolbase.FlatAppearance.BorderSize = 0
        Me.Line_Toolbase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Toolbase.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Line_Toolbase.Location = New System.Drawing.Point(-4, 79)
        Me.Line_Toolbase.Name = "Line_Toolbase"
        Me.Line_Toolbase.Size = New System.Drawing.Size(466, 3)
        Me.Line_Toolbase.TabIndex = 68
        Me.Line_Toolbase.UseVisualStyleBackColor = False
        '
        'Tcounter
        '
        Me.Tcounter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Tcounter.Cursor = System.Windows.Forms.Cursors.Help
        Me.Tcounter.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Tcounter.Location = New System.Drawing.Point(378, 26)
        Me.Tcounter.Name = "Tcounter"
        Me.Tcounter.ReadOnly = True
        Me.Tcounter.Size = New System.Drawing.Size(24, 29)
        Me.Tcounter.TabIndex = 66
        Me.Tcounter.Text = "1"
        Me.Tcounter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dcounter
        '
        Me.Dcounter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dcounter.Cursor = System.Windows.Forms.Cursors.Help
        Me.Dcounter.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Dcounter.Location = New System.Drawing.Point(196, 27)
        Me.Dcounter.Name = "Dcounter"
        Me.Dcounter.ReadOnly = True
        Me.Dcounter.Size = New System.Drawing.Size(24, 29)
        Me.Dcounter.TabIndex = 65
        Me.Dcounter.Text = "2"
        Me.Dcounter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_CounterUp
        '
        Me.Button_CounterUp.BackgroundImage = CType(resources.GetObject("Button_CounterUp.BackgroundImage"), System.Drawing.Image)
        Me.Button_CounterUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_CounterUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CounterUp.FlatAppearance.BorderSize = 0
        Me.Button_CounterUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CounterUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CounterUp.Location = New System.Drawing.Point(233, 9)
        Me.Button_CounterUp.Name = "Button_CounterUp"
        Me.Button_CounterUp.Size = New System.Drawing.Size(38, 32)
        Me.Button_CounterUp.TabIndex = 56
        Me.Button_CounterUp.UseVisualStyleBackColor = True
        '
        'Button_CounterDown
        '
        Me.Button_CounterDown.BackgroundImage = CType(resources.GetObject("Button_CounterDown.BackgroundImage"), System.Drawing.Image)
        Me.Button_CounterDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_CounterDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CounterDown.FlatAppearance.BorderSize = 0
        Me.Button_CounterDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CounterDown.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CounterDown.Location = New System.Drawing.Point(233, 43)
        Me.Button_CounterDown.Name = "Button_CounterDown"
        Me.Button_CounterDown.Size = New System.Drawing.Size(38, 32)
        Me.Button_CounterDown.TabIndex = 58
        Me.Button_CounterDown.UseVisualStyleBackColor = True
        '
        'Details_Button
        '
        Me.Details_Button.AutoSize = True
        Me.Details_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Details_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Details_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Details_Button.FlatAppearance.BorderSize = 0
        Me.Details_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Details_Button.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Details_Button.ForeColor = System.Drawing.Color.White
        Me.Details_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Details_Button.Location = New System.Drawing.Point(7, 16)
        Me.Details_Button.Name = "Details_Button"
        Me.Details_Button.Size = New System.Drawing.Size(80, 51)
        Me.Details_Button.TabIndex = 1
        Me.Details_Button.Text = "&Détails"
        Me.Details_Button.UseCompatibleTextRendering = True
        Me.Details_Button.UseVisualStyleBackColor = False
        '
        'Button_FrameLeft
        '
        Me.Button_FrameLeft.BackgroundImage = CType(resources.GetObject("Button_FrameLeft.BackgroundImage"), System.Drawing.Image)
        Me.Button_FrameLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_FrameLeft.Enabled = False
        Me.Button_FrameLeft.FlatAppearance.BorderSize = 0
        Me.Button_FrameLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_FrameLeft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_FrameLeft.Location = New System.Drawing.Point(93, 18)
        Me.Button_FrameLeft.Name = "Button_FrameLeft"
        Me.Button_FrameLeft.Size = New System.Drawing.Size(135, 48)
        Me.Button_FrameLeft.TabIndex = 81
        Me.Button_FrameLeft.UseVisualStyleBackColor = True
        '
        'Button_FrameRight
        '
        Me.Button_FrameRight.BackgroundImage = CType(resources.GetObject("Button_FrameRight.BackgroundImage"), System.Drawing.Image)
        Me.Button_FrameRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_FrameRight.Enabled = False
        Me.Button_FrameRight.FlatAppearance.BorderSize = 0
        Me.Button_FrameRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_FrameRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_FrameRight.Location = New System.Drawing.Point(276, 17)
        Me.Button_FrameRight.Name = "Button_FrameRight"
        Me.Button_FrameRight.Size = New System.Drawing.Size(135, 48)
        Me.Button_FrameRight.TabIndex = 82
        Me.Button_FrameRight.UseVisualStyleBackColor = True
        '
        'Panel_Backdrop
        '
        Me.Panel_Backdrop.BackgroundImage = CType(resources.GetObject("Panel_Backdrop.BackgroundImage"), System.Drawing.Image)
        Me.Panel_Backdrop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Backdrop.Location = New System.Drawing.Point(0, 12)
        Me.Panel_Backdrop.Name = "Panel_Backdrop"
        Me.Panel_Backdrop.Size = New System.Drawing.Size(1010, 720)
        Me.Panel_Backdrop.TabIndex = 289
        '
        'TextBox_Help2
        '
        Me.TextBox_Help2.Location = New System.Drawing.Point(454, 259)
        Me.TextBox_Help2.Multiline = True
        Me.TextBox_Help2.Name = "TextBox_Help2"
        Me.TextBox_Help2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help2.TabIndex = 319
        Me.TextBox_Help2.Text = resources.GetString("TextBox_Help2.Text")
        Me.TextBox_Help2.Visible = False
        '
        'Timer_ShowAV
        '
        Me.Timer_ShowAV.Interval = 1000
        '
        'Timer_LoadExercise
        '
        Me.Timer_LoadExercise.Interval = 1000
        '
        'Timer_HideDoor
        '
        Me.Timer_HideDoor.Interval = 500
        '
        'Panel_TextDisplay
        '
        Me.Panel_TextDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_TextDisplay.Controls.Add(Me.Mask)
        Me.Panel_TextDisplay.Controls.Add(Me.LeftBorder)
        Me.Panel_TextDisplay.Controls.Add(Me.RichTextBox1)
        Me.Panel_TextDisplay.Controls.Add(Me.Label1)
        Me.Panel_TextDisplay.Controls.Add(Me.Button_Base)
        Me.Panel_TextDisplay.Location = New System.Drawing.Point(540, 47)
        Me.Panel_TextDisplay.Name = "Panel_TextDisplay"
        Me.Panel_TextDisplay.Size = New System.Drawing.Size(451, 88)
        Me.Panel_TextDisplay.TabIndex = 322
        Me.Panel_TextDisplay.Visible = False
        '
        'Mask
        '
        Me.Mask.BackColor = System.Drawing.Color.White
        Me.Mask.Enabled = False
        Me.Mask.FlatAppearance.BorderSize = 0
        Me.Mask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Mask.Location = New System.Drawing.Point(27, 23)
        Me.Mask.Name = "Mask"
        Me.Mask.Size = New System.Drawing.Size(2, 37)
        Me.Mask.TabIndex = 0
        Me.Mask.UseVisualStyleBackColor = False
        '
        'LeftBorder
        '
        Me.LeftBorder.BackColor = System.Drawing.Color.White
        Me.LeftBorder.Enabled = False
        Me.LeftBorder.Location = New System.Drawing.Point(18, 23)
        Me.LeftBorder.Multiline = True
        Me.LeftBorder.Name = "LeftBorder"
        Me.LeftBorder.ReadOnly = True
        Me.LeftBorder.Size = New System.Drawing.Size(10, 39)
        Me.LeftBorder.TabIndex = 0
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(25, 22)
        Me.RichTextBox1.MinimumSize = New System.Drawing.Size(406, 4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(406, 39)
        Me.RichTextBox1.TabIndex = 20
        Me.RichTextBox1.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 22)
        Me.Label1.MaximumSize = New System.Drawing.Size(414, 0)
        Me.Label1.MinimumSize = New System.Drawing.Size(414, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(3)
        Me.Label1.Size = New System.Drawing.Size(414, 35)
        Me.Label1.TabIndex = 19
        Me.Label1.UseCompatibleTextRendering = True
        Me.Label1.Visible = False
        '
        'Button_Base
        '
        Me.Button_Base.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Base.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Base.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Base.FlatAppearance.BorderSize = 0
        Me.Button_Base.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Base.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Base.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Base.Location = New System.Drawing.Point(0, 0)
        Me.Button_Base.Name = "Button_Base"
        Me.Button_Base.Size = New System.Drawing.Size(447, 84)
        Me.Button_Base.TabIndex = 18
        Me.Button_Base.TabStop = False
        Me.Button_Base.UseVisualStyleBackColor = False
        '
        'Images
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.Panel_TextDisplay)
        Me.Controls.Add(Me.TextBox_Help2)
        Me.Controls.Add(Me.Panel_Player)
        Me.Controls.Add(Me.Button_PlayerShadow)
        Me.Controls.Add(Me.block1)
        Me.Controls.Add(Me.block2)
        Me.Controls.Add(Me.block3)
        Me.Controls.Add(Me.block4)
        Me.Controls.Add(Me.block5)
        Me.Controls.Add(Me.block6)
        Me.Controls.Add(Me.block7)
        Me.Controls.Add(Me.block8)
        Me.Controls.Add(Me.block9)
        Me.Controls.Add(Me.block10)
        Me.Controls.Add(Me.Button_DisplayPage)
        Me.Controls.Add(Me.Button_SaveSize)
        Me.Controls.Add(Me.Button_Smaller)
        Me.Controls.Add(Me.Button_Bigger)
        Me.Controls.Add(Me.Label_ShowMessage)
        Me.Controls.Add(Me.Label_ShowMessage_Shadow)
        Me.Controls.Add(Me.FrontDoor)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Shadow)
        Me.Controls.Add(Me.Instructions)
        Me.Controls.Add(Me.Instructions_Shadow)
        Me.Controls.Add(Me.Limits)
        Me.Controls.Add(Me.Panel_OnWebPage)
        Me.Controls.Add(Me.DoorsAndTextDisplay)
        Me.Controls.Add(Me.Line_ToolRight)
        Me.Controls.Add(Me.Group_Tools)
        Me.Controls.Add(Me.Line_TopRight)
        Me.Controls.Add(Me.Line_Top)
        Me.Controls.Add(Me.Line_ToolLeft)
        Me.Controls.Add(Me.TextBox_Help)
        Me.Controls.Add(Me.Buttons1)
        Me.Controls.Add(Me.ToLeftList)
        Me.Controls.Add(Me.InstructionsList)
        Me.Controls.Add(Me.Limits_Caption)
        Me.Controls.Add(Me.Buttons2)
        Me.Controls.Add(Me.SoundPlayer2)
        Me.Controls.Add(Me.Label_Writing)
        Me.Controls.Add(Me.Label_Recording)
        Me.Controls.Add(Me.Label_Observation)
        Me.Controls.Add(Me.Label_Image)
        Me.Controls.Add(Me.Label_Test)
        Me.Controls.Add(Me.Panel_RoundShape)
        Me.Controls.Add(Me.Speech)
        Me.Controls.Add(Me.Button_Animation)
        Me.Controls.Add(Me.Group10)
        Me.Controls.Add(Me.Group9)
        Me.Controls.Add(Me.Group8)
        Me.Controls.Add(Me.Group7)
        Me.Controls.Add(Me.Group6)
        Me.Controls.Add(Me.Group5)
        Me.Controls.Add(Me.Group4)
        Me.Controls.Add(Me.Group3)
        Me.Controls.Add(Me.Group2)
        Me.Controls.Add(Me.Group1)
        Me.Controls.Add(Me.Line_TopLeft)
        Me.Controls.Add(Me.Panel_Backdrop)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Images"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Médiacours - création et exploitation de diaporama"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Buttons2.ResumeLayout(False)
        CType(Me.SoundPlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Buttons1.ResumeLayout(False)
        Me.Panel_OnWebPage.ResumeLayout(False)
        Me.Panel_OnWebPage.PerformLayout()
        Me.UserControls.ResumeLayout(False)
        Me.TimeLeft.ResumeLayout(False)
        Me.TimeLeft.PerformLayout()
        Me.Panel_Player.ResumeLayout(False)
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_RoundShape.ResumeLayout(False)
        Me.Panel_RoundShape.PerformLayout()
        Me.DoorsAndTextDisplay.ResumeLayout(False)
        Me.DoorsAndTextDisplay.PerformLayout()
        Me.Group1.ResumeLayout(False)
        Me.Group1.PerformLayout()
        Me.Group2.ResumeLayout(False)
        Me.Group2.PerformLayout()
        Me.Group3.ResumeLayout(False)
        Me.Group3.PerformLayout()
        Me.Group4.ResumeLayout(False)
        Me.Group4.PerformLayout()
        Me.Group5.ResumeLayout(False)
        Me.Group5.PerformLayout()
        Me.Group6.ResumeLayout(False)
        Me.Group6.PerformLayout()
        Me.Group7.ResumeLayout(False)
        Me.Group7.PerformLayout()
        Me.Group8.ResumeLayout(False)
        Me.Group8.PerformLayout()
        Me.Group9.ResumeLayout(False)
        Me.Group9.PerformLayout()
        Me.Group10.ResumeLayout(False)
        Me.Group10.PerformLayout()
        Me.Group_Tools.ResumeLayout(False)
        Me.Group_Tools.PerformLayout()
        Me.Panel_TextDisplay.ResumeLayout(False)
        Me.Panel_TextDisplay.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Shadow As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Line_ToolRight As System.Windows.Forms.Button
    Friend WithEvents Timer_Counters As System.Windows.Forms.Timer
    Friend WithEvents Button_Bigger As System.Windows.Forms.Button
    Friend WithEvents Button_Smaller As System.Windows.Forms.Button
    Friend WithEvents Limits_Caption As System.Windows.Forms.Button
    Friend WithEvents Button_SaveSize As System.Windows.Forms.Button
    Friend WithEvents Buttons2 As System.Windows.Forms.Panel
    Friend WithEvents Frame2Top As System.Windows.Forms.Button
    Friend WithEvents Frame2Left As System.Windows.Forms.Button
    Friend WithEvents Frame2Right As System.Windows.Forms.Button
    Friend WithEvents Frame2Bottom As System.Windows.Forms.Button
    Friend WithEvents Button_Start1 As System.Windows.Forms.Button
    Friend WithEvents Button_Start2 As System.Windows.Forms.Button
    Friend WithEvents Timer_Animation As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToLeftList As System.Windows.Forms.ListBox
    Friend WithEvents InstructionsList As System.Windows.Forms.ListBox
    Friend WithEvents Instructions_Shadow As System.Windows.Forms.Button
    Friend WithEvents Timer_Counter As System.Windows.Forms.Timer
    Friend WithEvents SoundPlayer2 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Buttons1 As System.Windows.Forms.Panel
    Friend WithEvents Button_Teacher As System.Windows.Forms.Button
    Friend WithEvents Button_Reception As System.Windows.Forms.Button
    Friend WithEvents Button_Quit As System.Windows.Forms.Button
    Friend WithEvents Button_Open As System.Windows.Forms.Button
    Friend WithEvents Button_New As System.Windows.Forms.Button
    Friend WithEvents Button_Volume As System.Windows.Forms.Button
    Friend WithEvents Button_Documents As System.Windows.Forms.Button
    Friend WithEvents Button_Help As System.Windows.Forms.Button
    Friend WithEvents Frame1Top As System.Windows.Forms.Button
    Friend WithEvents Frame1Right As System.Windows.Forms.Button
    Friend WithEvents Frame1Left As System.Windows.Forms.Button
    Friend WithEvents Frame1Bottom As System.Windows.Forms.Button
    Friend WithEvents Timer_RedLight As System.Windows.Forms.Timer
    Friend WithEvents FrontDoor As System.Windows.Forms.Button
    Friend WithEvents Timer_Restart As System.Windows.Forms.Timer
    Friend WithEvents Label_Image As System.Windows.Forms.Label
    Friend WithEvents Label_Observation As System.Windows.Forms.Label
    Friend WithEvents Label_Recording As System.Windows.Forms.Label
    Friend WithEvents Label_Writing As System.Windows.Forms.Label
    Friend WithEvents TextBox_Help As System.Windows.Forms.TextBox
    Friend WithEvents Timer_RunSoundPlayer As System.Windows.Forms.Timer
    Friend WithEvents Button_DisplayPage As System.Windows.Forms.Button
    Friend WithEvents Panel_OnWebPage As System.Windows.Forms.Panel
    Friend WithEvents Label_Record As System.Windows.Forms.Label
    Friend WithEvents Label_Record_Shadow As System.Windows.Forms.Button
    Friend WithEvents TimeDisplay As System.Windows.Forms.Label
    Friend WithEvents TimeDisplay_Shadow As System.Windows.Forms.Button
    Friend WithEvents LightOn As System.Windows.Forms.Button
    Friend WithEvents LightOff As System.Windows.Forms.Button
    Friend WithEvents UserControls_Instructions As System.Windows.Forms.Label
    Friend WithEvents UserControls_Shadow As System.Windows.Forms.Button
    Friend WithEvents TimeLeft As System.Windows.Forms.Panel
    Friend WithEvents TimeLeft_Seconds As System.Windows.Forms.Label
    Friend WithEvents TimeLeft_Phase As System.Windows.Forms.Label
    Friend WithEvents CounterDisplay As System.Windows.Forms.Label
    Friend WithEvents TimeLeft_Base As System.Windows.Forms.Label
    Friend WithEvents TimeLeft_Shadow As System.Windows.Forms.Button
    Friend WithEvents Button_Volume3 As System.Windows.Forms.Button
    Friend WithEvents Label_Test As System.Windows.Forms.Label
    Friend WithEvents Button_PlayerShadow As System.Windows.Forms.Button
    Friend WithEvents UserControls As System.Windows.Forms.Panel
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents Button_Pause As System.Windows.Forms.Button
    Friend WithEvents Button_Record As System.Windows.Forms.Button
    Friend WithEvents Panel_Player As System.Windows.Forms.Panel
    Friend WithEvents Arrow_Button As System.Windows.Forms.Button
    Friend WithEvents Recording_Instructions As System.Windows.Forms.Label
    Friend WithEvents SoundPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents RecordingInstructions_Shadow As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker_PlayRecord As System.ComponentModel.BackgroundWorker

    Friend WithEvents Timer_Loading As System.Windows.Forms.Timer
    Friend WithEvents Label_ShowMessage As System.Windows.Forms.Label
    Friend WithEvents Label_ShowMessage_Shadow As System.Windows.Forms.Button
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
    Friend WithEvents Panel_RoundShape As System.Windows.Forms.Panel
    Friend WithEvents Label_Branelio As System.Windows.Forms.Label
    Friend WithEvents Label_System As System.Windows.Forms.Label
    Friend WithEvents Speech As System.Windows.Forms.Button
    Friend WithEvents Button_Animation As System.Windows.Forms.Button
    Friend WithEvents DoorsAndTextDisplay As System.Windows.Forms.Panel
    Friend WithEvents Button_Volume2 As System.Windows.Forms.Button
    Friend WithEvents DoorCoverRight As System.Windows.Forms.Button
    Friend WithEvents RightDoor As System.Windows.Forms.Button
    Friend WithEvents DoorCoverLeft As System.Windows.Forms.Button
    Friend WithEvents LeftDoor As System.Windows.Forms.Button
    Friend WithEvents PhaseDisplay As System.Windows.Forms.Label
    Friend WithEvents FramePiece As System.Windows.Forms.Button
    Friend WithEvents Instructions As System.Windows.Forms.Label
    Friend WithEvents Group1 As System.Windows.Forms.Panel
    Friend WithEvents wri1 As System.Windows.Forms.TextBox
    Friend WithEvents rec1 As System.Windows.Forms.TextBox
    Friend WithEvents obs1 As System.Windows.Forms.TextBox
    Friend WithEvents nom1 As System.Windows.Forms.TextBox
    Friend WithEvents number1 As System.Windows.Forms.TextBox
    Friend WithEvents nom2 As System.Windows.Forms.TextBox
    Friend WithEvents wri2 As System.Windows.Forms.TextBox
    Friend WithEvents number2 As System.Windows.Forms.TextBox
    Friend WithEvents rec2 As System.Windows.Forms.TextBox
    Friend WithEvents obs2 As System.Windows.Forms.TextBox
    Friend WithEvents nom3 As System.Windows.Forms.TextBox
    Friend WithEvents wri3 As System.Windows.Forms.TextBox
    Friend WithEvents obs3 As System.Windows.Forms.TextBox
    Friend WithEvents number3 As System.Windows.Forms.TextBox
    Friend WithEvents rec3 As System.Windows.Forms.TextBox
    Friend WithEvents nom4 As System.Windows.Forms.TextBox
    Friend WithEvents wri4 As System.Windows.Forms.TextBox
    Friend WithEvents obs4 As System.Windows.Forms.TextBox
    Friend WithEvents number4 As System.Windows.Forms.TextBox
    Friend WithEvents rec4 As System.Windows.Forms.TextBox
    Friend WithEvents Group5 As System.Windows.Forms.Panel
    Friend WithEvents nom5 As System.Windows.Forms.TextBox
    Friend WithEvents wri5 As System.Windows.Forms.TextBox
    Friend WithEvents obs5 As System.Windows.Forms.TextBox
    Friend WithEvents number5 As System.Windows.Forms.TextBox
    Friend WithEvents rec5 As System.Windows.Forms.TextBox
    Friend WithEvents Group6 As System.Windows.Forms.Panel
    Friend WithEvents nom6 As System.Windows.Forms.TextBox
    Friend WithEvents wri6 As System.Windows.Forms.TextBox
    Friend WithEvents obs6 As System.Windows.Forms.TextBox
    Friend WithEvents number6 As System.Windows.Forms.TextBox
    Friend WithEvents rec6 As System.Windows.Forms.TextBox
    Friend WithEvents Group7 As System.Windows.Forms.Panel
    Friend WithEvents nom7 As System.Windows.Forms.TextBox
    Friend WithEvents wri7 As System.Windows.Forms.TextBox
    Friend WithEvents obs7 As System.Windows.Forms.TextBox
    Friend WithEvents number7 As System.Windows.Forms.TextBox
    Friend WithEvents rec7 As System.Windows.Forms.TextBox
    Friend WithEvents Group8 As System.Windows.Forms.Panel
    Friend WithEvents nom8 As System.Windows.Forms.TextBox
    Friend WithEvents wri8 As System.Windows.Forms.TextBox
    Friend WithEvents obs8 As System.Windows.Forms.TextBox
    Friend WithEvents number8 As System.Windows.Forms.TextBox
    Friend WithEvents rec8 As System.Windows.Forms.TextBox
    Friend WithEvents Group9 As System.Windows.Forms.Panel
    Friend WithEvents nom9 As System.Windows.Forms.TextBox
    Friend WithEvents wri9 As System.Windows.Forms.TextBox
    Friend WithEvents obs9 As System.Windows.Forms.TextBox
    Friend WithEvents number9 As System.Windows.Forms.TextBox
    Friend WithEvents rec9 As System.Windows.Forms.TextBox
End Class
