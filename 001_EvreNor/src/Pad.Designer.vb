<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pad))
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button_ClosePad = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SpecialCharacters = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardD = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardE = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardF = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Edition = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cutter = New System.Windows.Forms.ToolStripMenuItem()
        Me.Copier = New System.Windows.Forms.ToolStripMenuItem()
        Me.Paster = New System.Windows.Forms.ToolStripMenuItem()
        Me.Deleter = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllText = New System.Windows.Forms.ToolStripMenuItem()
        Me.Police = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompleteText = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectionOnly = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedText = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlueText = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackText = New System.Windows.Forms.ToolStripMenuItem()
        Me.Internet = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDefaultPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePage = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestorePage = New System.Windows.Forms.ToolStripMenuItem()
        Me.Orientation = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeftRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.RightLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_Request = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Request = New System.Windows.Forms.TextBox()
        Me.TextBox_HoldText = New System.Windows.Forms.TextBox()
        Me.TextBox_Help1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Help2 = New System.Windows.Forms.TextBox()
        Me.Text_Cover = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RichTextBox1.Location = New System.Drawing.Point(2, 27)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox1.ShowSelectionMargin = True
        Me.RichTextBox1.Size = New System.Drawing.Size(468, 313)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'Button_ClosePad
        '
        Me.Button_ClosePad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_ClosePad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_ClosePad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ClosePad.FlatAppearance.BorderSize = 0
        Me.Button_ClosePad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_ClosePad.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Button_ClosePad.Location = New System.Drawing.Point(14, 359)
        Me.Button_ClosePad.Name = "Button_ClosePad"
        Me.Button_ClosePad.Size = New System.Drawing.Size(434, 48)
        Me.Button_ClosePad.TabIndex = 2
        Me.Button_ClosePad.Text = "&Cliquez ici quand vous avez terminé d'écrire."
        Me.Button_ClosePad.UseVisualStyleBackColor = False
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(90, 229)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpecialCharacters, Me.Edition, Me.Internet, Me.Orientation, Me.Help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(474, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SpecialCharacters
        '
        Me.SpecialCharacters.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KeyboardD, Me.KeyboardE, Me.KeyboardF, Me.KeyboardI})
        Me.SpecialCharacters.Name = "SpecialCharacters"
        Me.SpecialCharacters.Size = New System.Drawing.Size(120, 20)
        Me.SpecialCharacters.Text = "&Caractères spéciaux"
        '
        'KeyboardD
        '
        Me.KeyboardD.Name = "KeyboardD"
        Me.KeyboardD.Size = New System.Drawing.Size(116, 22)
        Me.KeyboardD.Text = "Deutsch"
        '
        'KeyboardE
        '
        Me.KeyboardE.Name = "KeyboardE"
        Me.KeyboardE.Size = New System.Drawing.Size(116, 22)
        Me.KeyboardE.Text = "Español"
        '
        'KeyboardF
        '
        Me.KeyboardF.Name = "KeyboardF"
        Me.KeyboardF.Size = New System.Drawing.Size(116, 22)
        Me.KeyboardF.Text = "Français"
        '
        'KeyboardI
        '
        Me.KeyboardI.Name = "KeyboardI"
        Me.KeyboardI.Size = New System.Drawing.Size(116, 22)
        Me.KeyboardI.Text = "Italiano"
        '
        'Edition
        '
        Me.Edition.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Cutter, Me.Copier, Me.Paster, Me.Deleter, Me.SelectAllText, Me.Police, Me.RedText, Me.BlueText, Me.BlackText})
        Me.Edition.Name = "Edition"
        Me.Edition.Size = New System.Drawing.Size(50, 20)
        Me.Edition.Text = "&Edition"
        '
        'Cutter
        '
        Me.Cutter.Name = "Cutter"
        Me.Cutter.Size = New System.Drawing.Size(201, 22)
        Me.Cutter.Text = "&Couper (Ctrl + X)"
        '
        'Copier
        '
        Me.Copier.Name = "Copier"
        Me.Copier.Size = New System.Drawing.Size(201, 22)
        Me.Copier.Text = "Co&pier (Ctrl + C)"
        '
        'Paster
        '
        Me.Paster.Name = "Paster"
        Me.Paster.Size = New System.Drawing.Size(201, 22)
        Me.Paster.Text = "C&oller (Ctrl + V)"
        '
        'Deleter
        '
        Me.Deleter.Name = "Deleter"
        Me.Deleter.Size = New System.Drawing.Size(201, 22)
        Me.Deleter.Text = "E&ffacer sélection (Suppr)"
        '
        'SelectAllText
        '
        Me.SelectAllText.Name = "SelectAllText"
        Me.SelectAllText.Size = New System.Drawing.Size(201, 22)
        Me.SelectAllText.Text = "Sélectio&nner tout (Ctrl + A)"
        '
        'Police
        '
        Me.Police.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompleteText, Me.SelectionOnly})
        Me.Police.Name = "Police"
        Me.Police.Size = New System.Drawing.Size(201, 22)
        Me.Police.Text = "Po&lice"
        '
        'CompleteText
        '
        Me.CompleteText.Name = "CompleteText"
        Me.CompleteText.Size = New System.Drawing.Size(158, 22)
        Me.CompleteText.Text = "&Texte entier"
        '
        'SelectionOnly
        '
        Me.SelectionOnly.Name = "SelectionOnly"
        Me.SelectionOnly.Size = New System.Drawing.Size(158, 22)
        Me.SelectionOnly.Text = "Texte &sélectionné"
        '
        'RedText
        '
        Me.RedText.Enabled = False
        Me.RedText.Name = "RedText"
        Me.RedText.Size = New System.Drawing.Size(201, 22)
        Me.RedText.Text = "Sélection en rouge"
        '
        'BlueText
        '
        Me.BlueText.Enabled = False
        Me.BlueText.Name = "BlueText"
        Me.BlueText.Size = New System.Drawing.Size(201, 22)
        Me.BlueText.Text = "Sélection en bleu"
        '
        'BlackText
        '
        Me.BlackText.Enabled = False
        Me.BlackText.Name = "BlackText"
        Me.BlackText.Size = New System.Drawing.Size(201, 22)
        Me.BlackText.Text = "Sélection en noir"
        '
        'Internet
        '
        Me.Internet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenDefaultPage, Me.ChangePage, Me.RestorePage})
        Me.Internet.Name = "Internet"
        Me.Internet.Size = New System.Drawing.Size(90, 20)
        Me.Internet.Text = "Accès &Internet"
        '
        'OpenDefaultPage
        '
        Me.OpenDefaultPage.Name = "OpenDefaultPage"
        Me.OpenDefaultPage.Size = New System.Drawing.Size(202, 22)
        Me.OpenDefaultPage.Text = "&Ouvrir page par défaut"
        '
        'ChangePage
        '
        Me.ChangePage.Name = "ChangePage"
        Me.ChangePage.Size = New System.Drawing.Size(202, 22)
        Me.ChangePage.Text = "&Changer page par défault"
        '
        'RestorePage
        '
        Me.RestorePage.Name = "RestorePage"
        Me.RestorePage.Size = New System.Drawing.Size(202, 22)
        Me.RestorePage.Text = "Restaurer page par défaut"
        '
        'Orientation
        '
        Me.Orientation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LeftRight, Me.RightLeft})
        Me.Orientation.Name = "Orientation"
        Me.Orientation.Size = New System.Drawing.Size(158, 20)
        Me.Orientation.Text = "&Gauche-droite/droite-gauche"
        '
        'LeftRight
        '
        Me.LeftRight.Checked = True
        Me.LeftRight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LeftRight.Name = "LeftRight"
        Me.LeftRight.Size = New System.Drawing.Size(143, 22)
        Me.LeftRight.Text = "&Gauche-droite"
        '
        'RightLeft
        '
        Me.RightLeft.Name = "RightLeft"
        Me.RightLeft.Size = New System.Drawing.Size(143, 22)
        Me.RightLeft.Text = "Droite-gauche"
        '
        'Help
        '
        Me.Help.Name = "Help"
        Me.Help.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.Help.Size = New System.Drawing.Size(41, 20)
        Me.Help.Text = "&Aide"
        '
        'Timer_Request
        '
        '
        'TextBox_Request
        '
        Me.TextBox_Request.Location = New System.Drawing.Point(110, 204)
        Me.TextBox_Request.Multiline = True
        Me.TextBox_Request.Name = "TextBox_Request"
        Me.TextBox_Request.Size = New System.Drawing.Size(248, 20)
        Me.TextBox_Request.TabIndex = 9
        Me.TextBox_Request.Visible = False
        '
        'TextBox_HoldText
        '
        Me.TextBox_HoldText.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_HoldText.Location = New System.Drawing.Point(47, 75)
        Me.TextBox_HoldText.Multiline = True
        Me.TextBox_HoldText.Name = "TextBox_HoldText"
        Me.TextBox_HoldText.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_HoldText.TabIndex = 10
        Me.TextBox_HoldText.Visible = False
        '
        'TextBox_Help1
        '
        Me.TextBox_Help1.Location = New System.Drawing.Point(18, 205)
        Me.TextBox_Help1.Multiline = True
        Me.TextBox_Help1.Name = "TextBox_Help1"
        Me.TextBox_Help1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help1.TabIndex = 11
        Me.TextBox_Help1.Text = resources.GetString("TextBox_Help1.Text")
        Me.TextBox_Help1.Visible = False
        '
        'TextBox_Help2
        '
        Me.TextBox_Help2.Location = New System.Drawing.Point(184, 204)
        Me.TextBox_Help2.Multiline = True
        Me.TextBox_Help2.Name = "TextBox_Help2"
        Me.TextBox_Help2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help2.TabIndex = 12
        Me.TextBox_Help2.Text = resources.GetString("TextBox_Help2.Text")
        Me.TextBox_Help2.Visible = False
        '
        'Text_Cover
        '
        Me.Text_Cover.BackColor = System.Drawing.Color.White
        Me.Text_Cover.Enabled = False
        Me.Text_Cover.FlatAppearance.BorderSize = 0
        Me.Text_Cover.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Text_Cover.ForeColor = System.Drawing.Color.White
        Me.Text_Cover.Location = New System.Drawing.Point(4, 29)
        Me.Text_Cover.Name = "Text_Cover"
        Me.Text_Cover.Size = New System.Drawing.Size(444, 309)
        Me.Text_Cover.TabIndex = 14
        Me.Text_Cover.UseVisualStyleBackColor = False
        Me.Text_Cover.Visible = False
        '
        'Pad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 428)
        Me.ControlBox = False
        Me.Controls.Add(Me.Text_Cover)
        Me.Controls.Add(Me.TextBox_Help2)
        Me.Controls.Add(Me.TextBox_Help1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_ClosePad)
        Me.Controls.Add(Me.TextBox_Request)
        Me.Controls.Add(Me.TextBox_HoldText)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(530, 250)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(485, 466)
        Me.Name = "Pad"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Bloc-notes Médiacours multilingue"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_ClosePad As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SpecialCharacters As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Edition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cutter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Copier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Paster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Deleter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Police As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompleteText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectionOnly As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Internet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDefaultPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestorePage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Orientation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LeftRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RightLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlueText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlackText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_Request As System.Windows.Forms.Timer
    Friend WithEvents TextBox_Request As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_HoldText As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Help1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Help2 As System.Windows.Forms.TextBox
    Friend WithEvents Text_Cover As System.Windows.Forms.Button
End Class
