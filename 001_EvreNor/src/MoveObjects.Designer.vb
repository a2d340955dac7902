Partial Class MoveObjects
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MoveObjects))
        Me.MoveRecording = New System.Windows.Forms.Panel()
        Me.Time_DisplayMR = New System.Windows.Forms.Label()
        Me.Label_TitleMR = New System.Windows.Forms.Label()
        Me.Button_Later1MR = New System.Windows.Forms.Button()
        Me.Button_Later10MR = New System.Windows.Forms.Button()
        Me.Button_Earlier1MR = New System.Windows.Forms.Button()
        Me.Button_Earlier10MR = New System.Windows.Forms.Button()
        Me.Timer_MoveObjects = New System.Windows.Forms.Timer(Me.components)
        Me.Button_CloseWindow = New System.Windows.Forms.Button()
        Me.Zones = New System.Windows.Forms.Panel()
        Me.Label_TitleZB = New System.Windows.Forms.Label()
        Me.Time_DisplayZB = New System.Windows.Forms.Label()
        Me.Button_Later1ZB = New System.Windows.Forms.Button()
        Me.Button_Later10ZB = New System.Windows.Forms.Button()
        Me.Button_Earlier1ZB = New System.Windows.Forms.Button()
        Me.Button_Earlier10ZB = New System.Windows.Forms.Button()
        Me.Time_DisplayZF = New System.Windows.Forms.Label()
        Me.Label_TitleZF = New System.Windows.Forms.Label()
        Me.Button_Later1ZF = New System.Windows.Forms.Button()
        Me.Button_Later10ZF = New System.Windows.Forms.Button()
        Me.Button_Earlier1ZF = New System.Windows.Forms.Button()
        Me.Button_Earlier10ZF = New System.Windows.Forms.Button()
        Me.Fixed_Size_Objects = New System.Windows.Forms.Panel()
        Me.Button_NoLimit = New System.Windows.Forms.Button()
        Me.Button_Limit = New System.Windows.Forms.Button()
        Me.Button_CounterDown = New System.Windows.Forms.Button()
        Me.Button_CounterUp = New System.Windows.Forms.Button()
        Me.Attempts_Display = New System.Windows.Forms.Label()
        Me.Label_Attempts = New System.Windows.Forms.Label()
        Me.Label_TitleFO = New System.Windows.Forms.Label()
        Me.Time_DisplayFO = New System.Windows.Forms.Label()
        Me.Button_Later1FO = New System.Windows.Forms.Button()
        Me.Button_Later10FO = New System.Windows.Forms.Button()
        Me.Button_Earlier1FO = New System.Windows.Forms.Button()
        Me.Button_Earlier10FO = New System.Windows.Forms.Button()
        Me.Duration_Display = New System.Windows.Forms.Label()
        Me.Label_Title_Duration = New System.Windows.Forms.Label()
        Me.Button_Less0_5PA = New System.Windows.Forms.Button()
        Me.Button_Less1PA = New System.Windows.Forms.Button()
        Me.Button_More0_5PA = New System.Windows.Forms.Button()
        Me.Button_More1PA = New System.Windows.Forms.Button()
        Me.Timer_Counter = New System.Windows.Forms.Timer(Me.components)
        Me.Deleting = New System.Windows.Forms.Panel()
        Me.Button_NewLength = New System.Windows.Forms.Button()
        Me.Button_DeleteAll = New System.Windows.Forms.Button()
        Me.Button_DeleteLastAction = New System.Windows.Forms.Button()
        Me.Details = New System.Windows.Forms.Panel()
        Me.Label_AttemptsNo = New System.Windows.Forms.Label()
        Me.Label_PreviewsNo = New System.Windows.Forms.Label()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.CheckBox_TasksNotShown = New System.Windows.Forms.CheckBox()
        Me.Tcounter = New System.Windows.Forms.TextBox()
        Me.Dcounter = New System.Windows.Forms.TextBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.CheckBox_Language = New System.Windows.Forms.CheckBox()
        Me.CheckBox_DefaultLanguage = New System.Windows.Forms.CheckBox()
        Me.CheckBox_TasksShown = New System.Windows.Forms.CheckBox()
        Me.CheckBox_PlayerButtons = New System.Windows.Forms.CheckBox()
        Me.CheckBox_NoPlayerButtons = New System.Windows.Forms.CheckBox()
        Me.Button_CounterUp3 = New System.Windows.Forms.Button()
        Me.Button_CounterDown2 = New System.Windows.Forms.Button()
        Me.Button_CounterUp2 = New System.Windows.Forms.Button()
        Me.Button_CounterDown3 = New System.Windows.Forms.Button()
        Me.Label_Explanations = New System.Windows.Forms.Label()
        Me.Button_FrameLeft = New System.Windows.Forms.Button()
        Me.Button_FrameRight = New System.Windows.Forms.Button()
        Me.Timer_Counters = New System.Windows.Forms.Timer(Me.components)
        Me.Button_AttemptsLimit = New System.Windows.Forms.Button()
        Me.MoveRecording.SuspendLayout()
        Me.Zones.SuspendLayout()
        Me.Fixed_Size_Objects.SuspendLayout()
        Me.Deleting.SuspendLayout()
        Me.Details.SuspendLayout()
        Me.SuspendLayout()
        '
        'MoveRecording
        '
        Me.MoveRecording.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MoveRecording.Controls.Add(Me.Time_DisplayMR)
        Me.MoveRecording.Controls.Add(Me.Label_TitleMR)
        Me.MoveRecording.Controls.Add(Me.Button_Later1MR)
        Me.MoveRecording.Controls.Add(Me.Button_Later10MR)
        Me.MoveRecording.Controls.Add(Me.Button_Earlier1MR)
        Me.MoveRecording.Controls.Add(Me.Button_Earlier10MR)
        Me.MoveRecording.Location = New System.Drawing.Point(0, 0)
        Me.MoveRecording.Name = "MoveRecording"
        Me.MoveRecording.Size = New System.Drawing.Size(386, 415)
        Me.MoveRecording.TabIndex = 0
        Me.MoveRecording.Visible = False
        '
        'Time_DisplayMR
        '
        Me.Time_DisplayMR.AutoSize = True
        Me.Time_DisplayMR.BackColor = System.Drawing.Color.White
        Me.Time_DisplayMR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Time_DisplayMR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Time_DisplayMR.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time_DisplayMR.Location = New System.Drawing.Point(80, 229)
        Me.Time_DisplayMR.Name = "Time_DisplayMR"
        Me.Time_DisplayMR.Size = New System.Drawing.Size(128, 23)
        Me.Time_DisplayMR.TabIndex = 15
        Me.Time_DisplayMR.Text = "00,00 secondes"
        Me.Time_DisplayMR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Time_DisplayMR.UseCompatibleTextRendering = True
        '
        'Label_TitleMR
        '
        Me.Label_TitleMR.AutoSize = True
        Me.Label_TitleMR.BackColor = System.Drawing.Color.White
        Me.Label_TitleMR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_TitleMR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_TitleMR.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TitleMR.Location = New System.Drawing.Point(16, 31)
        Me.Label_TitleMR.Name = "Label_TitleMR"
        Me.Label_TitleMR.Size = New System.Drawing.Size(335, 23)
        Me.Label_TitleMR.TabIndex = 14
        Me.Label_TitleMR.Text = "Position approximative de l'enregistrement :"
        Me.Label_TitleMR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_TitleMR.UseCompatibleTextRendering = True
        '
        'Button_Later1MR
        '
        Me.Button_Later1MR.AutoSize = True
        Me.Button_Later1MR.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Later1MR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Later1MR.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Later1MR.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Later1MR.ForeColor = System.Drawing.Color.White
        Me.Button_Later1MR.Location = New System.Drawing.Point(227, 272)
        Me.Button_Later1MR.Name = "Button_Later1MR"
        Me.Button_Later1MR.Size = New System.Drawing.Size(153, 37)
        Me.Button_Later1MR.TabIndex = 8
        Me.Button_Later1MR.Text = "0,1 Plu&s tard"
        Me.Button_Later1MR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Later1MR.UseVisualStyleBackColor = False
        '
        'Button_Later10MR
        '
        Me.Button_Later10MR.AutoSize = True
        Me.Button_Later10MR.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Later10MR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Later10MR.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Later10MR.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Later10MR.ForeColor = System.Drawing.Color.White
        Me.Button_Later10MR.Location = New System.Drawing.Point(227, 229)
        Me.Button_Later10MR.Name = "Button_Later10MR"
        Me.Button_Later10MR.Size = New System.Drawing.Size(153, 37)
        Me.Button_Later10MR.TabIndex = 7
        Me.Button_Later10MR.Text = "0,10 Pl&us tard"
        Me.Button_Later10MR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Later10MR.UseVisualStyleBackColor = False
        '
        'Button_Earlier1MR
        '
        Me.Button_Earlier1MR.AutoSize = True
        Me.Button_Earlier1MR.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Earlier1MR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Earlier1MR.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Earlier1MR.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Earlier1MR.ForeColor = System.Drawing.Color.White
        Me.Button_Earlier1MR.Location = New System.Drawing.Point(227, 186)
        Me.Button_Earlier1MR.Name = "Button_Earlier1MR"
        Me.Button_Earlier1MR.Size = New System.Drawing.Size(153, 37)
        Me.Button_Earlier1MR.TabIndex = 6
        Me.Button_Earlier1MR.Text = "0,1 P&lus tôt"
        Me.Button_Earlier1MR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Earlier1MR.UseVisualStyleBackColor = False
        '
        'Button_Earlier10MR
        '
        Me.Button_Earlier10MR.AutoSize = True
        Me.Button_Earlier10MR.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Earlier10MR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Earlier10MR.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Earlier10MR.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Earlier10MR.ForeColor = System.Drawing.Color.White
        Me.Button_Earlier10MR.Location = New System.Drawing.Point(227, 143)
        Me.Button_Earlier10MR.Name = "Button_Earlier10MR"
        Me.Button_Earlier10MR.Size = New System.Drawing.Size(153, 37)
        Me.Button_Earlier10MR.TabIndex = 5
        Me.Button_Earlier10MR.Text = "0,10 &Plus tôt"
        Me.Button_Earlier10MR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Earlier10MR.UseVisualStyleBackColor = False
        '
        'Timer_MoveObjects
        '
        Me.Timer_MoveObjects.Interval = 150
        '
        'Button_CloseWindow
        '
        Me.Button_CloseWindow.AutoSize = True
        Me.Button_CloseWindow.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_CloseWindow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CloseWindow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CloseWindow.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CloseWindow.ForeColor = System.Drawing.Color.White
        Me.Button_CloseWindow.Location = New System.Drawing.Point(95, 419)
        Me.Button_CloseWindow.Name = "Button_CloseWindow"
        Me.Button_CloseWindow.Size = New System.Drawing.Size(199, 37)
        Me.Button_CloseWindow.TabIndex = 14
        Me.Button_CloseWindow.Text = "&Fermer cette fenêtre"
        Me.Button_CloseWindow.UseVisualStyleBackColor = False
        '
        'Zones
        '
        Me.Zones.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Zones.Controls.Add(Me.Label_TitleZB)
        Me.Zones.Controls.Add(Me.Time_DisplayZB)
        Me.Zones.Controls.Add(Me.Button_Later1ZB)
        Me.Zones.Controls.Add(Me.Button_Later10ZB)
        Me.Zones.Controls.Add(Me.Button_Earlier1ZB)
        Me.Zones.Controls.Add(Me.Button_Earlier10ZB)
        Me.Zones.Controls.Add(Me.Time_DisplayZF)
        Me.Zones.Controls.Add(Me.Label_TitleZF)
        Me.Zones.Controls.Add(Me.Button_Later1ZF)
        Me.Zones.Controls.Add(Me.Button_Later10ZF)
        Me.Zones.Controls.Add(Me.Button_Earlier1ZF)
        Me.Zones.Controls.Add(Me.Button_Earlier10ZF)
        Me.Zones.Location = New System.Drawing.Point(0, 0)
        Me.Zones.Name = "Zones"
        Me.Zones.Size = New System.Drawing.Size(386, 415)
        Me.Zones.TabIndex = 17
        Me.Zones.Visible = False
        '
        'Label_TitleZB
        '
        Me.Label_TitleZB.AutoSize = True
        Me.Label_TitleZB.BackColor = System.Drawing.Color.White
        Me.Label_TitleZB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_TitleZB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_TitleZB.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TitleZB.Location = New System.Drawing.Point(56, 210)
        Me.Label_TitleZB.Name = "Label_TitleZB"
        Me.Label_TitleZB.Size = New System.Drawing.Size(235, 23)
        Me.Label_TitleZB.TabIndex = 22
        Me.Label_TitleZB.Text = "Fin approximative de la zone :"
        Me.Label_TitleZB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_TitleZB.UseCompatibleTextRendering = True
        '
        'Time_DisplayZB
        '
        Me.Time_DisplayZB.AutoSize = True
        Me.Time_DisplayZB.BackColor = System.Drawing.Color.White
        Me.Time_DisplayZB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Time_DisplayZB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Time_DisplayZB.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time_DisplayZB.Location = New System.Drawing.Point(56, 327)
        Me.Time_DisplayZB.Name = "Time_DisplayZB"
        Me.Time_DisplayZB.Size = New System.Drawing.Size(128, 23)
        Me.Time_DisplayZB.TabIndex = 20
        Me.Time_DisplayZB.Text = "00,00 secondes"
        Me.Time_DisplayZB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Time_DisplayZB.UseCompatibleTextRendering = True
        '
        'Button_Later1ZB
        '
        Me.Button_Later1ZB.AutoSize = True
        Me.Button_Later1ZB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Later1ZB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Later1ZB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Later1ZB.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Later1ZB.ForeColor = System.Drawing.Color.White
        Me.Button_Later1ZB.Location = New System.Drawing.Point(228, 369)
        Me.Button_Later1ZB.Name = "Button_Later1ZB"
        Me.Button_Later1ZB.Size = New System.Drawing.Size(153, 37)
        Me.Button_Later1ZB.TabIndex = 19
        Me.Button_Later1ZB.Text = "0,1 Plu&s tard"
        Me.Button_Later1ZB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Later1ZB.UseVisualStyleBackColor = False
        '
        'Button_Later10ZB
        '
        Me.Button_Later10ZB.AutoSize = True
        Me.Button_Later10ZB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Later10ZB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Later10ZB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Later10ZB.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Later10ZB.ForeColor = System.Drawing.Color.White
        Me.Button_Later10ZB.Location = New System.Drawing.Point(228, 326)
        Me.Button_Later10ZB.Name = "Button_Later10ZB"
        Me.Button_Later10ZB.Size = New System.Drawing.Size(153, 37)
        Me.Button_Later10ZB.TabIndex = 18
        Me.Button_Later10ZB.Text = "0,10 Pl&us tard"
        Me.Button_Later10ZB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Later10ZB.UseVisualStyleBackColor = False
        '
        'Button_Earlier1ZB
        '
        Me.Button_Earlier1ZB.AutoSize = True
        Me.Button_Earlier1ZB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Earlier1ZB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Earlier1ZB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Earlier1ZB.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Earlier1ZB.ForeColor = System.Drawing.Color.White
        Me.Button_Earlier1ZB.Location = New System.Drawing.Point(228, 283)
        Me.Button_Earlier1ZB.Name = "Button_Earlier1ZB"
        Me.Button_Earlier1ZB.Size = New System.Drawing.Size(153, 37)
        Me.Button_Earlier1ZB.TabIndex = 17
        Me.Button_Earlier1ZB.Text = "0,1 P&lus tôt"
        Me.Button_Earlier1ZB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Earlier1ZB.UseVisualStyleBackColor = False
        '
        'Button_Earlier10ZB
        '
        Me.Button_Earlier10ZB.AutoSize = True
        Me.Button_Earlier10ZB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Earlier10ZB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Earlier10ZB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Earlier10ZB.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Earlier10ZB.ForeColor = System.Drawing.Color.White
        Me.Button_Earlier10ZB.Location = New System.Drawing.Point(228, 240)
        Me.Button_Earlier10ZB.Name = "Button_Earlier10ZB"
        Me.Button_Earlier10ZB.Size = New System.Drawing.Size(153, 37)
        Me.Button_Earlier10ZB.TabIndex = 16
        Me.Button_Earlier10ZB.Text = "0,10 &Plus tôt"
        Me.Button_Earlier10ZB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Earlier10ZB.UseVisualStyleBackColor = False
        '
        'Time_DisplayZF
        '
        Me.Time_DisplayZF.AutoSize = True
        Me.Time_DisplayZF.BackColor = System.Drawing.Color.White
        Me.Time_DisplayZF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Time_DisplayZF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Time_DisplayZF.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time_DisplayZF.Location = New System.Drawing.Point(56, 126)
        Me.Time_DisplayZF.Name = "Time_DisplayZF"
        Me.Time_DisplayZF.Size = New System.Drawing.Size(128, 23)
        Me.Time_DisplayZF.TabIndex = 15
        Me.Time_DisplayZF.Text = "00,00 secondes"
        Me.Time_DisplayZF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Time_DisplayZF.UseCompatibleTextRendering = True
        '
        'Label_TitleZF
        '
        Me.Label_TitleZF.AutoSize = True
        Me.Label_TitleZF.BackColor = System.Drawing.Color.White
        Me.Label_TitleZF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_TitleZF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_TitleZF.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TitleZF.Location = New System.Drawing.Point(56, 7)
        Me.Label_TitleZF.Name = "Label_TitleZF"
        Me.Label_TitleZF.Size = New System.Drawing.Size(245, 23)
        Me.Label_TitleZF.TabIndex = 14
        Me.Label_TitleZF.Text = "Début approximatif de la zone :"
        Me.Label_TitleZF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_TitleZF.UseCompatibleTextRendering = True
        '
        'Button_Later1ZF
        '
        Me.Button_Later1ZF.AutoSize = True
        Me.Button_Later1ZF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Later1ZF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Later1ZF.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Later1ZF.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Later1ZF.ForeColor = System.Drawing.Color.White
        Me.Button_Later1ZF.Location = New System.Drawing.Point(228, 168)
        Me.Button_Later1ZF.Name = "Button_Later1ZF"
        Me.Button_Later1ZF.Size = New System.Drawing.Size(153, 37)
        Me.Button_Later1ZF.TabIndex = 8
        Me.Button_Later1ZF.Text = "0,1 Plu&s tard"
        Me.Button_Later1ZF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Later1ZF.UseVisualStyleBackColor = False
        '
        'Button_Later10ZF
        '
        Me.Button_Later10ZF.AutoSize = True
        Me.Button_Later10ZF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Later10ZF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Later10ZF.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Later10ZF.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Later10ZF.ForeColor = System.Drawing.Color.White
        Me.Button_Later10ZF.Location = New System.Drawing.Point(228, 125)
        Me.Button_Later10ZF.Name = "Button_Later10ZF"
        Me.Button_Later10ZF.Size = New System.Drawing.Size(153, 37)
        Me.Button_Later10ZF.TabIndex = 7
        Me.Button_Later10ZF.Text = "0,10 Pl&us tard"
        Me.Button_Later10ZF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Later10ZF.UseVisualStyleBackColor = False
        '
        'Button_Earlier1ZF
        '
        Me.Button_Earlier1ZF.AutoSize = True
        Me.Button_Earlier1ZF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Earlier1ZF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Earlier1ZF.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Earlier1ZF.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Earlier1ZF.ForeColor = System.Drawing.Color.White
        Me.Button_Earlier1ZF.Location = New System.Drawing.Point(228, 82)
        Me.Button_Earlier1ZF.Name = "Button_Earlier1ZF"
        Me.Button_Earlier1ZF.Size = New System.Drawing.Size(153, 37)
        Me.Button_Earlier1ZF.TabIndex = 6
        Me.Button_Earlier1ZF.Text = "0,1 P&lus tôt"
        Me.Button_Earlier1ZF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Earlier1ZF.UseVisualStyleBackColor = False
        '
        'Button_Earlier10ZF
        '
        Me.Button_Earlier10ZF.AutoSize = True
        Me.Button_Earlier10ZF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Earlier10ZF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Earlier10ZF.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Earlier10ZF.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Earlier10ZF.ForeColor = System.Drawing.Color.White
        Me.Button_Earlier10ZF.Location = New System.Drawing.Point(228, 39)
        Me.Button_Earlier10ZF.Name = "Button_Earlier10ZF"
        Me.Button_Earlier10ZF.Size = New System.Drawing.Size(153, 37)
        Me.Button_Earlier10ZF.TabIndex = 5
        Me.Button_Earlier10ZF.Text = "0,10 &Plus tôt"
        Me.Button_Earlier10ZF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Earlier10ZF.UseVisualStyleBackColor = False
        '
        'Fixed_Size_Objects
        '
        Me.Fixed_Size_Objects.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_AttemptsLimit)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_NoLimit)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_Limit)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_CounterDown)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_CounterUp)
        Me.Fixed_Size_Objects.Controls.Add(Me.Attempts_Display)
        Me.Fixed_Size_Objects.Controls.Add(Me.Label_Attempts)
        Me.Fixed_Size_Objects.Controls.Add(Me.Label_TitleFO)
        Me.Fixed_Size_Objects.Controls.Add(Me.Time_DisplayFO)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_Later1FO)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_Later10FO)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_Earlier1FO)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_Earlier10FO)
        Me.Fixed_Size_Objects.Controls.Add(Me.Duration_Display)
        Me.Fixed_Size_Objects.Controls.Add(Me.Label_Title_Duration)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_Less0_5PA)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_Less1PA)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_More0_5PA)
        Me.Fixed_Size_Objects.Controls.Add(Me.Button_More1PA)
        Me.Fixed_Size_Objects.Location = New System.Drawing.Point(0, 0)
        Me.Fixed_Size_Objects.Name = "Fixed_Size_Objects"
        Me.Fixed_Size_Objects.Size = New System.Drawing.Size(386, 415)
        Me.Fixed_Size_Objects.TabIndex = 18
        Me.Fixed_Size_Objects.Visible = False
        '
        'Button_NoLimit
        '
        Me.Button_NoLimit.AutoSize = True
        Me.Button_NoLimit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_NoLimit.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_NoLimit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_NoLimit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_NoLimit.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_NoLimit.ForeColor = System.Drawing.Color.White
        Me.Button_NoLimit.Location = New System.Drawing.Point(56, 147)
        Me.Button_NoLimit.Name = "Button_NoLimit"
        Me.Button_NoLimit.Size = New System.Drawing.Size(122, 33)
        Me.Button_NoLimit.TabIndex = 63
        Me.Button_NoLimit.Text = "&Sans Limite"
        Me.Button_NoLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_NoLimit.UseVisualStyleBackColor = False
        '
        'Button_Limit
        '
        Me.Button_Limit.AutoSize = True
        Me.Button_Limit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Limit.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Limit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Limit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Limit.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Limit.ForeColor = System.Drawing.Color.White
        Me.Button_Limit.Location = New System.Drawing.Point(56, 147)
        Me.Button_Limit.Name = "Button_Limit"
        Me.Button_Limit.Size = New System.Drawing.Size(85, 33)
        Me.Button_Limit.TabIndex = 62
        Me.Button_Limit.Text = "L&imiter"
        Me.Button_Limit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Limit.UseVisualStyleBackColor = False
        '
        'Button_CounterDown
        '
        Me.Button_CounterDown.BackgroundImage = CType(resources.GetObject("Button_CounterDown.BackgroundImage"), System.Drawing.Image)
        Me.Button_CounterDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_CounterDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CounterDown.FlatAppearance.BorderSize = 0
        Me.Button_CounterDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CounterDown.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CounterDown.Location = New System.Drawing.Point(49, 345)
        Me.Button_CounterDown.Name = "Button_CounterDown"
        Me.Button_CounterDown.Size = New System.Drawing.Size(37, 31)
        Me.Button_CounterDown.TabIndex = 61
        Me.Button_CounterDown.UseVisualStyleBackColor = True
        '
        'Button_CounterUp
        '
        Me.Button_CounterUp.BackgroundImage = CType(resources.GetObject("Button_CounterUp.BackgroundImage"), System.Drawing.Image)
        Me.Button_CounterUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_CounterUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CounterUp.FlatAppearance.BorderSize = 0
        Me.Button_CounterUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CounterUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CounterUp.Location = New System.Drawing.Point(135, 345)
        Me.Button_CounterUp.Name = "Button_CounterUp"
        Me.Button_CounterUp.Size = New System.Drawing.Size(37, 31)
        Me.Button_CounterUp.TabIndex = 60
        Me.Button_CounterUp.UseVisualStyleBackColor = True
        '
        'Attempts_Display
        '
        Me.Attempts_Display.AutoSize = True
        Me.Attempts_Display.BackColor = System.Drawing.Color.White
        Me.Attempts_Display.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Attempts_Display.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Attempts_Display.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Attempts_Display.Location = New System.Drawing.Point(100, 349)
        Me.Attempts_Display.Name = "Attempts_Display"
        Me.Attempts_Display.Size = New System.Drawing.Size(21, 23)
        Me.Attempts_Display.TabIndex = 24
        Me.Attempts_Display.Text = "2"
        Me.Attempts_Display.UseCompatibleTextRendering = True
        '
        'Label_Attempts
        '
        Me.Label_Attempts.AutoSize = True
        Me.Label_Attempts.BackColor = System.Drawing.Color.White
        Me.Label_Attempts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Attempts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Attempts.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Attempts.Location = New System.Drawing.Point(56, 315)
        Me.Label_Attempts.Name = "Label_Attempts"
        Me.Label_Attempts.Size = New System.Drawing.Size(96, 23)
        Me.Label_Attempts.TabIndex = 23
        Me.Label_Attempts.Text = "Tentatives :"
        Me.Label_Attempts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Attempts.UseCompatibleTextRendering = True
        '
        'Label_TitleFO
        '
        Me.Label_TitleFO.AutoSize = True
        Me.Label_TitleFO.BackColor = System.Drawing.Color.White
        Me.Label_TitleFO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_TitleFO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_TitleFO.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TitleFO.Location = New System.Drawing.Point(23, 196)
        Me.Label_TitleFO.Name = "Label_TitleFO"
        Me.Label_TitleFO.Size = New System.Drawing.Size(280, 23)
        Me.Label_TitleFO.TabIndex = 22
        Me.Label_TitleFO.Text = "Position approximative de la pause :"
        Me.Label_TitleFO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_TitleFO.UseCompatibleTextRendering = True
        '
        'Time_DisplayFO
        '
        Me.Time_DisplayFO.AutoSize = True
        Me.Time_DisplayFO.BackColor = System.Drawing.Color.White
        Me.Time_DisplayFO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Time_DisplayFO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Time_DisplayFO.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time_DisplayFO.Location = New System.Drawing.Point(56, 272)
        Me.Time_DisplayFO.Name = "Time_DisplayFO"
        Me.Time_DisplayFO.Size = New System.Drawing.Size(128, 23)
        Me.Time_DisplayFO.TabIndex = 20
        Me.Time_DisplayFO.Text = "00,00 secondes"
        Me.Time_DisplayFO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Time_DisplayFO.UseCompatibleTextRendering = True
        '
        'Button_Later1FO
        '
        Me.Button_Later1FO.AutoSize = True
        Me.Button_Later1FO.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Later1FO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Later1FO.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Later1FO.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Later1FO.ForeColor = System.Drawing.Color.White
        Me.Button_Later1FO.Location = New System.Drawing.Point(229, 358)
        Me.Button_Later1FO.Name = "Button_Later1FO"
        Me.Button_Later1FO.Size = New System.Drawing.Size(153, 37)
        Me.Button_Later1FO.TabIndex = 19
        Me.Button_Later1FO.Text = "0,1 Plu&s tard"
        Me.Button_Later1FO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Later1FO.UseVisualStyleBackColor = False
        '
        'Button_Later10FO
        '
        Me.Button_Later10FO.AutoSize = True
        Me.Button_Later10FO.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Later10FO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Later10FO.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Later10FO.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Later10FO.ForeColor = System.Drawing.Color.White
        Me.Button_Later10FO.Location = New System.Drawing.Point(229, 315)
        Me.Button_Later10FO.Name = "Button_Later10FO"
        Me.Button_Later10FO.Size = New System.Drawing.Size(153, 37)
        Me.Button_Later10FO.TabIndex = 18
        Me.Button_Later10FO.Text = "0,10 Pl&us tard"
        Me.Button_Later10FO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Later10FO.UseVisualStyleBackColor = False
        '
        'Button_Earlier1FO
        '
        Me.Button_Earlier1FO.AutoSize = True
        Me.Button_Earlier1FO.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Earlier1FO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Earlier1FO.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Earlier1FO.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Earlier1FO.ForeColor = System.Drawing.Color.White
        Me.Button_Earlier1FO.Location = New System.Drawing.Point(229, 272)
        Me.Button_Earlier1FO.Name = "Button_Earlier1FO"
        Me.Button_Earlier1FO.Size = New System.Drawing.Size(153, 37)
        Me.Button_Earlier1FO.TabIndex = 17
        Me.Button_Earlier1FO.Text = "0,1 P&lus tôt"
        Me.Button_Earlier1FO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Earlier1FO.UseVisualStyleBackColor = False
        '
        'Button_Earlier10FO
        '
        Me.Button_Earlier10FO.AutoSize = True
        Me.Button_Earlier10FO.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Earlier10FO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Earlier10FO.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Earlier10FO.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Earlier10FO.ForeColor = System.Drawing.Color.White
        Me.Button_Earlier10FO.Location = New System.Drawing.Point(229, 229)
        Me.Button_Earlier10FO.Name = "Button_Earlier10FO"
        Me.Button_Earlier10FO.Size = New System.Drawing.Size(153, 37)
        Me.Button_Earlier10FO.TabIndex = 16
        Me.Button_Earlier10FO.Text = "0,10 &Plus tôt"
        Me.Button_Earlier10FO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Earlier10FO.UseVisualStyleBackColor = False
        '
        'Duration_Display
        '
        Me.Duration_Display.AutoSize = True
        Me.Duration_Display.BackColor = System.Drawing.Color.White
        Me.Duration_Display.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Duration_Display.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Duration_Display.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Duration_Display.Location = New System.Drawing.Point(56, 104)
        Me.Duration_Display.Name = "Duration_Display"
        Me.Duration_Display.Size = New System.Drawing.Size(89, 23)
        Me.Duration_Display.TabIndex = 15
        Me.Duration_Display.Text = "sans limite"
        Me.Duration_Display.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Duration_Display.UseCompatibleTextRendering = True
        '
        'Label_Title_Duration
        '
        Me.Label_Title_Duration.AutoSize = True
        Me.Label_Title_Duration.BackColor = System.Drawing.Color.White
        Me.Label_Title_Duration.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Title_Duration.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Title_Duration.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Title_Duration.Location = New System.Drawing.Point(23, 17)
        Me.Label_Title_Duration.Name = "Label_Title_Duration"
        Me.Label_Title_Duration.Size = New System.Drawing.Size(153, 23)
        Me.Label_Title_Duration.TabIndex = 14
        Me.Label_Title_Duration.Text = "Durée de la pause :"
        Me.Label_Title_Duration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Title_Duration.UseCompatibleTextRendering = True
        '
        'Button_Less0_5PA
        '
        Me.Button_Less0_5PA.AutoSize = True
        Me.Button_Less0_5PA.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Less0_5PA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Less0_5PA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Less0_5PA.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Less0_5PA.ForeColor = System.Drawing.Color.White
        Me.Button_Less0_5PA.Location = New System.Drawing.Point(229, 147)
        Me.Button_Less0_5PA.Name = "Button_Less0_5PA"
        Me.Button_Less0_5PA.Size = New System.Drawing.Size(153, 37)
        Me.Button_Less0_5PA.TabIndex = 8
        Me.Button_Less0_5PA.Text = "- 0,5 sec&ondes"
        Me.Button_Less0_5PA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Less0_5PA.UseVisualStyleBackColor = False
        '
        'Button_Less1PA
        '
        Me.Button_Less1PA.AutoSize = True
        Me.Button_Less1PA.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Less1PA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Less1PA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Less1PA.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Less1PA.ForeColor = System.Drawing.Color.White
        Me.Button_Less1PA.Location = New System.Drawing.Point(229, 104)
        Me.Button_Less1PA.Name = "Button_Less1PA"
        Me.Button_Less1PA.Size = New System.Drawing.Size(153, 37)
        Me.Button_Less1PA.TabIndex = 7
        Me.Button_Less1PA.Text = "- 1 se&conde"
        Me.Button_Less1PA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Less1PA.UseVisualStyleBackColor = False
        '
        'Button_More0_5PA
        '
        Me.Button_More0_5PA.AutoSize = True
        Me.Button_More0_5PA.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_More0_5PA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_More0_5PA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_More0_5PA.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_More0_5PA.ForeColor = System.Drawing.Color.White
        Me.Button_More0_5PA.Location = New System.Drawing.Point(228, 61)
        Me.Button_More0_5PA.Name = "Button_More0_5PA"
        Me.Button_More0_5PA.Size = New System.Drawing.Size(153, 37)
        Me.Button_More0_5PA.TabIndex = 6
        Me.Button_More0_5PA.Text = "+ 0,5 s&econdes"
        Me.Button_More0_5PA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_More0_5PA.UseVisualStyleBackColor = False
        '
        'Button_More1PA
        '
        Me.Button_More1PA.AutoSize = True
        Me.Button_More1PA.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_More1PA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_More1PA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_More1PA.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_More1PA.ForeColor = System.Drawing.Color.White
        Me.Button_More1PA.Location = New System.Drawing.Point(228, 18)
        Me.Button_More1PA.Name = "Button_More1PA"
        Me.Button_More1PA.Size = New System.Drawing.Size(153, 37)
        Me.Button_More1PA.TabIndex = 5
        Me.Button_More1PA.Text = "+ 1 &seconde"
        Me.Button_More1PA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_More1PA.UseVisualStyleBackColor = False
        '
        'Timer_Counter
        '
        Me.Timer_Counter.Interval = 150
        '
        'Deleting
        '
        Me.Deleting.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Deleting.Controls.Add(Me.Button_NewLength)
        Me.Deleting.Controls.Add(Me.Button_DeleteAll)
        Me.Deleting.Controls.Add(Me.Button_DeleteLastAction)
        Me.Deleting.Location = New System.Drawing.Point(0, 0)
        Me.Deleting.Name = "Deleting"
        Me.Deleting.Size = New System.Drawing.Size(386, 415)
        Me.Deleting.TabIndex = 19
        Me.Deleting.Visible = False
        '
        'Button_NewLength
        '
        Me.Button_NewLength.AutoSize = True
        Me.Button_NewLength.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_NewLength.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_NewLength.Enabled = False
        Me.Button_NewLength.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_NewLength.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_NewLength.ForeColor = System.Drawing.Color.Black
        Me.Button_NewLength.Image = CType(resources.GetObject("Button_NewLength.Image"), System.Drawing.Image)
        Me.Button_NewLength.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_NewLength.Location = New System.Drawing.Point(26, 122)
        Me.Button_NewLength.Name = "Button_NewLength"
        Me.Button_NewLength.Size = New System.Drawing.Size(273, 41)
        Me.Button_NewLength.TabIndex = 7
        Me.Button_NewLength.Text = "&Redéfinir début et/ou fin"
        Me.Button_NewLength.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_NewLength.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_NewLength.UseVisualStyleBackColor = False
        '
        'Button_DeleteAll
        '
        Me.Button_DeleteAll.AutoSize = True
        Me.Button_DeleteAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button_DeleteAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_DeleteAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_DeleteAll.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_DeleteAll.ForeColor = System.Drawing.Color.Black
        Me.Button_DeleteAll.Image = CType(resources.GetObject("Button_DeleteAll.Image"), System.Drawing.Image)
        Me.Button_DeleteAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DeleteAll.Location = New System.Drawing.Point(26, 70)
        Me.Button_DeleteAll.Name = "Button_DeleteAll"
        Me.Button_DeleteAll.Size = New System.Drawing.Size(273, 41)
        Me.Button_DeleteAll.TabIndex = 6
        Me.Button_DeleteAll.Text = "E&ffacer toutes les actions"
        Me.Button_DeleteAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_DeleteAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DeleteAll.UseVisualStyleBackColor = False
        '
        'Button_DeleteLastAction
        '
        Me.Button_DeleteLastAction.AutoSize = True
        Me.Button_DeleteLastAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_DeleteLastAction.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_DeleteLastAction.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_DeleteLastAction.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_DeleteLastAction.ForeColor = System.Drawing.Color.Black
        Me.Button_DeleteLastAction.Image = CType(resources.GetObject("Button_DeleteLastAction.Image"), System.Drawing.Image)
        Me.Button_DeleteLastAction.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DeleteLastAction.Location = New System.Drawing.Point(26, 20)
        Me.Button_DeleteLastAction.Name = "Button_DeleteLastAction"
        Me.Button_DeleteLastAction.Size = New System.Drawing.Size(273, 41)
        Me.Button_DeleteLastAction.TabIndex = 5
        Me.Button_DeleteLastAction.Text = "&Effacer la dernière action"
        Me.Button_DeleteLastAction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_DeleteLastAction.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DeleteLastAction.UseVisualStyleBackColor = False
        '
        'Details
        '
        Me.Details.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Details.Controls.Add(Me.Label_AttemptsNo)
        Me.Details.Controls.Add(Me.Label_PreviewsNo)
        Me.Details.Controls.Add(Me.Button_Cancel)
        Me.Details.Controls.Add(Me.CheckBox_TasksNotShown)
        Me.Details.Controls.Add(Me.Tcounter)
        Me.Details.Controls.Add(Me.Dcounter)
        Me.Details.Controls.Add(Me.Button_OK)
        Me.Details.Controls.Add(Me.CheckBox_Language)
        Me.Details.Controls.Add(Me.CheckBox_DefaultLanguage)
        Me.Details.Controls.Add(Me.CheckBox_TasksShown)
        Me.Details.Controls.Add(Me.CheckBox_PlayerButtons)
        Me.Details.Controls.Add(Me.CheckBox_NoPlayerButtons)
        Me.Details.Controls.Add(Me.Button_CounterUp3)
        Me.Details.Controls.Add(Me.Button_CounterDown2)
        Me.Details.Controls.Add(Me.Button_CounterUp2)
        Me.Details.Controls.Add(Me.Button_CounterDown3)
        Me.Details.Controls.Add(Me.Label_Explanations)
        Me.Details.Controls.Add(Me.Button_FrameLeft)
        Me.Details.Controls.Add(Me.Button_FrameRight)
        Me.Details.Location = New System.Drawing.Point(0, 0)
        Me.Details.Name = "Details"
        Me.Details.Size = New System.Drawing.Size(417, 646)
        Me.Details.TabIndex = 20
        Me.Details.Visible = False
        '
        'Label_AttemptsNo
        '
        Me.Label_AttemptsNo.AutoSize = True
        Me.Label_AttemptsNo.BackColor = System.Drawing.Color.White
        Me.Label_AttemptsNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_AttemptsNo.Location = New System.Drawing.Point(222, 137)
        Me.Label_AttemptsNo.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label_AttemptsNo.Name = "Label_AttemptsNo"
        Me.Label_AttemptsNo.Size = New System.Drawing.Size(77, 15)
        Me.Label_AttemptsNo.TabIndex = 78
        Me.Label_AttemptsNo.Text = "Tentatives"
        Me.Label_AttemptsNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_PreviewsNo
        '
        Me.Label_PreviewsNo.AutoSize = True
        Me.Label_PreviewsNo.BackColor = System.Drawing.Color.White
        Me.Label_PreviewsNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_PreviewsNo.Location = New System.Drawing.Point(38, 137)
        Me.Label_PreviewsNo.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label_PreviewsNo.Name = "Label_PreviewsNo"
        Me.Label_PreviewsNo.Size = New System.Drawing.Size(77, 15)
        Me.Label_PreviewsNo.TabIndex = 77
        Me.Label_PreviewsNo.Text = "Découvertes"
        Me.Label_PreviewsNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Cancel
        '
        Me.Button_Cancel.AutoSize = True
        Me.Button_Cancel.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Button_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Cancel.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Cancel.Location = New System.Drawing.Point(239, 564)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(98, 48)
        Me.Button_Cancel.TabIndex = 75
        Me.Button_Cancel.Text = "&Annuler"
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'CheckBox_TasksNotShown
        '
        Me.CheckBox_TasksNotShown.AutoCheck = False
        Me.CheckBox_TasksNotShown.BackColor = System.Drawing.Color.White
        Me.CheckBox_TasksNotShown.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CheckBox_TasksNotShown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox_TasksNotShown.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_TasksNotShown.Location = New System.Drawing.Point(27, 374)
        Me.CheckBox_TasksNotShown.Name = "CheckBox_TasksNotShown"
        Me.CheckBox_TasksNotShown.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.CheckBox_TasksNotShown.Size = New System.Drawing.Size(362, 55)
        Me.CheckBox_TasksNotShown.TabIndex = 74
        Me.CheckBox_TasksNotShown.Text = "Pendant la phase découverte l'élève ne prend pas connaissance des tâches à faire." & _
            ""
        Me.CheckBox_TasksNotShown.UseVisualStyleBackColor = False
        '
        'Tcounter
        '
        Me.Tcounter.BackColor = System.Drawing.Color.White
        Me.Tcounter.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tcounter.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Tcounter.Location = New System.Drawing.Point(312, 132)
        Me.Tcounter.Name = "Tcounter"
        Me.Tcounter.Size = New System.Drawing.Size(24, 29)
        Me.Tcounter.TabIndex = 73
        Me.Tcounter.Text = "1"
        Me.Tcounter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dcounter
        '
        Me.Dcounter.BackColor = System.Drawing.Color.White
        Me.Dcounter.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dcounter.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Dcounter.Location = New System.Drawing.Point(126, 132)
        Me.Dcounter.Name = "Dcounter"
        Me.Dcounter.Size = New System.Drawing.Size(24, 29)
        Me.Dcounter.TabIndex = 72
        Me.Dcounter.Text = "2"
        Me.Dcounter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Button_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_OK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_OK.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_OK.Location = New System.Drawing.Point(79, 564)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(92, 48)
        Me.Button_OK.TabIndex = 71
        Me.Button_OK.Text = "&OK"
        Me.Button_OK.UseVisualStyleBackColor = False
        '
        'CheckBox_Language
        '
        Me.CheckBox_Language.AutoCheck = False
        Me.CheckBox_Language.BackColor = System.Drawing.Color.White
        Me.CheckBox_Language.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CheckBox_Language.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox_Language.Enabled = False
        Me.CheckBox_Language.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Language.Location = New System.Drawing.Point(27, 496)
        Me.CheckBox_Language.Name = "CheckBox_Language"
        Me.CheckBox_Language.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.CheckBox_Language.Size = New System.Drawing.Size(362, 55)
        Me.CheckBox_Language.TabIndex = 70
        Me.CheckBox_Language.Text = "Langue de l'interface élève : ENGLISH"
        Me.CheckBox_Language.UseVisualStyleBackColor = False
        '
        'CheckBox_DefaultLanguage
        '
        Me.CheckBox_DefaultLanguage.AutoCheck = False
        Me.CheckBox_DefaultLanguage.BackColor = System.Drawing.Color.LemonChiffon
        Me.CheckBox_DefaultLanguage.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CheckBox_DefaultLanguage.Checked = True
        Me.CheckBox_DefaultLanguage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_DefaultLanguage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox_DefaultLanguage.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_DefaultLanguage.Location = New System.Drawing.Point(27, 435)
        Me.CheckBox_DefaultLanguage.Name = "CheckBox_DefaultLanguage"
        Me.CheckBox_DefaultLanguage.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.CheckBox_DefaultLanguage.Size = New System.Drawing.Size(362, 55)
        Me.CheckBox_DefaultLanguage.TabIndex = 69
        Me.CheckBox_DefaultLanguage.Text = "Langue de l'interface élève : FRANÇAIS"
        Me.CheckBox_DefaultLanguage.UseVisualStyleBackColor = False
        '
        'CheckBox_TasksShown
        '
        Me.CheckBox_TasksShown.AutoCheck = False
        Me.CheckBox_TasksShown.BackColor = System.Drawing.Color.LemonChiffon
        Me.CheckBox_TasksShown.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CheckBox_TasksShown.Checked = True
        Me.CheckBox_TasksShown.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_TasksShown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox_TasksShown.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_TasksShown.Location = New System.Drawing.Point(27, 313)
        Me.CheckBox_TasksShown.Name = "CheckBox_TasksShown"
        Me.CheckBox_TasksShown.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.CheckBox_TasksShown.Size = New System.Drawing.Size(362, 55)
        Me.CheckBox_TasksShown.TabIndex = 68
        Me.CheckBox_TasksShown.Text = "Pendant la phase découverte l'élève prend connaissance des tâches à faire."
        Me.CheckBox_TasksShown.UseVisualStyleBackColor = False
        '
        'CheckBox_PlayerButtons
        '
        Me.CheckBox_PlayerButtons.AutoCheck = False
        Me.CheckBox_PlayerButtons.BackColor = System.Drawing.Color.White
        Me.CheckBox_PlayerButtons.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CheckBox_PlayerButtons.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox_PlayerButtons.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_PlayerButtons.Location = New System.Drawing.Point(27, 252)
        Me.CheckBox_PlayerButtons.Name = "CheckBox_PlayerButtons"
        Me.CheckBox_PlayerButtons.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.CheckBox_PlayerButtons.Size = New System.Drawing.Size(362, 55)
        Me.CheckBox_PlayerButtons.TabIndex = 67
        Me.CheckBox_PlayerButtons.Text = "Pendant la phase découverte l'élève dispose des contrôles complets : lecture, pau" & _
            "se et arrêt."
        Me.CheckBox_PlayerButtons.UseVisualStyleBackColor = False
        '
        'CheckBox_NoPlayerButtons
        '
        Me.CheckBox_NoPlayerButtons.AutoCheck = False
        Me.CheckBox_NoPlayerButtons.BackColor = System.Drawing.Color.LemonChiffon
        Me.CheckBox_NoPlayerButtons.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CheckBox_NoPlayerButtons.Checked = True
        Me.CheckBox_NoPlayerButtons.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_NoPlayerButtons.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox_NoPlayerButtons.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_NoPlayerButtons.Location = New System.Drawing.Point(27, 191)
        Me.CheckBox_NoPlayerButtons.Name = "CheckBox_NoPlayerButtons"
        Me.CheckBox_NoPlayerButtons.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.CheckBox_NoPlayerButtons.Size = New System.Drawing.Size(362, 55)
        Me.CheckBox_NoPlayerButtons.TabIndex = 66
        Me.CheckBox_NoPlayerButtons.Text = "Pendant la phase découverte le fichier média est lu du début jusqu'à la fin sans " & _
            "interruption."
        Me.CheckBox_NoPlayerButtons.UseVisualStyleBackColor = False
        '
        'Button_CounterUp3
        '
        Me.Button_CounterUp3.BackgroundImage = My.Resources.Resources.counterUp
        Me.Button_CounterUp3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_CounterUp3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CounterUp3.FlatAppearance.BorderSize = 0
        Me.Button_CounterUp3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CounterUp3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CounterUp3.Location = New System.Drawing.Point(167, 114)
        Me.Button_CounterUp3.Name = "Button_CounterUp3"
        Me.Button_CounterUp3.Size = New System.Drawing.Size(38, 32)
        Me.Button_CounterUp3.TabIndex = 61
        Me.Button_CounterUp3.UseVisualStyleBackColor = True
        '
        'Button_CounterDown2
        '
        Me.Button_CounterDown2.BackgroundImage = My.Resources.Resources.counterdown
        Me.Button_CounterDown2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_CounterDown2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CounterDown2.FlatAppearance.BorderSize = 0
        Me.Button_CounterDown2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CounterDown2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CounterDown2.Location = New System.Drawing.Point(353, 148)
        Me.Button_CounterDown2.Name = "Button_CounterDown2"
        Me.Button_CounterDown2.Size = New System.Drawing.Size(38, 32)
        Me.Button_CounterDown2.TabIndex = 64
        Me.Button_CounterDown2.UseVisualStyleBackColor = True
        '
        'Button_CounterUp2
        '
        Me.Button_CounterUp2.BackgroundImage = My.Resources.Resources.counterUp
        Me.Button_CounterUp2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_CounterUp2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CounterUp2.FlatAppearance.BorderSize = 0
        Me.Button_CounterUp2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CounterUp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CounterUp2.Location = New System.Drawing.Point(353, 112)
        Me.Button_CounterUp2.Name = "Button_CounterUp2"
        Me.Button_CounterUp2.Size = New System.Drawing.Size(38, 32)
        Me.Button_CounterUp2.TabIndex = 63
        Me.Button_CounterUp2.UseVisualStyleBackColor = True
        '
        'Button_CounterDown3
        '
        Me.Button_CounterDown3.BackgroundImage = My.Resources.Resources.counterdown
        Me.Button_CounterDown3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_CounterDown3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CounterDown3.FlatAppearance.BorderSize = 0
        Me.Button_CounterDown3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CounterDown3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CounterDown3.Location = New System.Drawing.Point(167, 148)
        Me.Button_CounterDown3.Name = "Button_CounterDown3"
        Me.Button_CounterDown3.Size = New System.Drawing.Size(38, 32)
        Me.Button_CounterDown3.TabIndex = 62
        Me.Button_CounterDown3.UseVisualStyleBackColor = True
        '
        'Label_Explanations
        '
        Me.Label_Explanations.BackColor = System.Drawing.Color.White
        Me.Label_Explanations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Explanations.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Explanations.Location = New System.Drawing.Point(41, 12)
        Me.Label_Explanations.Name = "Label_Explanations"
        Me.Label_Explanations.Size = New System.Drawing.Size(335, 91)
        Me.Label_Explanations.TabIndex = 0
        Me.Label_Explanations.Tag = ""
        Me.Label_Explanations.Text = "Vous pouvez autoriser l'élève à renouveler la phase découverte, si vous le souhait" & _
            "ez, et vous pouvez l'autoriser à faire l'exercice plusieurs fois également."
        '
        'Button_FrameLeft
        '
        Me.Button_FrameLeft.BackgroundImage = My.Resources.Resources.Grey_Button
        Me.Button_FrameLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_FrameLeft.Enabled = False
        Me.Button_FrameLeft.FlatAppearance.BorderSize = 0
        Me.Button_FrameLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_FrameLeft.Location = New System.Drawing.Point(25, 122)
        Me.Button_FrameLeft.Name = "Button_FrameLeft"
        Me.Button_FrameLeft.Size = New System.Drawing.Size(135, 48)
        Me.Button_FrameLeft.TabIndex = 79
        Me.Button_FrameLeft.UseVisualStyleBackColor = True
        '
        'Button_FrameRight
        '
        Me.Button_FrameRight.BackgroundImage = My.Resources.Resources.Grey_Button
        Me.Button_FrameRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_FrameRight.Enabled = False
        Me.Button_FrameRight.FlatAppearance.BorderSize = 0
        Me.Button_FrameRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_FrameRight.Location = New System.Drawing.Point(211, 121)
        Me.Button_FrameRight.Name = "Button_FrameRight"
        Me.Button_FrameRight.Size = New System.Drawing.Size(135, 48)
        Me.Button_FrameRight.TabIndex = 80
        Me.Button_FrameRight.UseVisualStyleBackColor = True
        '
        'Timer_Counters
        '
        Me.Timer_Counters.Interval = 150
        '
        'Button_AttemptsLimit
        '
        Me.Button_AttemptsLimit.AutoSize = True
        Me.Button_AttemptsLimit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_AttemptsLimit.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_AttemptsLimit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_AttemptsLimit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_AttemptsLimit.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_AttemptsLimit.ForeColor = System.Drawing.Color.White
        Me.Button_AttemptsLimit.Location = New System.Drawing.Point(56, 381)
        Me.Button_AttemptsLimit.Name = "Button_AttemptsLimit"
        Me.Button_AttemptsLimit.Size = New System.Drawing.Size(122, 33)
        Me.Button_AttemptsLimit.TabIndex = 65
        Me.Button_AttemptsLimit.Text = "&Sans Limite"
        Me.Button_AttemptsLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_AttemptsLimit.UseVisualStyleBackColor = False
        '
        'MoveObjects
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(417, 645)
        Me.Controls.Add(Me.Fixed_Size_Objects)
        Me.Controls.Add(Me.Details)
        Me.Controls.Add(Me.Button_CloseWindow)
        Me.Controls.Add(Me.Deleting)
        Me.Controls.Add(Me.MoveRecording)
        Me.Controls.Add(Me.Zones)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(590, 50)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MoveObjects"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Détails du déroulement de l'exercice"
        Me.MoveRecording.ResumeLayout(False)
        Me.MoveRecording.PerformLayout()
        Me.Zones.ResumeLayout(False)
        Me.Zones.PerformLayout()
        Me.Fixed_Size_Objects.ResumeLayout(False)
        Me.Fixed_Size_Objects.PerformLayout()
        Me.Deleting.ResumeLayout(False)
        Me.Deleting.PerformLayout()
        Me.Details.ResumeLayout(False)
        Me.Details.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MoveRecording As System.Windows.Forms.Panel
    Friend WithEvents Button_Later1MR As System.Windows.Forms.Button
    Friend WithEvents Button_Later10MR As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier1MR As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier10MR As System.Windows.Forms.Button
    Friend WithEvents Timer_MoveObjects As System.Windows.Forms.Timer
    Friend WithEvents Button_CloseWindow As System.Windows.Forms.Button
    Friend WithEvents Time_DisplayMR As System.Windows.Forms.Label
    Friend WithEvents Label_TitleMR As System.Windows.Forms.Label
    Friend WithEvents Zones As System.Windows.Forms.Panel
    Friend WithEvents Time_DisplayZF As System.Windows.Forms.Label
    Friend WithEvents Label_TitleZF As System.Windows.Forms.Label
    Friend WithEvents Button_Later1ZF As System.Windows.Forms.Button
    Friend WithEvents Button_Later10ZF As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier1ZF As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier10ZF As System.Windows.Forms.Button
    Friend WithEvents Label_TitleZB As System.Windows.Forms.Label
    Friend WithEvents Time_DisplayZB As System.Windows.Forms.Label
    Friend WithEvents Button_Later1ZB As System.Windows.Forms.Button
    Friend WithEvents Button_Later10ZB As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier1ZB As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier10ZB As System.Windows.Forms.Button
    Friend WithEvents Fixed_Size_Objects As System.Windows.Forms.Panel
    Friend WithEvents Label_TitleFO As System.Windows.Forms.Label
    Friend WithEvents Time_DisplayFO As System.Windows.Forms.Label
    Friend WithEvents Button_Later1FO As System.Windows.Forms.Button
    Friend WithEvents Button_Later10FO As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier1FO As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier10FO As System.Windows.Forms.Button
    Friend WithEvents Duration_Display As System.Windows.Forms.Label
    Friend WithEvents Label_Title_Duration As System.Windows.Forms.Label
    Friend WithEvents Button_Less0_5PA As System.Windows.Forms.Button
End Class
