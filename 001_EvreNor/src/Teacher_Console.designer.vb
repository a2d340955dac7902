<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Teacher_Console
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Teacher_Console))
        Me.Instructions = New System.Windows.Forms.Label
        Me.Instructions_Shadow = New System.Windows.Forms.Button
        Me.FrontDoor = New System.Windows.Forms.Button
        Me.LinkLabel_Video = New System.Windows.Forms.LinkLabel
        Me.DisplayName = New System.Windows.Forms.Label
        Me.DisplayName_Shadow = New System.Windows.Forms.Button
        Me.TextBox_UserName2 = New System.Windows.Forms.TextBox
        Me.Button_Back = New System.Windows.Forms.Button
        Me.Button_NewProject = New System.Windows.Forms.Button
        Me.Button_Results = New System.Windows.Forms.Button
        Me.Button_Help = New System.Windows.Forms.Button
        Me.Button_Quit2 = New System.Windows.Forms.Button
        Me.Label_Classes = New System.Windows.Forms.Label
        Me.Label_ClassList = New System.Windows.Forms.Label
        Me.Label_USB = New System.Windows.Forms.Label
        Me.Label_Perso = New System.Windows.Forms.Label
        Me.ListBox_Classes = New System.Windows.Forms.ListBox
        Me.ListBox_ClassList = New System.Windows.Forms.ListBox
        Me.ListBox_USB = New System.Windows.Forms.ListBox
        Me.ListBox_Perso = New System.Windows.Forms.ListBox
        Me.Bin = New System.Windows.Forms.Button
        Me.Label_Student = New System.Windows.Forms.Label
        Me.Button_StudentBackground = New System.Windows.Forms.Button
        Me.Label_ExerciseName = New System.Windows.Forms.Label
        Me.Button_ExerciseNameBackground = New System.Windows.Forms.Button
        Me.Label_MarkTitle = New System.Windows.Forms.Label
        Me.Label_Mark = New System.Windows.Forms.Label
        Me.Label_WrittenWork = New System.Windows.Forms.Label
        Me.Label_WrittenWorkMark = New System.Windows.Forms.Label
        Me.Label_Recordings = New System.Windows.Forms.Label
        Me.Label_RecordingMark = New System.Windows.Forms.Label
        Me.ListView_WrittenWork = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ListView_Recordings = New System.Windows.Forms.ListView
        Me.Exercises = New System.Windows.Forms.ColumnHeader
        Me.Marks = New System.Windows.Forms.ColumnHeader
        Me.Button_Back3 = New System.Windows.Forms.Button
        Me.Button_OpenExercises = New System.Windows.Forms.Button
        Me.Button_Help3 = New System.Windows.Forms.Button
        Me.Button_Quit3 = New System.Windows.Forms.Button
        Me.Label_Name = New System.Windows.Forms.Label
        Me.Button_NameBackground = New System.Windows.Forms.Button
        Me.Label_Task = New System.Windows.Forms.Label
        Me.Button_TaskBackground = New System.Windows.Forms.Button
        Me.ExName = New System.Windows.Forms.Label
        Me.ExFrame = New System.Windows.Forms.Button
        Me.SoundPlayer = New AxWMPLib.AxWindowsMediaPlayer
        Me.Button_Listen = New System.Windows.Forms.Button
        Me.Button_DisplayText = New System.Windows.Forms.Button
        Me.Button_Volume = New System.Windows.Forms.Button
        Me.Button_Mark = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label_Mark1 = New System.Windows.Forms.Label
        Me.Label_Total1 = New System.Windows.Forms.Label
        Me.Button_CounterUp1 = New System.Windows.Forms.Button
        Me.Button_CounterDown1 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label_Mark2 = New System.Windows.Forms.Label
        Me.Label_Total2 = New System.Windows.Forms.Label
        Me.Button_CounterUp2 = New System.Windows.Forms.Button
        Me.Button_CounterDown2 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label_Mark3 = New System.Windows.Forms.Label
        Me.Label_Total3 = New System.Windows.Forms.Label
        Me.Button_CounterUp3 = New System.Windows.Forms.Button
        Me.Button_CounterDown3 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label_Mark4 = New System.Windows.Forms.Label
        Me.Label_Total4 = New System.Windows.Forms.Label
        Me.Button_CounterUp4 = New System.Windows.Forms.Button
        Me.Button_CounterDown4 = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label_Mark5 = New System.Windows.Forms.Label
        Me.Label_Total5 = New System.Windows.Forms.Label
        Me.Button_CounterUp5 = New System.Windows.Forms.Button
        Me.Button_CounterDown5 = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label_Mark6 = New System.Windows.Forms.Label
        Me.Label_Total6 = New System.Windows.Forms.Label
        Me.Button_CounterUp6 = New System.Windows.Forms.Button
        Me.Button_CounterDown6 = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label_Mark7 = New System.Windows.Forms.Label
        Me.Label_Total7 = New System.Windows.Forms.Label
        Me.Button_CounterUp7 = New System.Windows.Forms.Button
        Me.Button_CounterDown7 = New System.Windows.Forms.Button
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label_Mark8 = New System.Windows.Forms.Label
        Me.Label_Total8 = New System.Windows.Forms.Label
        Me.Button_CounterUp8 = New System.Windows.Forms.Button
        Me.Button_CounterDown8 = New System.Windows.Forms.Button
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label_Mark9 = New System.Windows.Forms.Label
        Me.Label_Total9 = New System.Windows.Forms.Label
        Me.Button_CounterUp9 = New System.Windows.Forms.Button
        Me.Button_CounterDown9 = New System.Windows.Forms.Button
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label_Mark10 = New System.Windows.Forms.Label
        Me.Label_Total10 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Base = New System.Windows.Forms.Button
        Me.Button_Back4 = New System.Windows.Forms.Button
        Me.Button_Update = New System.Windows.Forms.Button
        Me.Button_Quit4 = New System.Windows.Forms.Button
        Me.Panel_Overlay2 = New System.Windows.Forms.Panel
        Me.Panel_Overlay3 = New System.Windows.Forms.Panel
        Me.Panel_Overlay4 = New System.Windows.Forms.Panel
        Me.ListBox_Spare = New System.Windows.Forms.ListBox
        Me.ListBox_ConverterLetters = New System.Windows.Forms.ListBox
        Me.ListBox_ConverterGerman = New System.Windows.Forms.ListBox
        Me.ListBox_ConverterUS = New System.Windows.Forms.ListBox
        Me.InstructionsList1 = New System.Windows.Forms.ListBox
        Me.TextBox_Help = New System.Windows.Forms.TextBox
        Me.Panel_Backdrop = New System.Windows.Forms.Panel
        Me.Label_ShowMessage = New System.Windows.Forms.Label
        Me.Label_ShowMessage_Shadow = New System.Windows.Forms.Button
        Me.Cache1 = New System.Windows.Forms.Button
        Me.Cache2 = New System.Windows.Forms.Button
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.Process_Updater = New System.Diagnostics.Process
        Me.Timer_Play_Display = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Transition = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel_Overlay2.SuspendLayout()
        Me.Panel_Overlay3.SuspendLayout()
        Me.Panel_Overlay4.SuspendLayout()
        Me.Panel_Backdrop.SuspendLayout()
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Instructions
        '
        Me.Instructions.AutoSize = True
        Me.Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Instructions.Location = New System.Drawing.Point(0, 0)
        Me.Instructions.Name = "Instructions"
        Me.Instructions.MaximumSize = New System.Drawing.Size(300, 10000)
        Me.Instructions.Text = ""
        Me.Instructions.UseCompatibleTextRendering = True
        Me.Instructions.Visible = False
        '
        'Instructions_Shadow
        '
        Me.Instructions_Shadow.BackColor = System.Drawing.Color.Black
        Me.Instructions_Shadow.Enabled = False
        Me.Instructions_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Instructions_Shadow.Location = New System.Drawing.Point(0, 0)
        Me.Instructions_Shadow.Name = "Instructions_Shadow"
        Me.Instructions_Shadow.Size = New System.Drawing.Size(100, 30)
        Me.Instructions_Shadow.UseVisualStyleBackColor = False
        Me.Instructions_Shadow.Visible = False
        '
        'FrontDoor
        '
        Me.FrontDoor.BackColor = System.Drawing.Color.FromArgb(191, 191, 255)
        Me.FrontDoor.Enabled = False
        Me.FrontDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FrontDoor.Location = New System.Drawing.Point(0, 0)
        Me.FrontDoor.Name = "FrontDoor"
        Me.FrontDoor.Size = New System.Drawing.Size(75, 23)
        Me.FrontDoor.UseVisualStyleBackColor = False
        Me.FrontDoor.Visible = False
        '
        'LinkLabel_Video
        '
        Me.LinkLabel_Video.AutoSize = True
        Me.LinkLabel_Video.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel_Video.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LinkLabel_Video.Location = New System.Drawing.Point(900, 20)
        Me.LinkLabel_Video.Name = "LinkLabel_Video"
        Me.LinkLabel_Video.Text = "Internet " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VIDEO " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F1"
        Me.LinkLabel_Video.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkLabel_Video.Visible = False
        '
        'DisplayName
        '
        Me.DisplayName.AutoSize = True
        Me.DisplayName.BackColor = System.Drawing.Color.LemonChiffon
        Me.DisplayName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DisplayName.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.DisplayName.Location = New System.Drawing.Point(0, 0)
        Me.DisplayName.Name = "DisplayName"
        Me.DisplayName.MaximumSize = New System.Drawing.Size(300, 10000)
        Me.DisplayName.Text = ""
        Me.DisplayName.UseCompatibleTextRendering = True
        Me.DisplayName.Visible = False
        '
        'DisplayName_Shadow
        '
        Me.DisplayName_Shadow.BackColor = System.Drawing.Color.Black
        Me.DisplayName_Shadow.Enabled = False
        Me.DisplayName_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DisplayName_Shadow.Location = New System.Drawing.Point(0, 0)
        Me.DisplayName_Shadow.Name = "DisplayName_Shadow"
        Me.DisplayName_Shadow.Size = New System.Drawing.Size(100, 30)
        Me.DisplayName_Shadow.UseVisualStyleBackColor = False
        Me.DisplayName_Shadow.Visible = False
        '
        'TextBox_UserName2
        '
        Me.TextBox_UserName2.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_UserName2.Location = New System.Drawing.Point(400, 40)
        Me.TextBox_UserName2.Name = "TextBox_UserName2"
        Me.TextBox_UserName2.ReadOnly = True
        Me.TextBox_UserName2.Size = New System.Drawing.Size(220, 29)
        Me.TextBox_UserName2.TabStop = False
        Me.TextBox_UserName2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_Back
        '
        Me.Button_Back.BackColor = System.Drawing.Color.FromArgb(64, 128, 255)
        Me.Button_Back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back.ForeColor = System.Drawing.Color.White
        Me.Button_Back.Location = New System.Drawing.Point(20, 120)
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Size = New System.Drawing.Size(170, 42)
        Me.Button_Back.Text = "&Retour"
        '
        'Button_NewProject
        '
        Me.Button_NewProject.BackColor = System.Drawing.Color.FromArgb(64, 128, 255)
        Me.Button_NewProject.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_NewProject.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_NewProject.ForeColor = System.Drawing.Color.White
        Me.Button_NewProject.Location = New System.Drawing.Point(205, 120)
        Me.Button_NewProject.Name = "Button_NewProject"
        Me.Button_NewProject.Size = New System.Drawing.Size(180, 42)
        Me.Button_NewProject.Text = "&Nouvel exercice"
        '
        'Button_Results
        '
        Me.Button_Results.BackColor = System.Drawing.Color.FromArgb(64, 128, 255)
        Me.Button_Results.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Results.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Results.ForeColor = System.Drawing.Color.White
        Me.Button_Results.Location = New System.Drawing.Point(400, 120)
        Me.Button_Results.Name = "Button_Results"
        Me.Button_Results.Size = New System.Drawing.Size(220, 42)
        Me.Button_Results.Text = "&Résultats"
        '
        'Button_Help
        '
        Me.Button_Help.BackColor = System.Drawing.Color.FromArgb(64, 128, 255)
        Me.Button_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Help.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Help.ForeColor = System.Drawing.Color.White
        Me.Button_Help.Location = New System.Drawing.Point(635, 120)
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.Size = New System.Drawing.Size(150, 42)
        Me.Button_Help.Text = "&Aide"
        '
        'Button_Quit2
        '
        Me.Button_Quit2.BackColor = System.Drawing.Color.FromArgb(64, 128, 255)
        Me.Button_Quit2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Quit2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Quit2.ForeColor = System.Drawing.Color.White
        Me.Button_Quit2.Location = New System.Drawing.Point(800, 120)
        Me.Button_Quit2.Name = "Button_Quit2"
        Me.Button_Quit2.Size = New System.Drawing.Size(170, 42)
        Me.Button_Quit2.Text = "&Quitter"
        '
        'Label_Classes
        '
        Me.Label_Classes.AutoSize = True
        Me.Label_Classes.Location = New System.Drawing.Point(20, 200)
        Me.Label_Classes.Name = "Label_Classes"
        Me.Label_Classes.Text = "Classes"
        '
        'Label_ClassList
        '
        Me.Label_ClassList.AutoSize = True
        Me.Label_ClassList.Location = New System.Drawing.Point(205, 200)
        Me.Label_ClassList.Name = "Label_ClassList"
        Me.Label_ClassList.Text = "Élèves"
        '
        'Label_USB
        '
        Me.Label_USB.AutoSize = True
        Me.Label_USB.Location = New System.Drawing.Point(400, 200)
        Me.Label_USB.Name = "Label_USB"
        Me.Label_USB.Text = "Clé USB"
        '
        'Label_Perso
        '
        Me.Label_Perso.AutoSize = True
        Me.Label_Perso.Location = New System.Drawing.Point(635, 200)
        Me.Label_Perso.Name = "Label_Perso"
        Me.Label_Perso.Text = "Mes exercices"
        '
        'ListBox_Classes
        '
        Me.ListBox_Classes.BackColor = System.Drawing.Color.White
        Me.ListBox_Classes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox_Classes.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.ListBox_Classes.IntegralHeight = False
        Me.ListBox_Classes.Location = New System.Drawing.Point(20, 235)
        Me.ListBox_Classes.Name = "ListBox_Classes"
        Me.ListBox_Classes.Size = New System.Drawing.Size(170, 228)
        Me.ListBox_Classes.Sorted = True
        '
        'ListBox_ClassList
        '
        Me.ListBox_ClassList.BackColor = System.Drawing.Color.White
        Me.ListBox_ClassList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox_ClassList.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.ListBox_ClassList.IntegralHeight = False
        Me.ListBox_ClassList.Location = New System.Drawing.Point(205, 235)
        Me.ListBox_ClassList.Name = "ListBox_ClassList"
        Me.ListBox_ClassList.Size = New System.Drawing.Size(180, 356)
        Me.ListBox_ClassList.Sorted = True
        '
        'ListBox_USB
        '
        Me.ListBox_USB.AllowDrop = True
        Me.ListBox_USB.BackColor = System.Drawing.Color.White
        Me.ListBox_USB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox_USB.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.ListBox_USB.IntegralHeight = False
        Me.ListBox_USB.Location = New System.Drawing.Point(400, 235)
        Me.ListBox_USB.Name = "ListBox_USB"
        Me.ListBox_USB.Size = New System.Drawing.Size(220, 356)
        Me.ListBox_USB.Sorted = True
        '
        'ListBox_Perso
        '
        Me.ListBox_Perso.AllowDrop = True
        Me.ListBox_Perso.BackColor = System.Drawing.Color.White
        Me.ListBox_Perso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox_Perso.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.ListBox_Perso.IntegralHeight = False
        Me.ListBox_Perso.Location = New System.Drawing.Point(635, 235)
        Me.ListBox_Perso.Name = "ListBox_Perso"
        Me.ListBox_Perso.Size = New System.Drawing.Size(220, 356)
        Me.ListBox_Perso.Sorted = True
        '
        'Bin
        '
        Me.Bin.AllowDrop = True
        Me.Bin.BackColor = System.Drawing.Color.FromArgb(255, 128, 128)
        Me.Bin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Bin.ForeColor = System.Drawing.Color.White
        Me.Bin.Location = New System.Drawing.Point(20, 480)
        Me.Bin.Name = "Bin"
        Me.Bin.Size = New System.Drawing.Size(170, 110)
        Me.Bin.Text = "Corbeille"
        '
        'Label_Student
        '
        Me.Label_Student.AutoSize = True
        Me.Label_Student.BackColor = System.Drawing.Color.White
        Me.Label_Student.Location = New System.Drawing.Point(370, 28)
        Me.Label_Student.Name = "Label_Student"
        '
        'Button_StudentBackground
        '
        Me.Button_StudentBackground.BackColor = System.Drawing.Color.White
        Me.Button_StudentBackground.Enabled = False
        Me.Button_StudentBackground.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_StudentBackground.Location = New System.Drawing.Point(357, 20)
        Me.Button_StudentBackground.Name = "Button_StudentBackground"
        Me.Button_StudentBackground.Size = New System.Drawing.Size(226, 40)
        '
        'Label_ExerciseName
        '
        Me.Label_ExerciseName.AutoSize = True
        Me.Label_ExerciseName.BackColor = System.Drawing.Color.White
        Me.Label_ExerciseName.Location = New System.Drawing.Point(370, 78)
        Me.Label_ExerciseName.Name = "Label_ExerciseName"
        '
        'Button_ExerciseNameBackground
        '
        Me.Button_ExerciseNameBackground.BackColor = System.Drawing.Color.White
        Me.Button_ExerciseNameBackground.Enabled = False
        Me.Button_ExerciseNameBackground.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ExerciseNameBackground.Location = New System.Drawing.Point(357, 70)
        Me.Button_ExerciseNameBackground.Name = "Button_ExerciseNameBackground"
        Me.Button_ExerciseNameBackground.Size = New System.Drawing.Size(226, 40)
        '
        'Label_MarkTitle
        '
        Me.Label_MarkTitle.AutoSize = True
        Me.Label_MarkTitle.Location = New System.Drawing.Point(380, 130)
        Me.Label_MarkTitle.Name = "Label_MarkTitle"
        Me.Label_MarkTitle.Text = "Note :"
        '
        'Label_Mark
        '
        Me.Label_Mark.AutoSize = True
        Me.Label_Mark.Location = New System.Drawing.Point(480, 130)
        Me.Label_Mark.Name = "Label_Mark"
        '
        'Label_WrittenWork
        '
        Me.Label_WrittenWork.AutoSize = True
        Me.Label_WrittenWork.Location = New System.Drawing.Point(60, 180)
        Me.Label_WrittenWork.Name = "Label_WrittenWork"
        Me.Label_WrittenWork.Text = "Travail écrit"
        '
        'Label_WrittenWorkMark
        '
        Me.Label_WrittenWorkMark.AutoSize = True
        Me.Label_WrittenWorkMark.Location = New System.Drawing.Point(380, 180)
        Me.Label_WrittenWorkMark.Name = "Label_WrittenWorkMark"
        '
        'Label_Recordings
        '
        Me.Label_Recordings.AutoSize = True
        Me.Label_Recordings.Location = New System.Drawing.Point(530, 180)
        Me.Label_Recordings.Name = "Label_Recordings"
        Me.Label_Recordings.Text = "Enregistrements"
        '
        'Label_RecordingMark
        '
        Me.Label_RecordingMark.AutoSize = True
        Me.Label_RecordingMark.Location = New System.Drawing.Point(850, 180)
        Me.Label_RecordingMark.Name = "Label_RecordingMark"
        '
        'ListView_WrittenWork
        '
        Me.ListView_WrittenWork.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView_WrittenWork.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView_WrittenWork.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.ListView_WrittenWork.FullRowSelect = True
        Me.ListView_WrittenWork.HideSelection = False
        Me.ListView_WrittenWork.Location = New System.Drawing.Point(60, 215)
        Me.ListView_WrittenWork.Name = "ListView_WrittenWork"
        Me.ListView_WrittenWork.MultiSelect = False
        Me.ListView_WrittenWork.Size = New System.Drawing.Size(420, 380)
        Me.ListView_WrittenWork.UseCompatibleStateImageBehavior = False
        Me.ListView_WrittenWork.View = System.Windows.Forms.View.Details
        '
        'ListView_Recordings
        '
        Me.ListView_Recordings.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Exercises, Me.Marks})
        Me.ListView_Recordings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView_Recordings.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.ListView_Recordings.FullRowSelect = True
        Me.ListView_Recordings.HideSelection = False
        Me.ListView_Recordings.Location = New System.Drawing.Point(530, 215)
        Me.ListView_Recordings.Name = "ListView_Recordings"
        Me.ListView_Recordings.MultiSelect = False
        Me.ListView_Recordings.Size = New System.Drawing.Size(420, 380)
        Me.ListView_Recordings.UseCompatibleStateImageBehavior = False
        Me.ListView_Recordings.View = System.Windows.Forms.View.Details
        '
        'Button_Back3
        '
        Me.Button_Back3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back3.Location = New System.Drawing.Point(60, 630)
        Me.Button_Back3.Name = "Button_Back3"
        Me.Button_Back3.Size = New System.Drawing.Size(170, 42)
        Me.Button_Back3.Text = "&Retour"
        '
        'Button_OpenExercises
        '
        Me.Button_OpenExercises.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_OpenExercises.Location = New System.Drawing.Point(245, 630)
        Me.Button_OpenExercises.Name = "Button_OpenExercises"
        Me.Button_OpenExercises.Size = New System.Drawing.Size(220, 42)
        Me.Button_OpenExercises.Text = "&Exercices"
        '
        'Button_Help3
        '
        Me.Button_Help3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Help3.Location = New System.Drawing.Point(480, 630)
        Me.Button_Help3.Name = "Button_Help3"
        Me.Button_Help3.Size = New System.Drawing.Size(150, 42)
        Me.Button_Help3.Text = "&Aide"
        '
        'Button_Quit3
        '
        Me.Button_Quit3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Quit3.Location = New System.Drawing.Point(800, 630)
        Me.Button_Quit3.Name = "Button_Quit3"
        Me.Button_Quit3.Size = New System.Drawing.Size(170, 42)
        Me.Button_Quit3.Text = "&Quitter"
        '
        'Label_Name
        '
        Me.Label_Name.AutoSize = True
        Me.Label_Name.BackColor = System.Drawing.Color.White
        Me.Label_Name.Location = New System.Drawing.Point(365, 28)
        Me.Label_Name.Name = "Label_Name"
        '
        'Button_NameBackground
        '
        Me.Button_NameBackground.BackColor = System.Drawing.Color.White
        Me.Button_NameBackground.Enabled = False
        Me.Button_NameBackground.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_NameBackground.Location = New System.Drawing.Point(352, 20)
        Me.Button_NameBackground.Name = "Button_NameBackground"
        Me.Button_NameBackground.Size = New System.Drawing.Size(226, 40)
        '
        'Label_Task
        '
        Me.Label_Task.AutoSize = True
        Me.Label_Task.BackColor = System.Drawing.Color.White
        Me.Label_Task.Location = New System.Drawing.Point(365, 78)
        Me.Label_Task.Name = "Label_Task"
        '
        'Button_TaskBackground
        '
        Me.Button_TaskBackground.BackColor = System.Drawing.Color.White
        Me.Button_TaskBackground.Enabled = False
        Me.Button_TaskBackground.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_TaskBackground.Location = New System.Drawing.Point(352, 70)
        Me.Button_TaskBackground.Name = "Button_TaskBackground"
        Me.Button_TaskBackground.Size = New System.Drawing.Size(226, 40)
        '
        'ExName
        '
        Me.ExName.AutoSize = True
        Me.ExName.BackColor = System.Drawing.Color.White
        Me.ExName.Location = New System.Drawing.Point(414, 126)
        Me.ExName.Name = "ExName"
        '
        'ExFrame
        '
        Me.ExFrame.BackColor = System.Drawing.Color.White
        Me.ExFrame.Enabled = False
        Me.ExFrame.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExFrame.Location = New System.Drawing.Point(401, 120)
        Me.ExFrame.Name = "ExFrame"
        Me.ExFrame.Size = New System.Drawing.Size(226, 36)
        '
        'SoundPlayer
        '
        Me.SoundPlayer.Location = New System.Drawing.Point(742, 35)
        Me.SoundPlayer.Name = "SoundPlayer"
        Me.SoundPlayer.Size = New System.Drawing.Size(229, 45)
        '
        'Button_Listen
        '
        Me.Button_Listen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Listen.Location = New System.Drawing.Point(800, 90)
        Me.Button_Listen.Name = "Button_Listen"
        Me.Button_Listen.Size = New System.Drawing.Size(170, 42)
        Me.Button_Listen.Text = "&Écouter"
        '
        'Button_DisplayText
        '
        Me.Button_DisplayText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_DisplayText.Location = New System.Drawing.Point(800, 90)
        Me.Button_DisplayText.Name = "Button_DisplayText"
        Me.Button_DisplayText.Size = New System.Drawing.Size(170, 42)
        Me.Button_DisplayText.Text = "&Texte"
        Me.Button_DisplayText.Visible = False
        '
        'Button_Volume
        '
        Me.Button_Volume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Volume.Location = New System.Drawing.Point(800, 140)
        Me.Button_Volume.Name = "Button_Volume"
        Me.Button_Volume.Size = New System.Drawing.Size(170, 42)
        Me.Button_Volume.Text = "&Volume"
        '
        'Button_Mark
        '
        Me.Button_Mark.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Mark.Location = New System.Drawing.Point(800, 190)
        Me.Button_Mark.Name = "Button_Mark"
        Me.Button_Mark.Size = New System.Drawing.Size(170, 42)
        Me.Button_Mark.Text = "&Noter"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(330, 26)
        '
        'Label_Mark1
        '
        Me.Label_Mark1.BackColor = System.Drawing.Color.FromArgb(128, 191, 255)
        Me.Label_Mark1.Location = New System.Drawing.Point(345, 5)
        Me.Label_Mark1.Name = "Label_Mark1"
        Me.Label_Mark1.Size = New System.Drawing.Size(70, 26)
        Me.Label_Mark1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Total1
        '
        Me.Label_Total1.Location = New System.Drawing.Point(420, 5)
        Me.Label_Total1.Name = "Label_Total1"
        Me.Label_Total1.Size = New System.Drawing.Size(60, 26)
        '
        'Button_CounterUp1
        '
        Me.Button_CounterUp1.Location = New System.Drawing.Point(490, 3)
        Me.Button_CounterUp1.Name = "Button_CounterUp1"
        Me.Button_CounterUp1.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterUp1.Text = "+"
        '
        'Button_CounterDown1
        '
        Me.Button_CounterDown1.Location = New System.Drawing.Point(525, 3)
        Me.Button_CounterDown1.Name = "Button_CounterDown1"
        Me.Button_CounterDown1.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterDown1.Text = "-"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label_Mark1)
        Me.Panel1.Controls.Add(Me.Label_Total1)
        Me.Panel1.Controls.Add(Me.Button_CounterUp1)
        Me.Panel1.Controls.Add(Me.Button_CounterDown1)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel1.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Panel1.Location = New System.Drawing.Point(165, 250)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 36)
        Me.Panel1.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(5, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(330, 26)
        '
        'Label_Mark2
        '
        Me.Label_Mark2.BackColor = System.Drawing.Color.FromArgb(128, 191, 255)
        Me.Label_Mark2.Location = New System.Drawing.Point(345, 5)
        Me.Label_Mark2.Name = "Label_Mark2"
        Me.Label_Mark2.Size = New System.Drawing.Size(70, 26)
        Me.Label_Mark2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Total2
        '
        Me.Label_Total2.Location = New System.Drawing.Point(420, 5)
        Me.Label_Total2.Name = "Label_Total2"
        Me.Label_Total2.Size = New System.Drawing.Size(60, 26)
        '
        'Button_CounterUp2
        '
        Me.Button_CounterUp2.Location = New System.Drawing.Point(490, 3)
        Me.Button_CounterUp2.Name = "Button_CounterUp2"
        Me.Button_CounterUp2.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterUp2.Text = "+"
        '
        'Button_CounterDown2
        '
        Me.Button_CounterDown2.Location = New System.Drawing.Point(525, 3)
        Me.Button_CounterDown2.Name = "Button_CounterDown2"
        Me.Button_CounterDown2.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterDown2.Text = "-"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label_Mark2)
        Me.Panel2.Controls.Add(Me.Label_Total2)
        Me.Panel2.Controls.Add(Me.Button_CounterUp2)
        Me.Panel2.Controls.Add(Me.Button_CounterDown2)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel2.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Panel2.Location = New System.Drawing.Point(165, 290)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(600, 36)
        Me.Panel2.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(5, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(330, 26)
        '
        'Label_Mark3
        '
        Me.Label_Mark3.BackColor = System.Drawing.Color.FromArgb(128, 191, 255)
        Me.Label_Mark3.Location = New System.Drawing.Point(345, 5)
        Me.Label_Mark3.Name = "Label_Mark3"
        Me.Label_Mark3.Size = New System.Drawing.Size(70, 26)
        Me.Label_Mark3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Total3
        '
        Me.Label_Total3.Location = New System.Drawing.Point(420, 5)
        Me.Label_Total3.Name = "Label_Total3"
        Me.Label_Total3.Size = New System.Drawing.Size(60, 26)
        '
        'Button_CounterUp3
        '
        Me.Button_CounterUp3.Location = New System.Drawing.Point(490, 3)
        Me.Button_CounterUp3.Name = "Button_CounterUp3"
        Me.Button_CounterUp3.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterUp3.Text = "+"
        '
        'Button_CounterDown3
        '
        Me.Button_CounterDown3.Location = New System.Drawing.Point(525, 3)
        Me.Button_CounterDown3.Name = "Button_CounterDown3"
        Me.Button_CounterDown3.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterDown3.Text = "-"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label_Mark3)
        Me.Panel3.Controls.Add(Me.Label_Total3)
        Me.Panel3.Controls.Add(Me.Button_CounterUp3)
        Me.Panel3.Controls.Add(Me.Button_CounterDown3)
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel3.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Panel3.Location = New System.Drawing.Point(165, 330)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(600, 36)
        Me.Panel3.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(5, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(330, 26)
        '
        'Label_Mark4
        '
        Me.Label_Mark4.BackColor = System.Drawing.Color.FromArgb(128, 191, 255)
        Me.Label_Mark4.Location = New System.Drawing.Point(345, 5)
        Me.Label_Mark4.Name = "Label_Mark4"
        Me.Label_Mark4.Size = New System.Drawing.Size(70, 26)
        Me.Label_Mark4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Total4
        '
        Me.Label_Total4.Location = New System.Drawing.Point(420, 5)
        Me.Label_Total4.Name = "Label_Total4"
        Me.Label_Total4.Size = New System.Drawing.Size(60, 26)
        '
        'Button_CounterUp4
        '
        Me.Button_CounterUp4.Location = New System.Drawing.Point(490, 3)
        Me.Button_CounterUp4.Name = "Button_CounterUp4"
        Me.Button_CounterUp4.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterUp4.Text = "+"
        '
        'Button_CounterDown4
        '
        Me.Button_CounterDown4.Location = New System.Drawing.Point(525, 3)
        Me.Button_CounterDown4.Name = "Button_CounterDown4"
        Me.Button_CounterDown4.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterDown4.Text = "-"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label_Mark4)
        Me.Panel4.Controls.Add(Me.Label_Total4)
        Me.Panel4.Controls.Add(Me.Button_CounterUp4)
        Me.Panel4.Controls.Add(Me.Button_CounterDown4)
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel4.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Panel4.Location = New System.Drawing.Point(165, 370)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(600, 36)
        Me.Panel4.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(330, 26)
        '
        'Label_Mark5
        '
        Me.Label_Mark5.BackColor = System.Drawing.Color.FromArgb(128, 191, 255)
        Me.Label_Mark5.Location = New System.Drawing.Point(345, 5)
        Me.Label_Mark5.Name = "Label_Mark5"
        Me.Label_Mark5.Size = New System.Drawing.Size(70, 26)
        Me.Label_Mark5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Total5
        '
        Me.Label_Total5.Location = New System.Drawing.Point(420, 5)
        Me.Label_Total5.Name = "Label_Total5"
        Me.Label_Total5.Size = New System.Drawing.Size(60, 26)
        '
        'Button_CounterUp5
        '
        Me.Button_CounterUp5.Location = New System.Drawing.Point(490, 3)
        Me.Button_CounterUp5.Name = "Button_CounterUp5"
        Me.Button_CounterUp5.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterUp5.Text = "+"
        '
        'Button_CounterDown5
        '
        Me.Button_CounterDown5.Location = New System.Drawing.Point(525, 3)
        Me.Button_CounterDown5.Name = "Button_CounterDown5"
        Me.Button_CounterDown5.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterDown5.Text = "-"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label_Mark5)
        Me.Panel5.Controls.Add(Me.Label_Total5)
        Me.Panel5.Controls.Add(Me.Button_CounterUp5)
        Me.Panel5.Controls.Add(Me.Button_CounterDown5)
        Me.Panel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel5.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Panel5.Location = New System.Drawing.Point(165, 410)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(600, 36)
        Me.Panel5.Visible = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(5, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(330, 26)
        '
        'Label_Mark6
        '
        Me.Label_Mark6.BackColor = System.Drawing.Color.FromArgb(128, 191, 255)
        Me.Label_Mark6.Location = New System.Drawing.Point(345, 5)
        Me.Label_Mark6.Name = "Label_Mark6"
        Me.Label_Mark6.Size = New System.Drawing.Size(70, 26)
        Me.Label_Mark6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Total6
        '
        Me.Label_Total6.Location = New System.Drawing.Point(420, 5)
        Me.Label_Total6.Name = "Label_Total6"
        Me.Label_Total6.Size = New System.Drawing.Size(60, 26)
        '
        'Button_CounterUp6
        '
        Me.Button_CounterUp6.Location = New System.Drawing.Point(490, 3)
        Me.Button_CounterUp6.Name = "Button_CounterUp6"
        Me.Button_CounterUp6.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterUp6.Text = "+"
        '
        'Button_CounterDown6
        '
        Me.Button_CounterDown6.Location = New System.Drawing.Point(525, 3)
        Me.Button_CounterDown6.Name = "Button_CounterDown6"
        Me.Button_CounterDown6.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterDown6.Text = "-"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Label_Mark6)
        Me.Panel6.Controls.Add(Me.Label_Total6)
        Me.Panel6.Controls.Add(Me.Button_CounterUp6)
        Me.Panel6.Controls.Add(Me.Button_CounterDown6)
        Me.Panel6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel6.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Panel6.Location = New System.Drawing.Point(165, 450)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(600, 36)
        Me.Panel6.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(5, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(330, 26)
        '
        'Label_Mark7
        '
        Me.Label_Mark7.BackColor = System.Drawing.Color.FromArgb(128, 191, 255)
        Me.Label_Mark7.Location = New System.Drawing.Point(345, 5)
        Me.Label_Mark7.Name = "Label_Mark7"
        Me.Label_Mark7.Size = New System.Drawing.Size(70, 26)
        Me.Label_Mark7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Total7
        '
        Me.Label_Total7.Location = New System.Drawing.Point(420, 5)
        Me.Label_Total7.Name = "Label_Total7"
        Me.Label_Total7.Size = New System.Drawing.Size(60, 26)
        '
        'Button_CounterUp7
        '
        Me.Button_CounterUp7.Location = New System.Drawing.Point(490, 3)
        Me.Button_CounterUp7.Name = "Button_CounterUp7"
        Me.Button_CounterUp7.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterUp7.Text = "+"
        '
        'Button_CounterDown7
        '
        Me.Button_CounterDown7.Location = New System.Drawing.Point(525, 3)
        Me.Button_CounterDown7.Name = "Button_CounterDown7"
        Me.Button_CounterDown7.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterDown7.Text = "-"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.Label_Mark7)
        Me.Panel7.Controls.Add(Me.Label_Total7)
        Me.Panel7.Controls.Add(Me.Button_CounterUp7)
        Me.Panel7.Controls.Add(Me.Button_CounterDown7)
        Me.Panel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel7.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Panel7.Location = New System.Drawing.Point(165, 490)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(600, 36)
        Me.Panel7.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(5, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(330, 26)
        '
        'Label_Mark8
        '
        Me.Label_Mark8.BackColor = System.Drawing.Color.FromArgb(128, 191, 255)
        Me.Label_Mark8.Location = New System.Drawing.Point(345, 5)
        Me.Label_Mark8.Name = "Label_Mark8"
        Me.Label_Mark8.Size = New System.Drawing.Size(70, 26)
        Me.Label_Mark8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Total8
        '
        Me.Label_Total8.Location = New System.Drawing.Point(420, 5)
        Me.Label_Total8.Name = "Label_Total8"
        Me.Label_Total8.Size = New System.Drawing.Size(60, 26)
        '
        'Button_CounterUp8
        '
        Me.Button_CounterUp8.Location = New System.Drawing.Point(490, 3)
        Me.Button_CounterUp8.Name = "Button_CounterUp8"
        Me.Button_CounterUp8.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterUp8.Text = "+"
        '
        'Button_CounterDown8
        '
        Me.Button_CounterDown8.Location = New System.Drawing.Point(525, 3)
        Me.Button_CounterDown8.Name = "Button_CounterDown8"
        Me.Button_CounterDown8.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterDown8.Text = "-"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.Label_Mark8)
        Me.Panel8.Controls.Add(Me.Label_Total8)
        Me.Panel8.Controls.Add(Me.Button_CounterUp8)
        Me.Panel8.Controls.Add(Me.Button_CounterDown8)
        Me.Panel8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel8.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Panel8.Location = New System.Drawing.Point(165, 530)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(600, 36)
        Me.Panel8.Visible = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(5, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(330, 26)
        '
        'Label_Mark9
        '
        Me.Label_Mark9.BackColor = System.Drawing.Color.FromArgb(128, 191, 255)
        Me.Label_Mark9.Location = New System.Drawing.Point(345, 5)
        Me.Label_Mark9.Name = "Label_Mark9"
        Me.Label_Mark9.Size = New System.Drawing.Size(70, 26)
        Me.Label_Mark9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Total9
        '
        Me.Label_Total9.Location = New System.Drawing.Point(420, 5)
        Me.Label_Total9.Name = "Label_Total9"
        Me.Label_Total9.Size = New System.Drawing.Size(60, 26)
        '
        'Button_CounterUp9
        '
        Me.Button_CounterUp9.Location = New System.Drawing.Point(490, 3)
        Me.Button_CounterUp9.Name = "Button_CounterUp9"
        Me.Button_CounterUp9.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterUp9.Text = "+"
        '
        'Button_CounterDown9
        '
        Me.Button_CounterDown9.Location = New System.Drawing.Point(525, 3)
        Me.Button_CounterDown9.Name = "Button_CounterDown9"
        Me.Button_CounterDown9.Size = New System.Drawing.Size(30, 30)
        Me.Button_CounterDown9.Text = "-"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Controls.Add(Me.Label_Mark9)
        Me.Panel9.Controls.Add(Me.Label_Total9)
        Me.Panel9.Controls.Add(Me.Button_CounterUp9)
        Me.Panel9.Controls.Add(Me.Button_CounterDown9)
        Me.Panel9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel9.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Panel9.Location = New System.Drawing.Point(165, 570)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(600, 36)
        Me.Panel9.Visible = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(5, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(330, 26)
        '
        'Label_Mark10
        '
        Me.Label_Mark10.BackColor = System.Drawing.Color.FromArgb(128, 191, 255)
        Me.Label_Mark10.Location = New System.Drawing.Point(345, 5)
        Me.Label_Mark10.Name = "Label_Mark10"
        Me.Label_Mark10.Size = New System.Drawing.Size(70, 26)
        Me.Label_Mark10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Total10
        '
        Me.Label_Total10.Location = New System.Drawing.Point(420, 5)
        Me.Label_Total10.Name = "Label_Total10"
        Me.Label_Total10.Size = New System.Drawing.Size(60, 26)
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.Label_Mark10)
        Me.Panel10.Controls.Add(Me.Label_Total10)
        Me.Panel10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel10.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Panel10.Location = New System.Drawing.Point(165, 610)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(600, 36)
        Me.Panel10.Visible = False
        '
        'Base
        '
        Me.Base.BackColor = System.Drawing.Color.FromArgb(223, 223, 255)
        Me.Base.Enabled = False
        Me.Base.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Base.Location = New System.Drawing.Point(150, 80)
        Me.Base.Name = "Base"
        Me.Base.Size = New System.Drawing.Size(630, 178)
        Me.Base.UseVisualStyleBackColor = False
        '
        'Button_Back4
        '
        Me.Button_Back4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back4.Location = New System.Drawing.Point(60, 650)
        Me.Button_Back4.Name = "Button_Back4"
        Me.Button_Back4.Size = New System.Drawing.Size(170, 42)
        Me.Button_Back4.Text = "&Retour"
        '
        'Button_Update
        '
        Me.Button_Update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Update.Location = New System.Drawing.Point(420, 650)
        Me.Button_Update.Name = "Button_Update"
        Me.Button_Update.Size = New System.Drawing.Size(170, 42)
        Me.Button_Update.Text = "&OK"
        '
        'Button_Quit4
        '
        Me.Button_Quit4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Quit4.Location = New System.Drawing.Point(800, 650)
        Me.Button_Quit4.Name = "Button_Quit4"
        Me.Button_Quit4.Size = New System.Drawing.Size(170, 42)
        Me.Button_Quit4.Text = "&Quitter"
        '
        'Panel_Overlay2
        '
        Me.Panel_Overlay2.Controls.Add(Me.DisplayName)
        Me.Panel_Overlay2.Controls.Add(Me.DisplayName_Shadow)
        Me.Panel_Overlay2.Controls.Add(Me.TextBox_UserName2)
        Me.Panel_Overlay2.Controls.Add(Me.Button_Back)
        Me.Panel_Overlay2.Controls.Add(Me.Button_NewProject)
        Me.Panel_Overlay2.Controls.Add(Me.Button_Results)
        Me.Panel_Overlay2.Controls.Add(Me.Button_Help)
        Me.Panel_Overlay2.Controls.Add(Me.Button_Quit2)
        Me.Panel_Overlay2.Controls.Add(Me.Label_Classes)
        Me.Panel_Overlay2.Controls.Add(Me.Label_ClassList)
        Me.Panel_Overlay2.Controls.Add(Me.Label_USB)
        Me.Panel_Overlay2.Controls.Add(Me.Label_Perso)
        Me.Panel_Overlay2.Controls.Add(Me.ListBox_Classes)
        Me.Panel_Overlay2.Controls.Add(Me.ListBox_ClassList)
        Me.Panel_Overlay2.Controls.Add(Me.ListBox_USB)
        Me.Panel_Overlay2.Controls.Add(Me.ListBox_Perso)
        Me.Panel_Overlay2.Controls.Add(Me.Bin)
        Me.Panel_Overlay2.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Overlay2.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Overlay2.Name = "Panel_Overlay2"
        Me.Panel_Overlay2.Size = New System.Drawing.Size(1008, 730)
        '
        'Panel_Overlay3
        '
        Me.Panel_Overlay3.Controls.Add(Me.Label_Student)
        Me.Panel_Overlay3.Controls.Add(Me.Button_StudentBackground)
        Me.Panel_Overlay3.Controls.Add(Me.Label_ExerciseName)
        Me.Panel_Overlay3.Controls.Add(Me.Button_ExerciseNameBackground)
        Me.Panel_Overlay3.Controls.Add(Me.Label_MarkTitle)
        Me.Panel_Overlay3.Controls.Add(Me.Label_Mark)
        Me.Panel_Overlay3.Controls.Add(Me.Label_WrittenWork)
        Me.Panel_Overlay3.Controls.Add(Me.Label_WrittenWorkMark)
        Me.Panel_Overlay3.Controls.Add(Me.Label_Recordings)
        Me.Panel_Overlay3.Controls.Add(Me.Label_RecordingMark)
        Me.Panel_Overlay3.Controls.Add(Me.ListView_WrittenWork)
        Me.Panel_Overlay3.Controls.Add(Me.ListView_Recordings)
        Me.Panel_Overlay3.Controls.Add(Me.Button_Back3)
        Me.Panel_Overlay3.Controls.Add(Me.Button_OpenExercises)
        Me.Panel_Overlay3.Controls.Add(Me.Button_Help3)
        Me.Panel_Overlay3.Controls.Add(Me.Button_Quit3)
        Me.Panel_Overlay3.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Overlay3.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Overlay3.Name = "Panel_Overlay3"
        Me.Panel_Overlay3.Size = New System.Drawing.Size(1008, 730)
        Me.Panel_Overlay3.Visible = False
        '
        'Panel_Overlay4
        '
        Me.Panel_Overlay4.Controls.Add(Me.Label_Name)
        Me.Panel_Overlay4.Controls.Add(Me.Button_NameBackground)
        Me.Panel_Overlay4.Controls.Add(Me.Label_Task)
        Me.Panel_Overlay4.Controls.Add(Me.Button_TaskBackground)
        Me.Panel_Overlay4.Controls.Add(Me.ExName)
        Me.Panel_Overlay4.Controls.Add(Me.ExFrame)
        Me.Panel_Overlay4.Controls.Add(Me.SoundPlayer)
        Me.Panel_Overlay4.Controls.Add(Me.Button_Listen)
        Me.Panel_Overlay4.Controls.Add(Me.Button_DisplayText)
        Me.Panel_Overlay4.Controls.Add(Me.Button_Volume)
        Me.Panel_Overlay4.Controls.Add(Me.Button_Mark)
        Me.Panel_Overlay4.Controls.Add(Me.Panel1)
        Me.Panel_Overlay4.Controls.Add(Me.Panel2)
        Me.Panel_Overlay4.Controls.Add(Me.Panel3)
        Me.Panel_Overlay4.Controls.Add(Me.Panel4)
        Me.Panel_Overlay4.Controls.Add(Me.Panel5)
        Me.Panel_Overlay4.Controls.Add(Me.Panel6)
        Me.Panel_Overlay4.Controls.Add(Me.Panel7)
        Me.Panel_Overlay4.Controls.Add(Me.Panel8)
        Me.Panel_Overlay4.Controls.Add(Me.Panel9)
        Me.Panel_Overlay4.Controls.Add(Me.Panel10)
        Me.Panel_Overlay4.Controls.Add(Me.Base)
        Me.Panel_Overlay4.Controls.Add(Me.Button_Back4)
        Me.Panel_Overlay4.Controls.Add(Me.Button_Update)
        Me.Panel_Overlay4.Controls.Add(Me.Button_Quit4)
        Me.Panel_Overlay4.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Overlay4.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Overlay4.Name = "Panel_Overlay4"
        Me.Panel_Overlay4.Size = New System.Drawing.Size(1008, 730)
        Me.Panel_Overlay4.Visible = False
        '
        'ListBox_Spare
        '
        Me.ListBox_Spare.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_Spare.Name = "ListBox_Spare"
        Me.ListBox_Spare.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_Spare.Visible = False
        '
        'ListBox_ConverterLetters
        '
        Me.ListBox_ConverterLetters.Items.AddRange(New Object() {"F", "E-", "E", "E+", "D-", "D", "D+", "C-", "C", "C+", "B-", "B", "B+", "A-", "A", "A+"})
        Me.ListBox_ConverterLetters.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_ConverterLetters.Name = "ListBox_ConverterLetters"
        Me.ListBox_ConverterLetters.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_ConverterLetters.Visible = False
        '
        'ListBox_ConverterGerman
        '
        Me.ListBox_ConverterGerman.Items.AddRange(New Object() {"6", "5+", "5", "5-", "4+", "4", "4-", "3+", "3", "3-", "2+", "2", "2-", "1+", "1"})
        Me.ListBox_ConverterGerman.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_ConverterGerman.Name = "ListBox_ConverterGerman"
        Me.ListBox_ConverterGerman.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_ConverterGerman.Visible = False
        '
        'ListBox_ConverterUS
        '
        Me.ListBox_ConverterUS.Items.AddRange(New Object() {"F", "D-", "D", "D+", "C-", "C", "C+", "B-", "B", "B+", "A-", "A", "A+"})
        Me.ListBox_ConverterUS.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_ConverterUS.Name = "ListBox_ConverterUS"
        Me.ListBox_ConverterUS.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_ConverterUS.Visible = False
        '
        'InstructionsList1
        '
        Me.InstructionsList1.Items.AddRange(New Object() {"Button_Back;698, 1", "Button_NewProject;701, 1", "Button_Results;702, 1", "Button_Help;10, 1", "Button_Quit2;213, 1", "Bin;703, 1"})
        Me.InstructionsList1.Location = New System.Drawing.Point(0, 0)
        Me.InstructionsList1.Name = "InstructionsList1"
        Me.InstructionsList1.Size = New System.Drawing.Size(120, 95)
        Me.InstructionsList1.Visible = False
        '
        'TextBox_Help
        '
        Me.TextBox_Help.Location = New System.Drawing.Point(0, 0)
        Me.TextBox_Help.Name = "TextBox_Help"
        Me.TextBox_Help.Multiline = True
        Me.TextBox_Help.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help.Text = resources.GetString("TextBox_Help.Text")
        Me.TextBox_Help.Visible = False
        '
        'Panel_Backdrop
        '
        Me.Panel_Backdrop.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Backdrop.Name = "Panel_Backdrop"
        Me.Panel_Backdrop.Size = New System.Drawing.Size(100, 100)
        Me.Panel_Backdrop.Visible = False
        '
        'Label_ShowMessage
        '
        Me.Label_ShowMessage.AutoSize = True
        Me.Label_ShowMessage.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label_ShowMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ShowMessage.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Label_ShowMessage.Location = New System.Drawing.Point(0, 0)
        Me.Label_ShowMessage.Name = "Label_ShowMessage"
        Me.Label_ShowMessage.MaximumSize = New System.Drawing.Size(300, 10000)
        Me.Label_ShowMessage.Text = ""
        Me.Label_ShowMessage.UseCompatibleTextRendering = True
        Me.Label_ShowMessage.Visible = False
        '
        'Label_ShowMessage_Shadow
        '
        Me.Label_ShowMessage_Shadow.BackColor = System.Drawing.Color.Black
        Me.Label_ShowMessage_Shadow.Enabled = False
        Me.Label_ShowMessage_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_ShowMessage_Shadow.Location = New System.Drawing.Point(0, 0)
        Me.Label_ShowMessage_Shadow.Name = "Label_ShowMessage_Shadow"
        Me.Label_ShowMessage_Shadow.Size = New System.Drawing.Size(100, 30)
        Me.Label_ShowMessage_Shadow.UseVisualStyleBackColor = False
        Me.Label_ShowMessage_Shadow.Visible = False
        '
        'Cache1
        '
        Me.Cache1.Location = New System.Drawing.Point(0, 0)
        Me.Cache1.Name = "Cache1"
        Me.Cache1.Size = New System.Drawing.Size(75, 23)
        Me.Cache1.Visible = False
        '
        'Cache2
        '
        Me.Cache2.Location = New System.Drawing.Point(0, 0)
        Me.Cache2.Name = "Cache2"
        Me.Cache2.Size = New System.Drawing.Size(75, 23)
        Me.Cache2.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Exercices"
        Me.ColumnHeader1.Width = 300
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Notes"
        Me.ColumnHeader2.Width = 100
        '
        'Exercises
        '
        Me.Exercises.Text = "Exercices"
        Me.Exercises.Width = 300
        '
        'Marks
        '
        Me.Marks.Text = "Notes"
        Me.Marks.Width = 100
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
        'Teacher_Console
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(191, 191, 255)
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.Instructions)
        Me.Controls.Add(Me.Instructions_Shadow)
        Me.Controls.Add(Me.FrontDoor)
        Me.Controls.Add(Me.LinkLabel_Video)
        Me.Controls.Add(Me.Panel_Overlay2)
        Me.Controls.Add(Me.Panel_Overlay3)
        Me.Controls.Add(Me.Panel_Overlay4)
        Me.Controls.Add(Me.ListBox_Spare)
        Me.Controls.Add(Me.ListBox_ConverterLetters)
        Me.Controls.Add(Me.ListBox_ConverterGerman)
        Me.Controls.Add(Me.ListBox_ConverterUS)
        Me.Controls.Add(Me.InstructionsList1)
        Me.Controls.Add(Me.TextBox_Help)
        Me.Controls.Add(Me.Panel_Backdrop)
        Me.Controls.Add(Me.Label_ShowMessage)
        Me.Controls.Add(Me.Label_ShowMessage_Shadow)
        Me.Controls.Add(Me.Cache1)
        Me.Controls.Add(Me.Cache2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Teacher_Console"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel_Overlay2.ResumeLayout(False)
        Me.Panel_Overlay2.PerformLayout()
        Me.Panel_Overlay3.ResumeLayout(False)
        Me.Panel_Overlay3.PerformLayout()
        Me.Panel_Overlay4.ResumeLayout(False)
        Me.Panel_Overlay4.PerformLayout()
        Me.Panel_Backdrop.ResumeLayout(False)
        Me.Panel_Backdrop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public ExercisesToMark As Byte
    Public ShowGradeNo As Byte

    Friend WithEvents FrontDoor As System.Windows.Forms.Button
    Friend WithEvents SoundPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel_Overlay3 As System.Windows.Forms.Panel
    Friend WithEvents Label_MarkTitle As System.Windows.Forms.Label
    Friend WithEvents Label_Mark As System.Windows.Forms.Label
    Friend WithEvents Button_StudentBackground As System.Windows.Forms.Button
    Friend WithEvents Label_Student As System.Windows.Forms.Label
    Friend WithEvents Label_ExerciseName As System.Windows.Forms.Label
    Friend WithEvents Button_ExerciseNameBackground As System.Windows.Forms.Button
    Friend WithEvents Button_Quit3 As System.Windows.Forms.Button
    Friend WithEvents Button_Back3 As System.Windows.Forms.Button
    Friend WithEvents ListView_Recordings As System.Windows.Forms.ListView
    Friend WithEvents Exercises As System.Windows.Forms.ColumnHeader
    Friend WithEvents Marks As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label_RecordingMark As System.Windows.Forms.Label
    Friend WithEvents Label_Recordings As System.Windows.Forms.Label
    Friend WithEvents Label_WrittenWorkMark As System.Windows.Forms.Label
    Friend WithEvents Label_WrittenWork As System.Windows.Forms.Label
    Friend WithEvents ListView_WrittenWork As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cache2 As System.Windows.Forms.Button
    Friend WithEvents Cache1 As System.Windows.Forms.Button
    Friend WithEvents Panel_Overlay4 As System.Windows.Forms.Panel
    Friend WithEvents Button_Quit4 As System.Windows.Forms.Button
    Friend WithEvents Button_Back4 As System.Windows.Forms.Button
    Friend WithEvents Label_Name As System.Windows.Forms.Label
    Friend WithEvents Button_NameBackground As System.Windows.Forms.Button
    Friend WithEvents Label_Task As System.Windows.Forms.Label
    Friend WithEvents Button_TaskBackground As System.Windows.Forms.Button
    Friend WithEvents Button_Mark As System.Windows.Forms.Button
    Friend WithEvents Button_Listen As System.Windows.Forms.Button
    Friend WithEvents Button_Help3 As System.Windows.Forms.Button
    Friend WithEvents ExName As System.Windows.Forms.Label
    Friend WithEvents ExFrame As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total1 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark1 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp1 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total2 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark2 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp2 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total3 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark3 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp3 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown3 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_Total4 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark4 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp4 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total5 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark5 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp5 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown5 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total6 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark6 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp6 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown6 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total7 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark7 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp7 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown7 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label_Total8 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark8 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp8 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown8 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total9 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark9 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp9 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown9 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total10 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark10 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Base As System.Windows.Forms.Button
    Friend WithEvents Button_DisplayText As System.Windows.Forms.Button
    Friend WithEvents ListBox_Spare As System.Windows.Forms.ListBox
    Friend WithEvents Button_Volume As System.Windows.Forms.Button
    Friend WithEvents ListBox_ConverterLetters As System.Windows.Forms.ListBox
    Friend WithEvents Button_OpenExercises As System.Windows.Forms.Button
    Friend WithEvents InstructionsList1 As System.Windows.Forms.ListBox
    Friend WithEvents Instructions As System.Windows.Forms.Label
    Friend WithEvents Instructions_Shadow As System.Windows.Forms.Button
    Friend WithEvents TextBox_Help As System.Windows.Forms.TextBox
    Friend WithEvents ListBox_USB As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_Perso As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_ClassList As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_Classes As System.Windows.Forms.ListBox
    Friend WithEvents Bin As System.Windows.Forms.Button
    Friend WithEvents Label_USB As System.Windows.Forms.Label
    Friend WithEvents Label_Perso As System.Windows.Forms.Label
    Friend WithEvents Label_ClassList As System.Windows.Forms.Label
    Friend WithEvents Label_Classes As System.Windows.Forms.Label
    Friend WithEvents Button_Back As System.Windows.Forms.Button
    Friend WithEvents Button_Help As System.Windows.Forms.Button
    Friend WithEvents Button_NewProject As System.Windows.Forms.Button
    Friend WithEvents Button_Quit2 As System.Windows.Forms.Button
    Friend WithEvents Button_Results As System.Windows.Forms.Button
    Friend WithEvents DisplayName_Shadow As System.Windows.Forms.Button
    Friend WithEvents DisplayName As System.Windows.Forms.Label
    Friend WithEvents Panel_Overlay2 As System.Windows.Forms.Panel
    Friend WithEvents ListBox_ConverterGerman As System.Windows.Forms.ListBox
    Friend WithEvents Label_ShowMessage As System.Windows.Forms.Label
    Friend WithEvents Label_ShowMessage_Shadow As System.Windows.Forms.Button
End Class
