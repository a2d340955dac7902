<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Exercise_Viewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Exercise_Viewer))
        Me.ListView_Exercises = New System.Windows.Forms.ListView
        Me.ColumnHeader_Exercise1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader_Marks = New System.Windows.Forms.ColumnHeader
        Me.Timer_Request = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Request = New System.Windows.Forms.TextBox
        Me.Panel_Languages = New System.Windows.Forms.Panel
        Me.Button_OK = New System.Windows.Forms.Button
        Me.Button_Cancel = New System.Windows.Forms.Button
        Me.Button_Italiano = New System.Windows.Forms.Button
        Me.Button_Français = New System.Windows.Forms.Button
        Me.Button_Español = New System.Windows.Forms.Button
        Me.Button_English = New System.Windows.Forms.Button
        Me.Button_Deutsch = New System.Windows.Forms.Button
        Me.TextBox_Subject = New System.Windows.Forms.TextBox
        Me.Label_Explanation = New System.Windows.Forms.Label
        Me.TextBox_LicenseTexts = New System.Windows.Forms.TextBox
        Me.Panel_ExType = New System.Windows.Forms.Panel
        Me.Button_Images = New System.Windows.Forms.Button
        Me.Button_Audio = New System.Windows.Forms.Button
        Me.Button_Video = New System.Windows.Forms.Button
        Me.Label_ExType = New System.Windows.Forms.Label
        Me.Panel_Imports = New System.Windows.Forms.Panel
        Me.Button_Close = New System.Windows.Forms.Button
        Me.Label_Imports = New System.Windows.Forms.Label
        Me.ListView_Exercises2 = New System.Windows.Forms.ListView
        Me.ColumnHeader_Exercise = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader_Subject = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader_Type = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader_Publisher = New System.Windows.Forms.ColumnHeader
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.Save_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel_License = New System.Windows.Forms.Panel
        Me.Button_EN_FR = New System.Windows.Forms.Button
        Me.Button_Refuse = New System.Windows.Forms.Button
        Me.Button_Agree = New System.Windows.Forms.Button
        Me.TextBox_License = New System.Windows.Forms.TextBox
        Me.Panel_FTP = New System.Windows.Forms.Panel
        Me.Label_Exercises = New System.Windows.Forms.Label
        Me.Label_Grading = New System.Windows.Forms.Label
        Me.Label_local = New System.Windows.Forms.Label
        Me.Label_Project = New System.Windows.Forms.Label
        Me.Label_SubjectC = New System.Windows.Forms.Label
        Me.Label_ExerciseC = New System.Windows.Forms.Label
        Me.Label_Exercise2 = New System.Windows.Forms.Label
        Me.Label_ExerciseT = New System.Windows.Forms.Label
        Me.Label_Exercise1 = New System.Windows.Forms.Label
        Me.Label_Student1 = New System.Windows.Forms.Label
        Me.Label_Student2 = New System.Windows.Forms.Label
        Me.Label_Class2 = New System.Windows.Forms.Label
        Me.Label_Class1 = New System.Windows.Forms.Label
        Me.Label_Subject2 = New System.Windows.Forms.Label
        Me.Label_SubjectT = New System.Windows.Forms.Label
        Me.Label_Subject1 = New System.Windows.Forms.Label
        Me.Label_Teacher1 = New System.Windows.Forms.Label
        Me.Label_Teacher2 = New System.Windows.Forms.Label
        Me.Label_Deleting = New System.Windows.Forms.Label
        Me.Label_Never = New System.Windows.Forms.Label
        Me.Label_Temporary = New System.Windows.Forms.Label
        Me.Label_Network = New System.Windows.Forms.Label
        Me.Panel_Languages.SuspendLayout()
        Me.Panel_ExType.SuspendLayout()
        Me.Panel_Imports.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel_License.SuspendLayout()
        Me.Panel_FTP.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView_Exercises
        '
        Me.ListView_Exercises.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView_Exercises.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Exercise1, Me.ColumnHeader_Marks})
        Me.ListView_Exercises.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView_Exercises.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Exercises.ForeColor = System.Drawing.Color.Black
        Me.ListView_Exercises.FullRowSelect = True
        Me.ListView_Exercises.GridLines = True
        Me.ListView_Exercises.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView_Exercises.Location = New System.Drawing.Point(0, 0)
        Me.ListView_Exercises.MultiSelect = False
        Me.ListView_Exercises.Name = "ListView_Exercises"
        Me.ListView_Exercises.Size = New System.Drawing.Size(506, 328)
        Me.ListView_Exercises.TabIndex = 2
        Me.ListView_Exercises.UseCompatibleStateImageBehavior = False
        Me.ListView_Exercises.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader_Exercise1
        '
        Me.ColumnHeader_Exercise1.Text = "Exercice"
        Me.ColumnHeader_Exercise1.Width = 420
        '
        'ColumnHeader_Marks
        '
        Me.ColumnHeader_Marks.Text = "Résultat"
        Me.ColumnHeader_Marks.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader_Marks.Width = 80
        '
        'Timer_Request
        '
        '
        'TextBox_Request
        '
        Me.TextBox_Request.Location = New System.Drawing.Point(127, 151)
        Me.TextBox_Request.Multiline = True
        Me.TextBox_Request.Name = "TextBox_Request"
        Me.TextBox_Request.Size = New System.Drawing.Size(248, 20)
        Me.TextBox_Request.TabIndex = 7
        Me.TextBox_Request.Visible = False
        '
        'Panel_Languages
        '
        Me.Panel_Languages.Controls.Add(Me.Button_OK)
        Me.Panel_Languages.Controls.Add(Me.Button_Cancel)
        Me.Panel_Languages.Controls.Add(Me.Button_Italiano)
        Me.Panel_Languages.Controls.Add(Me.Button_Français)
        Me.Panel_Languages.Controls.Add(Me.Button_Español)
        Me.Panel_Languages.Controls.Add(Me.Button_English)
        Me.Panel_Languages.Controls.Add(Me.Button_Deutsch)
        Me.Panel_Languages.Controls.Add(Me.TextBox_Subject)
        Me.Panel_Languages.Controls.Add(Me.Label_Explanation)
        Me.Panel_Languages.Controls.Add(Me.TextBox_LicenseTexts)
        Me.Panel_Languages.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Languages.Name = "Panel_Languages"
        Me.Panel_Languages.Size = New System.Drawing.Size(506, 328)
        Me.Panel_Languages.TabIndex = 8
        Me.Panel_Languages.Visible = False
        '
        'Button_OK
        '
        Me.Button_OK.AutoSize = True
        Me.Button_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_OK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_OK.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_OK.Location = New System.Drawing.Point(425, 245)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(57, 41)
        Me.Button_OK.TabIndex = 193
        Me.Button_OK.Text = "&OK"
        Me.Button_OK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_OK.UseCompatibleTextRendering = True
        Me.Button_OK.UseVisualStyleBackColor = False
        '
        'Button_Cancel
        '
        Me.Button_Cancel.AutoSize = True
        Me.Button_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Cancel.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(327, 172)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(121, 41)
        Me.Button_Cancel.TabIndex = 192
        Me.Button_Cancel.Text = "&Annuler"
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseCompatibleTextRendering = True
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Button_Italiano
        '
        Me.Button_Italiano.AutoSize = True
        Me.Button_Italiano.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Italiano.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Italiano.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Italiano.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Italiano.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Italiano.Location = New System.Drawing.Point(181, 172)
        Me.Button_Italiano.Name = "Button_Italiano"
        Me.Button_Italiano.Size = New System.Drawing.Size(121, 41)
        Me.Button_Italiano.TabIndex = 191
        Me.Button_Italiano.Text = "&ITALIANO"
        Me.Button_Italiano.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Italiano.UseCompatibleTextRendering = True
        Me.Button_Italiano.UseVisualStyleBackColor = False
        '
        'Button_Français
        '
        Me.Button_Français.AutoSize = True
        Me.Button_Français.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Français.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Français.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Français.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Français.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Français.Location = New System.Drawing.Point(37, 172)
        Me.Button_Français.Name = "Button_Français"
        Me.Button_Français.Size = New System.Drawing.Size(121, 41)
        Me.Button_Français.TabIndex = 190
        Me.Button_Français.Text = "&FRANÇAIS"
        Me.Button_Français.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Français.UseCompatibleTextRendering = True
        Me.Button_Français.UseVisualStyleBackColor = False
        '
        'Button_Español
        '
        Me.Button_Español.AutoSize = True
        Me.Button_Español.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Español.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Español.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Español.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Español.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Español.Location = New System.Drawing.Point(327, 109)
        Me.Button_Español.Name = "Button_Español"
        Me.Button_Español.Size = New System.Drawing.Size(121, 41)
        Me.Button_Español.TabIndex = 189
        Me.Button_Español.Text = "&ESPAÑOL"
        Me.Button_Español.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Español.UseCompatibleTextRendering = True
        Me.Button_Español.UseVisualStyleBackColor = False
        '
        'Button_English
        '
        Me.Button_English.AutoSize = True
        Me.Button_English.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_English.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_English.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_English.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_English.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_English.Location = New System.Drawing.Point(181, 109)
        Me.Button_English.Name = "Button_English"
        Me.Button_English.Size = New System.Drawing.Size(121, 41)
        Me.Button_English.TabIndex = 188
        Me.Button_English.Text = "&ENGLISH"
        Me.Button_English.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_English.UseCompatibleTextRendering = True
        Me.Button_English.UseVisualStyleBackColor = False
        '
        'Button_Deutsch
        '
        Me.Button_Deutsch.AutoSize = True
        Me.Button_Deutsch.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Deutsch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Deutsch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Deutsch.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Deutsch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Deutsch.Location = New System.Drawing.Point(37, 109)
        Me.Button_Deutsch.Name = "Button_Deutsch"
        Me.Button_Deutsch.Size = New System.Drawing.Size(121, 41)
        Me.Button_Deutsch.TabIndex = 187
        Me.Button_Deutsch.Text = "&DEUTSCH"
        Me.Button_Deutsch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Deutsch.UseCompatibleTextRendering = True
        Me.Button_Deutsch.UseVisualStyleBackColor = False
        '
        'TextBox_Subject
        '
        Me.TextBox_Subject.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Subject.Location = New System.Drawing.Point(37, 259)
        Me.TextBox_Subject.Name = "TextBox_Subject"
        Me.TextBox_Subject.Size = New System.Drawing.Size(368, 25)
        Me.TextBox_Subject.TabIndex = 2
        '
        'Label_Explanation
        '
        Me.Label_Explanation.AutoSize = True
        Me.Label_Explanation.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Explanation.Location = New System.Drawing.Point(33, 39)
        Me.Label_Explanation.MaximumSize = New System.Drawing.Size(420, 400)
        Me.Label_Explanation.Name = "Label_Explanation"
        Me.Label_Explanation.Size = New System.Drawing.Size(418, 38)
        Me.Label_Explanation.TabIndex = 1
        Me.Label_Explanation.Text = "Cliquez sur un des boutons ci-dessous ou taper le nom de la matière dans le recta" & _
            "ngle en bas et ensuite cliquez sur le bouton 'OK'."
        '
        'TextBox_LicenseTexts
        '
        Me.TextBox_LicenseTexts.Location = New System.Drawing.Point(203, 154)
        Me.TextBox_LicenseTexts.Multiline = True
        Me.TextBox_LicenseTexts.Name = "TextBox_LicenseTexts"
        Me.TextBox_LicenseTexts.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_LicenseTexts.TabIndex = 215
        Me.TextBox_LicenseTexts.Text = resources.GetString("TextBox_LicenseTexts.Text")
        Me.TextBox_LicenseTexts.Visible = False
        '
        'Panel_ExType
        '
        Me.Panel_ExType.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_ExType.Controls.Add(Me.Button_Images)
        Me.Panel_ExType.Controls.Add(Me.Button_Audio)
        Me.Panel_ExType.Controls.Add(Me.Button_Video)
        Me.Panel_ExType.Controls.Add(Me.Label_ExType)
        Me.Panel_ExType.Location = New System.Drawing.Point(0, 0)
        Me.Panel_ExType.Name = "Panel_ExType"
        Me.Panel_ExType.Size = New System.Drawing.Size(387, 253)
        Me.Panel_ExType.TabIndex = 11
        Me.Panel_ExType.Visible = False
        '
        'Button_Images
        '
        Me.Button_Images.AutoSize = True
        Me.Button_Images.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Images.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Images.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Images.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Images.Image = CType(resources.GetObject("Button_Images.Image"), System.Drawing.Image)
        Me.Button_Images.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Images.Location = New System.Drawing.Point(20, 170)
        Me.Button_Images.Name = "Button_Images"
        Me.Button_Images.Size = New System.Drawing.Size(344, 41)
        Me.Button_Images.TabIndex = 191
        Me.Button_Images.Text = "xxx"
        Me.Button_Images.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Images.UseCompatibleTextRendering = True
        Me.Button_Images.UseVisualStyleBackColor = False
        '
        'Button_Audio
        '
        Me.Button_Audio.AutoSize = True
        Me.Button_Audio.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Audio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Audio.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Audio.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Audio.Image = CType(resources.GetObject("Button_Audio.Image"), System.Drawing.Image)
        Me.Button_Audio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Audio.Location = New System.Drawing.Point(20, 119)
        Me.Button_Audio.Name = "Button_Audio"
        Me.Button_Audio.Size = New System.Drawing.Size(344, 41)
        Me.Button_Audio.TabIndex = 190
        Me.Button_Audio.Text = "xxx"
        Me.Button_Audio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Audio.UseCompatibleTextRendering = True
        Me.Button_Audio.UseVisualStyleBackColor = False
        '
        'Button_Video
        '
        Me.Button_Video.AutoSize = True
        Me.Button_Video.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Video.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Video.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Video.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Video.Image = CType(resources.GetObject("Button_Video.Image"), System.Drawing.Image)
        Me.Button_Video.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Video.Location = New System.Drawing.Point(20, 67)
        Me.Button_Video.Name = "Button_Video"
        Me.Button_Video.Size = New System.Drawing.Size(344, 41)
        Me.Button_Video.TabIndex = 189
        Me.Button_Video.Text = "xxx"
        Me.Button_Video.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Video.UseCompatibleTextRendering = True
        Me.Button_Video.UseVisualStyleBackColor = False
        '
        'Label_ExType
        '
        Me.Label_ExType.AutoSize = True
        Me.Label_ExType.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ExType.Location = New System.Drawing.Point(13, 18)
        Me.Label_ExType.MaximumSize = New System.Drawing.Size(420, 400)
        Me.Label_ExType.Name = "Label_ExType"
        Me.Label_ExType.Size = New System.Drawing.Size(370, 21)
        Me.Label_ExType.TabIndex = 188
        Me.Label_ExType.Text = "Quel type de fichier(s) média allez-vous utiliser ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel_Imports
        '
        Me.Panel_Imports.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_Imports.Controls.Add(Me.Button_Close)
        Me.Panel_Imports.Controls.Add(Me.Label_Imports)
        Me.Panel_Imports.Controls.Add(Me.ListView_Exercises2)
        Me.Panel_Imports.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Imports.Name = "Panel_Imports"
        Me.Panel_Imports.Size = New System.Drawing.Size(1016, 471)
        Me.Panel_Imports.TabIndex = 12
        Me.Panel_Imports.Visible = False
        '
        'Button_Close
        '
        Me.Button_Close.AutoSize = True
        Me.Button_Close.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Close.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Close.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Close.ForeColor = System.Drawing.Color.White
        Me.Button_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Close.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Close.Location = New System.Drawing.Point(830, 410)
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Size = New System.Drawing.Size(165, 43)
        Me.Button_Close.TabIndex = 197
        Me.Button_Close.Text = "&Fermer fenêtre"
        Me.Button_Close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Close.UseVisualStyleBackColor = False
        '
        'Label_Imports
        '
        Me.Label_Imports.AutoSize = True
        Me.Label_Imports.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_Imports.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Imports.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Imports.ForeColor = System.Drawing.Color.Blue
        Me.Label_Imports.Location = New System.Drawing.Point(14, 349)
        Me.Label_Imports.MaximumSize = New System.Drawing.Size(1000, 10000)
        Me.Label_Imports.Name = "Label_Imports"
        Me.Label_Imports.Size = New System.Drawing.Size(986, 44)
        Me.Label_Imports.TabIndex = 5
        Me.Label_Imports.Text = resources.GetString("Label_Imports.Text")
        Me.Label_Imports.UseCompatibleTextRendering = True
        '
        'ListView_Exercises2
        '
        Me.ListView_Exercises2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView_Exercises2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Exercise, Me.ColumnHeader_Subject, Me.ColumnHeader_Type, Me.ColumnHeader_Publisher})
        Me.ListView_Exercises2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView_Exercises2.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Exercises2.ForeColor = System.Drawing.Color.Black
        Me.ListView_Exercises2.FullRowSelect = True
        Me.ListView_Exercises2.GridLines = True
        Me.ListView_Exercises2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_Exercises2.Location = New System.Drawing.Point(0, 0)
        Me.ListView_Exercises2.MultiSelect = False
        Me.ListView_Exercises2.Name = "ListView_Exercises2"
        Me.ListView_Exercises2.Size = New System.Drawing.Size(1016, 328)
        Me.ListView_Exercises2.TabIndex = 4
        Me.ListView_Exercises2.UseCompatibleStateImageBehavior = False
        Me.ListView_Exercises2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader_Exercise
        '
        Me.ColumnHeader_Exercise.Text = "Exercice"
        Me.ColumnHeader_Exercise.Width = 330
        '
        'ColumnHeader_Subject
        '
        Me.ColumnHeader_Subject.Text = "Matière"
        Me.ColumnHeader_Subject.Width = 150
        '
        'ColumnHeader_Type
        '
        Me.ColumnHeader_Type.Text = "Sous licence"
        Me.ColumnHeader_Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader_Type.Width = 100
        '
        'ColumnHeader_Publisher
        '
        Me.ColumnHeader_Publisher.Text = "Créé par"
        Me.ColumnHeader_Publisher.Width = 430
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Save_Print})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(503, 22)
        Me.MenuStrip1.TabIndex = 211
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'Save_Print
        '
        Me.Save_Print.Name = "Save_Print"
        Me.Save_Print.Size = New System.Drawing.Size(107, 18)
        Me.Save_Print.Text = "Save/Print Results"
        '
        'Panel_License
        '
        Me.Panel_License.BackColor = System.Drawing.Color.White
        Me.Panel_License.Controls.Add(Me.Button_EN_FR)
        Me.Panel_License.Controls.Add(Me.Button_Refuse)
        Me.Panel_License.Controls.Add(Me.Button_Agree)
        Me.Panel_License.Controls.Add(Me.TextBox_License)
        Me.Panel_License.Location = New System.Drawing.Point(0, 0)
        Me.Panel_License.Name = "Panel_License"
        Me.Panel_License.Size = New System.Drawing.Size(600, 600)
        Me.Panel_License.TabIndex = 214
        Me.Panel_License.Visible = False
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
        Me.Button_EN_FR.TabIndex = 211
        Me.Button_EN_FR.Text = "Voir document en français"
        Me.Button_EN_FR.UseVisualStyleBackColor = True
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
        Me.Button_Refuse.TabIndex = 210
        Me.Button_Refuse.Text = "I do not agree"
        Me.Button_Refuse.UseVisualStyleBackColor = True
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
        Me.Button_Agree.TabIndex = 209
        Me.Button_Agree.Text = "I agree"
        Me.Button_Agree.UseVisualStyleBackColor = True
        '
        'TextBox_License
        '
        Me.TextBox_License.BackColor = System.Drawing.Color.White
        Me.TextBox_License.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_License.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_License.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_License.Location = New System.Drawing.Point(10, 2)
        Me.TextBox_License.Multiline = True
        Me.TextBox_License.Name = "TextBox_License"
        Me.TextBox_License.ReadOnly = True
        Me.TextBox_License.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_License.Size = New System.Drawing.Size(580, 500)
        Me.TextBox_License.TabIndex = 207
        Me.TextBox_License.TabStop = False
        Me.TextBox_License.Text = resources.GetString("TextBox_License.Text")
        '
        'Panel_FTP
        '
        Me.Panel_FTP.BackgroundImage = CType(resources.GetObject("Panel_FTP.BackgroundImage"), System.Drawing.Image)
        Me.Panel_FTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_FTP.Controls.Add(Me.Label_Exercises)
        Me.Panel_FTP.Controls.Add(Me.Label_Grading)
        Me.Panel_FTP.Controls.Add(Me.Label_local)
        Me.Panel_FTP.Controls.Add(Me.Label_Project)
        Me.Panel_FTP.Controls.Add(Me.Label_SubjectC)
        Me.Panel_FTP.Controls.Add(Me.Label_ExerciseC)
        Me.Panel_FTP.Controls.Add(Me.Label_Exercise2)
        Me.Panel_FTP.Controls.Add(Me.Label_ExerciseT)
        Me.Panel_FTP.Controls.Add(Me.Label_Exercise1)
        Me.Panel_FTP.Controls.Add(Me.Label_Student1)
        Me.Panel_FTP.Controls.Add(Me.Label_Student2)
        Me.Panel_FTP.Controls.Add(Me.Label_Class2)
        Me.Panel_FTP.Controls.Add(Me.Label_Class1)
        Me.Panel_FTP.Controls.Add(Me.Label_Subject2)
        Me.Panel_FTP.Controls.Add(Me.Label_SubjectT)
        Me.Panel_FTP.Controls.Add(Me.Label_Subject1)
        Me.Panel_FTP.Controls.Add(Me.Label_Teacher1)
        Me.Panel_FTP.Controls.Add(Me.Label_Teacher2)
        Me.Panel_FTP.Controls.Add(Me.Label_Deleting)
        Me.Panel_FTP.Controls.Add(Me.Label_Never)
        Me.Panel_FTP.Controls.Add(Me.Label_Temporary)
        Me.Panel_FTP.Controls.Add(Me.Label_Network)
        Me.Panel_FTP.Location = New System.Drawing.Point(0, 0)
        Me.Panel_FTP.Name = "Panel_FTP"
        Me.Panel_FTP.Size = New System.Drawing.Size(733, 366)
        Me.Panel_FTP.TabIndex = 220
        Me.Panel_FTP.Visible = False
        '
        'Label_Exercises
        '
        Me.Label_Exercises.AutoSize = True
        Me.Label_Exercises.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Exercises.Location = New System.Drawing.Point(252, 280)
        Me.Label_Exercises.Name = "Label_Exercises"
        Me.Label_Exercises.Size = New System.Drawing.Size(96, 15)
        Me.Label_Exercises.TabIndex = 236
        Me.Label_Exercises.Text = "(Exercises etc.)"
        '
        'Label_Grading
        '
        Me.Label_Grading.AutoSize = True
        Me.Label_Grading.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Grading.Location = New System.Drawing.Point(162, 14)
        Me.Label_Grading.Name = "Label_Grading"
        Me.Label_Grading.Size = New System.Drawing.Size(85, 15)
        Me.Label_Grading.TabIndex = 235
        Me.Label_Grading.Text = "(Marking etc.)"
        '
        'Label_local
        '
        Me.Label_local.AutoSize = True
        Me.Label_local.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_local.Location = New System.Drawing.Point(53, 338)
        Me.Label_local.Name = "Label_local"
        Me.Label_local.Size = New System.Drawing.Size(569, 16)
        Me.Label_local.TabIndex = 234
        Me.Label_local.Text = "The local network version deletes all student exercise folders when they are no l" & _
            "onger required."
        '
        'Label_Project
        '
        Me.Label_Project.AutoSize = True
        Me.Label_Project.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Project.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label_Project.Location = New System.Drawing.Point(668, 161)
        Me.Label_Project.Name = "Label_Project"
        Me.Label_Project.Size = New System.Drawing.Size(48, 15)
        Me.Label_Project.TabIndex = 233
        Me.Label_Project.Text = "Project"
        '
        'Label_SubjectC
        '
        Me.Label_SubjectC.AutoSize = True
        Me.Label_SubjectC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SubjectC.ForeColor = System.Drawing.Color.Red
        Me.Label_SubjectC.Location = New System.Drawing.Point(521, 120)
        Me.Label_SubjectC.Name = "Label_SubjectC"
        Me.Label_SubjectC.Size = New System.Drawing.Size(50, 15)
        Me.Label_SubjectC.TabIndex = 232
        Me.Label_SubjectC.Text = "Subject"
        '
        'Label_ExerciseC
        '
        Me.Label_ExerciseC.AutoSize = True
        Me.Label_ExerciseC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ExerciseC.ForeColor = System.Drawing.Color.Red
        Me.Label_ExerciseC.Location = New System.Drawing.Point(582, 120)
        Me.Label_ExerciseC.Name = "Label_ExerciseC"
        Me.Label_ExerciseC.Size = New System.Drawing.Size(57, 15)
        Me.Label_ExerciseC.TabIndex = 231
        Me.Label_ExerciseC.Text = "Exercise"
        '
        'Label_Exercise2
        '
        Me.Label_Exercise2.AutoSize = True
        Me.Label_Exercise2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Exercise2.Location = New System.Drawing.Point(528, 14)
        Me.Label_Exercise2.Name = "Label_Exercise2"
        Me.Label_Exercise2.Size = New System.Drawing.Size(57, 15)
        Me.Label_Exercise2.TabIndex = 230
        Me.Label_Exercise2.Text = "Exercise"
        '
        'Label_ExerciseT
        '
        Me.Label_ExerciseT.AutoSize = True
        Me.Label_ExerciseT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ExerciseT.Location = New System.Drawing.Point(645, 287)
        Me.Label_ExerciseT.Name = "Label_ExerciseT"
        Me.Label_ExerciseT.Size = New System.Drawing.Size(57, 15)
        Me.Label_ExerciseT.TabIndex = 229
        Me.Label_ExerciseT.Text = "Exercise"
        '
        'Label_Exercise1
        '
        Me.Label_Exercise1.AutoSize = True
        Me.Label_Exercise1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Exercise1.Location = New System.Drawing.Point(615, 315)
        Me.Label_Exercise1.Name = "Label_Exercise1"
        Me.Label_Exercise1.Size = New System.Drawing.Size(57, 15)
        Me.Label_Exercise1.TabIndex = 228
        Me.Label_Exercise1.Text = "Exercise"
        '
        'Label_Student1
        '
        Me.Label_Student1.AutoSize = True
        Me.Label_Student1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Student1.Location = New System.Drawing.Point(486, 315)
        Me.Label_Student1.Name = "Label_Student1"
        Me.Label_Student1.Size = New System.Drawing.Size(51, 15)
        Me.Label_Student1.TabIndex = 227
        Me.Label_Student1.Text = "Student"
        '
        'Label_Student2
        '
        Me.Label_Student2.AutoSize = True
        Me.Label_Student2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Student2.Location = New System.Drawing.Point(394, 14)
        Me.Label_Student2.Name = "Label_Student2"
        Me.Label_Student2.Size = New System.Drawing.Size(51, 15)
        Me.Label_Student2.TabIndex = 226
        Me.Label_Student2.Text = "Student"
        '
        'Label_Class2
        '
        Me.Label_Class2.AutoSize = True
        Me.Label_Class2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Class2.Location = New System.Drawing.Point(338, 14)
        Me.Label_Class2.Name = "Label_Class2"
        Me.Label_Class2.Size = New System.Drawing.Size(39, 15)
        Me.Label_Class2.TabIndex = 225
        Me.Label_Class2.Text = "Class"
        '
        'Label_Class1
        '
        Me.Label_Class1.AutoSize = True
        Me.Label_Class1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Class1.Location = New System.Drawing.Point(438, 315)
        Me.Label_Class1.Name = "Label_Class1"
        Me.Label_Class1.Size = New System.Drawing.Size(39, 15)
        Me.Label_Class1.TabIndex = 224
        Me.Label_Class1.Text = "Class"
        '
        'Label_Subject2
        '
        Me.Label_Subject2.AutoSize = True
        Me.Label_Subject2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Subject2.Location = New System.Drawing.Point(461, 14)
        Me.Label_Subject2.Name = "Label_Subject2"
        Me.Label_Subject2.Size = New System.Drawing.Size(50, 15)
        Me.Label_Subject2.TabIndex = 223
        Me.Label_Subject2.Text = "Subject"
        '
        'Label_SubjectT
        '
        Me.Label_SubjectT.AutoSize = True
        Me.Label_SubjectT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SubjectT.Location = New System.Drawing.Point(539, 245)
        Me.Label_SubjectT.Name = "Label_SubjectT"
        Me.Label_SubjectT.Size = New System.Drawing.Size(50, 15)
        Me.Label_SubjectT.TabIndex = 222
        Me.Label_SubjectT.Text = "Subject"
        '
        'Label_Subject1
        '
        Me.Label_Subject1.AutoSize = True
        Me.Label_Subject1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Subject1.Location = New System.Drawing.Point(549, 315)
        Me.Label_Subject1.Name = "Label_Subject1"
        Me.Label_Subject1.Size = New System.Drawing.Size(50, 15)
        Me.Label_Subject1.TabIndex = 221
        Me.Label_Subject1.Text = "Subject"
        '
        'Label_Teacher1
        '
        Me.Label_Teacher1.AutoSize = True
        Me.Label_Teacher1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Teacher1.Location = New System.Drawing.Point(473, 245)
        Me.Label_Teacher1.Name = "Label_Teacher1"
        Me.Label_Teacher1.Size = New System.Drawing.Size(53, 15)
        Me.Label_Teacher1.TabIndex = 220
        Me.Label_Teacher1.Text = "Teacher"
        '
        'Label_Teacher2
        '
        Me.Label_Teacher2.AutoSize = True
        Me.Label_Teacher2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Teacher2.Location = New System.Drawing.Point(335, 149)
        Me.Label_Teacher2.Name = "Label_Teacher2"
        Me.Label_Teacher2.Size = New System.Drawing.Size(53, 15)
        Me.Label_Teacher2.TabIndex = 219
        Me.Label_Teacher2.Text = "Teacher"
        '
        'Label_Deleting
        '
        Me.Label_Deleting.AutoSize = True
        Me.Label_Deleting.BackColor = System.Drawing.Color.White
        Me.Label_Deleting.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Deleting.Location = New System.Drawing.Point(7, 4)
        Me.Label_Deleting.MaximumSize = New System.Drawing.Size(150, 0)
        Me.Label_Deleting.Name = "Label_Deleting"
        Me.Label_Deleting.Size = New System.Drawing.Size(148, 90)
        Me.Label_Deleting.TabIndex = 4
        Me.Label_Deleting.Text = "Current year folders and teacher folders can only be deleted when the current yea" & _
            "r is finished!"
        '
        'Label_Never
        '
        Me.Label_Never.AutoSize = True
        Me.Label_Never.Location = New System.Drawing.Point(34, 229)
        Me.Label_Never.Name = "Label_Never"
        Me.Label_Never.Size = New System.Drawing.Size(71, 13)
        Me.Label_Never.TabIndex = 3
        Me.Label_Never.Text = "Never delete!"
        '
        'Label_Temporary
        '
        Me.Label_Temporary.AutoSize = True
        Me.Label_Temporary.Location = New System.Drawing.Point(34, 210)
        Me.Label_Temporary.Name = "Label_Temporary"
        Me.Label_Temporary.Size = New System.Drawing.Size(57, 13)
        Me.Label_Temporary.TabIndex = 2
        Me.Label_Temporary.Text = "Temporary"
        '
        'Label_Network
        '
        Me.Label_Network.AutoSize = True
        Me.Label_Network.Location = New System.Drawing.Point(33, 191)
        Me.Label_Network.Name = "Label_Network"
        Me.Label_Network.Size = New System.Drawing.Size(114, 13)
        Me.Label_Network.TabIndex = 0
        Me.Label_Network.Text = "Local Network Version"
        '
        'Exercise_Viewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 365)
        Me.Controls.Add(Me.Panel_FTP)
        Me.Controls.Add(Me.Panel_License)
        Me.Controls.Add(Me.Panel_Languages)
        Me.Controls.Add(Me.Panel_ExType)
        Me.Controls.Add(Me.TextBox_Request)
        Me.Controls.Add(Me.Panel_Imports)
        Me.Controls.Add(Me.ListView_Exercises)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(400, 40)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Exercise_Viewer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Exercise_Viewer"
        Me.Panel_Languages.ResumeLayout(False)
        Me.Panel_Languages.PerformLayout()
        Me.Panel_ExType.ResumeLayout(False)
        Me.Panel_ExType.PerformLayout()
        Me.Panel_Imports.ResumeLayout(False)
        Me.Panel_Imports.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel_License.ResumeLayout(False)
        Me.Panel_License.PerformLayout()
        Me.Panel_FTP.ResumeLayout(False)
        Me.Panel_FTP.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView_Exercises As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Exercise1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Marks As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer_Request As System.Windows.Forms.Timer
    Friend WithEvents TextBox_Request As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Languages As System.Windows.Forms.Panel
    Friend WithEvents Label_Explanation As System.Windows.Forms.Label
    Friend WithEvents TextBox_Subject As System.Windows.Forms.TextBox
    Friend WithEvents Button_Deutsch As System.Windows.Forms.Button
    Friend WithEvents Button_Italiano As System.Windows.Forms.Button
    Friend WithEvents Button_Français As System.Windows.Forms.Button
    Friend WithEvents Button_Español As System.Windows.Forms.Button
    Friend WithEvents Button_English As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Panel_ExType As System.Windows.Forms.Panel
    Friend WithEvents Button_Images As System.Windows.Forms.Button
    Friend WithEvents Button_Audio As System.Windows.Forms.Button
    Friend WithEvents Button_Video As System.Windows.Forms.Button
    Friend WithEvents Label_ExType As System.Windows.Forms.Label
    Friend WithEvents Panel_Imports As System.Windows.Forms.Panel
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents Label_Imports As System.Windows.Forms.Label
    Friend WithEvents ListView_Exercises2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Exercise As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Subject As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Publisher As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Save_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox_LicenseTexts As System.Windows.Forms.TextBox
    Friend WithEvents Panel_License As System.Windows.Forms.Panel
    Friend WithEvents Button_EN_FR As System.Windows.Forms.Button
    Friend WithEvents Button_Refuse As System.Windows.Forms.Button
    Friend WithEvents Button_Agree As System.Windows.Forms.Button
    Friend WithEvents TextBox_License As System.Windows.Forms.TextBox
    Friend WithEvents Panel_FTP As System.Windows.Forms.Panel
    Friend WithEvents Label_local As System.Windows.Forms.Label
    Friend WithEvents Label_Project As System.Windows.Forms.Label
    Friend WithEvents Label_SubjectC As System.Windows.Forms.Label
    Friend WithEvents Label_ExerciseC As System.Windows.Forms.Label
    Friend WithEvents Label_Exercise2 As System.Windows.Forms.Label
    Friend WithEvents Label_ExerciseT As System.Windows.Forms.Label
    Friend WithEvents Label_Exercise1 As System.Windows.Forms.Label
    Friend WithEvents Label_Student1 As System.Windows.Forms.Label
    Friend WithEvents Label_Student2 As System.Windows.Forms.Label
    Friend WithEvents Label_Class2 As System.Windows.Forms.Label
    Friend WithEvents Label_Class1 As System.Windows.Forms.Label
    Friend WithEvents Label_Subject2 As System.Windows.Forms.Label
    Friend WithEvents Label_SubjectT As System.Windows.Forms.Label
    Friend WithEvents Label_Subject1 As System.Windows.Forms.Label
    Friend WithEvents Label_Teacher1 As System.Windows.Forms.Label
    Friend WithEvents Label_Teacher2 As System.Windows.Forms.Label
    Friend WithEvents Label_Deleting As System.Windows.Forms.Label
    Friend WithEvents Label_Never As System.Windows.Forms.Label
    Friend WithEvents Label_Temporary As System.Windows.Forms.Label
    Friend WithEvents Label_Network As System.Windows.Forms.Label
    Friend WithEvents Label_Grading As System.Windows.Forms.Label
    Friend WithEvents Label_Exercises As System.Windows.Forms.Label
End Class
