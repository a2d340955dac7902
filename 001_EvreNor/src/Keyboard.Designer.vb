<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Exploitation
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Edition = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cutter = New System.Windows.Forms.ToolStripMenuItem()
        Me.Copier = New System.Windows.Forms.ToolStripMenuItem()
        Me.Paster = New System.Windows.Forms.ToolStripMenuItem()
        Me.Deleter = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllText = New System.Windows.Forms.ToolStripMenuItem()
        Me.Police = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompleteText = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectionOnly = New System.Windows.Forms.ToolStripMenuItem()
        Me.Internet = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDefaultPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.Orientation = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeftRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.RightLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Timer_Counters = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_SetText = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker_PlayRecord = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker_DeleteFile = New System.ComponentModel.BackgroundWorker()
        Me.PictureDown = New System.Windows.Forms.Button()
        Me.PictureNumber = New System.Windows.Forms.Label()
        Me.PictureUp = New System.Windows.Forms.Button()
        Me.Button_Resize = New System.Windows.Forms.Button()
        Me.Button_Delete = New System.Windows.Forms.Button()
        Me.Label_Observation = New System.Windows.Forms.Label()
        Me.Label_Record = New System.Windows.Forms.Label()
        Me.Label_Write = New System.Windows.Forms.Label()
        Me.CheckBox_Limited_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Unlimited_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Limited_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Unlimited_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Limited_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Unlimited_3 = New System.Windows.Forms.CheckBox()
        Me.Button_CounterDown_1 = New System.Windows.Forms.Button()
        Me.Button_CounterDown_2 = New System.Windows.Forms.Button()
        Me.Button_CounterDown_3 = New System.Windows.Forms.Button()
        Me.Counter_1 = New System.Windows.Forms.Label()
        Me.Counter_2 = New System.Windows.Forms.Label()
        Me.Counter_3 = New System.Windows.Forms.Label()
        Me.Button_CounterUp_1 = New System.Windows.Forms.Button()
        Me.Button_CounterUp_2 = New System.Windows.Forms.Button()
        Me.Button_CounterUp_3 = New System.Windows.Forms.Button()
        Me.PhaseDown = New System.Windows.Forms.Button()
        Me.CurrentPhase = New System.Windows.Forms.Label()
        Me.PhaseUp = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Shadow = New System.Windows.Forms.Button()
        Me.CheckBox_Recording = New System.Windows.Forms.CheckBox()
        Me.Button_PlayRecording = New System.Windows.Forms.Button()
        Me.LightOn = New System.Windows.Forms.Button()
        Me.LightOff = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Edition, Me.Internet, Me.Orientation})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.Edition.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Cutter, Me.Copier, Me.Paster, Me.Deleter, Me.SelectAllText, Me.Police})
        Me.Edition.Text = "&Edition"
        Me.Cutter.Text = "&Couper (Ctrl + X)"
        Me.Copier.Text = "Co&pier (Ctrl + C)"
        Me.Paster.Text = "C&oller (Ctrl + V)"
        Me.Deleter.Text = "E&ffacer sélection (Suppr)"
        Me.SelectAllText.Text = "Sélectio&nner tout (Ctrl + A)"
        Me.Police.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompleteText, Me.SelectionOnly})
        Me.Police.Text = "Po&lice"
        Me.CompleteText.Text = "&Texte entier"
        Me.SelectionOnly.Text = "Texte &sélectionné"
        Me.Internet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenDefaultPage})
        Me.Internet.Text = "Accès &Internet"
        Me.OpenDefaultPage.Text = "&Ouvrir page par défaut"
        Me.Orientation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LeftRight, Me.RightLeft})
        Me.Orientation.Text = "&Gauche-droite/droite-gauche"
        Me.LeftRight.Checked = True
        Me.LeftRight.Text = "&Gauche-droite"
        Me.RightLeft.Text = "Droite-gauche"
        '
        'Timer_Counters
        '
        Me.Timer_Counters.Interval = 150
        '
        'PictureDown, PictureNumber, PictureUp: the item shown; Button_Resize, Button_Delete
        '
        Me.PictureDown.BackgroundImage = My.Resources.Resources.PictureDown1
        Me.PictureDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PictureDown.Location = New System.Drawing.Point(10, 34)
        Me.PictureDown.Name = "PictureDown"
        Me.PictureDown.Size = New System.Drawing.Size(32, 32)
        Me.PictureNumber.BackColor = System.Drawing.Color.White
        Me.PictureNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureNumber.Font = New System.Drawing.Font("Georgia", 14.25!)
        Me.PictureNumber.Location = New System.Drawing.Point(46, 36)
        Me.PictureNumber.Name = "PictureNumber"
        Me.PictureNumber.Size = New System.Drawing.Size(40, 28)
        Me.PictureNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureUp.BackgroundImage = My.Resources.Resources.PictureUp1
        Me.PictureUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PictureUp.Location = New System.Drawing.Point(90, 34)
        Me.PictureUp.Name = "PictureUp"
        Me.PictureUp.Size = New System.Drawing.Size(32, 32)
        Me.Button_Resize.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Button_Resize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Resize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Resize.Font = New System.Drawing.Font("Georgia", 11.25!, System.Drawing.FontStyle.Italic)
        Me.Button_Resize.ForeColor = System.Drawing.Color.White
        Me.Button_Resize.Location = New System.Drawing.Point(150, 34)
        Me.Button_Resize.Name = "Button_Resize"
        Me.Button_Resize.Size = New System.Drawing.Size(140, 32)
        Me.Button_Resize.Text = "Taille"
        Me.Button_Resize.UseVisualStyleBackColor = False
        Me.Button_Delete.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Button_Delete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Delete.Font = New System.Drawing.Font("Georgia", 11.25!, System.Drawing.FontStyle.Italic)
        Me.Button_Delete.ForeColor = System.Drawing.Color.White
        Me.Button_Delete.Location = New System.Drawing.Point(300, 34)
        Me.Button_Delete.Name = "Button_Delete"
        Me.Button_Delete.Size = New System.Drawing.Size(140, 32)
        Me.Button_Delete.Text = "Supprimer"
        Me.Button_Delete.UseVisualStyleBackColor = False
        '
        'The three phases: caption (recording and writing switch on and off), limited or not, time
        '
        Me.Label_Observation.Location = New System.Drawing.Point(10, 84)
        Me.Label_Record.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Record.Location = New System.Drawing.Point(10, 134)
        Me.Label_Write.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Write.Location = New System.Drawing.Point(10, 184)
        Me.CheckBox_Limited_1.Location = New System.Drawing.Point(145, 76)
        Me.CheckBox_Unlimited_1.Location = New System.Drawing.Point(145, 98)
        Me.CheckBox_Limited_2.Location = New System.Drawing.Point(145, 126)
        Me.CheckBox_Unlimited_2.Location = New System.Drawing.Point(145, 148)
        Me.CheckBox_Limited_3.Location = New System.Drawing.Point(145, 176)
        Me.CheckBox_Unlimited_3.Location = New System.Drawing.Point(145, 198)
        Me.Button_CounterDown_1.Location = New System.Drawing.Point(265, 80)
        Me.Button_CounterDown_2.Location = New System.Drawing.Point(265, 130)
        Me.Button_CounterDown_3.Location = New System.Drawing.Point(265, 180)
        Me.Counter_1.Location = New System.Drawing.Point(302, 83)
        Me.Counter_2.Location = New System.Drawing.Point(302, 133)
        Me.Counter_3.Location = New System.Drawing.Point(302, 183)
        Me.Button_CounterUp_1.Location = New System.Drawing.Point(368, 80)
        Me.Button_CounterUp_2.Location = New System.Drawing.Point(368, 130)
        Me.Button_CounterUp_3.Location = New System.Drawing.Point(368, 180)
        For Each Caption As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.Label_Observation, Me.Label_Record, Me.Label_Write}
            Caption.BackColor = System.Drawing.Color.Gainsboro
            Caption.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Caption.Size = New System.Drawing.Size(130, 24)
            Caption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Next
        For Each Box As System.Windows.Forms.CheckBox In New System.Windows.Forms.CheckBox() {Me.CheckBox_Limited_1, Me.CheckBox_Unlimited_1, Me.CheckBox_Limited_2, Me.CheckBox_Unlimited_2, Me.CheckBox_Limited_3, Me.CheckBox_Unlimited_3}
            Box.AutoCheck = False
            Box.Cursor = System.Windows.Forms.Cursors.Hand
            Box.Size = New System.Drawing.Size(115, 22)
        Next
        For Each Arrow As System.Windows.Forms.Button In New System.Windows.Forms.Button() {Me.Button_CounterDown_1, Me.Button_CounterDown_2, Me.Button_CounterDown_3, Me.Button_CounterUp_1, Me.Button_CounterUp_2, Me.Button_CounterUp_3}
            Arrow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Arrow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
            Arrow.Size = New System.Drawing.Size(32, 32)
        Next
        For Each Counter As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.Counter_1, Me.Counter_2, Me.Counter_3}
            Counter.BackColor = System.Drawing.Color.White
            Counter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Counter.Font = New System.Drawing.Font("Times New Roman", 14.25!)
            Counter.Size = New System.Drawing.Size(62, 26)
            Counter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Next
        Me.Button_CounterDown_1.Name = "Button_CounterDown_1"
        Me.Button_CounterDown_2.Name = "Button_CounterDown_2"
        Me.Button_CounterDown_3.Name = "Button_CounterDown_3"
        Me.Button_CounterUp_1.Name = "Button_CounterUp_1"
        Me.Button_CounterUp_2.Name = "Button_CounterUp_2"
        Me.Button_CounterUp_3.Name = "Button_CounterUp_3"
        Me.CheckBox_Limited_1.Name = "CheckBox_Limited_1"
        Me.CheckBox_Unlimited_1.Name = "CheckBox_Unlimited_1"
        Me.CheckBox_Limited_2.Name = "CheckBox_Limited_2"
        Me.CheckBox_Unlimited_2.Name = "CheckBox_Unlimited_2"
        Me.CheckBox_Limited_3.Name = "CheckBox_Limited_3"
        Me.CheckBox_Unlimited_3.Name = "CheckBox_Unlimited_3"
        Me.Counter_1.Name = "Counter_1"
        Me.Counter_2.Name = "Counter_2"
        Me.Counter_3.Name = "Counter_3"
        '
        'PhaseDown, CurrentPhase, PhaseUp: the phase whose text is in RichTextBox1
        '
        Me.PhaseDown.BackgroundImage = My.Resources.Resources.PictureDown2
        Me.PhaseDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PhaseDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PhaseDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PhaseDown.Location = New System.Drawing.Point(10, 234)
        Me.PhaseDown.Size = New System.Drawing.Size(32, 32)
        Me.CurrentPhase.BackColor = System.Drawing.Color.LemonChiffon
        Me.CurrentPhase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CurrentPhase.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.CurrentPhase.Location = New System.Drawing.Point(46, 236)
        Me.CurrentPhase.Size = New System.Drawing.Size(200, 28)
        Me.CurrentPhase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PhaseUp.BackgroundImage = My.Resources.Resources.PictureUp1
        Me.PhaseUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PhaseUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PhaseUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PhaseUp.Location = New System.Drawing.Point(250, 234)
        Me.PhaseUp.Size = New System.Drawing.Size(32, 32)
        Me.RichTextBox1.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.RichTextBox1.Location = New System.Drawing.Point(10, 274)
        Me.RichTextBox1.Size = New System.Drawing.Size(436, 240)
        Me.Shadow.BackColor = System.Drawing.Color.Black
        Me.Shadow.Enabled = False
        Me.Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Shadow.Location = New System.Drawing.Point(15, 279)
        Me.Shadow.Size = New System.Drawing.Size(436, 240)
        '
        'CheckBox_Recording: the teacher's prompt for the phase; LightOn while it is recorded
        '
        Me.CheckBox_Recording.AutoCheck = False
        Me.CheckBox_Recording.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBox_Recording.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox_Recording.Location = New System.Drawing.Point(10, 530)
        Me.CheckBox_Recording.Size = New System.Drawing.Size(250, 30)
        Me.CheckBox_Recording.Text = "Consigne enregistrée"
        Me.CheckBox_Recording.UseVisualStyleBackColor = False
        Me.Button_PlayRecording.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_PlayRecording.Image = My.Resources.Resources.start1
        Me.Button_PlayRecording.Location = New System.Drawing.Point(270, 530)
        Me.Button_PlayRecording.Size = New System.Drawing.Size(130, 30)
        Me.Button_PlayRecording.Text = "Écouter"
        Me.Button_PlayRecording.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LightOn.BackgroundImage = My.Resources.Resources.lampon
        Me.LightOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOn.Location = New System.Drawing.Point(410, 528)
        Me.LightOn.Size = New System.Drawing.Size(34, 34)
        Me.LightOn.Visible = False
        Me.LightOff.BackgroundImage = My.Resources.Resources.lampoff
        Me.LightOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOff.Location = New System.Drawing.Point(410, 528)
        Me.LightOff.Size = New System.Drawing.Size(34, 34)
        '
        'Exploitation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(456, 572)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MenuStrip1, Me.PictureDown, Me.PictureNumber, Me.PictureUp, Me.Button_Resize, Me.Button_Delete, Me.Label_Observation, Me.Label_Record, Me.Label_Write, Me.CheckBox_Limited_1, Me.CheckBox_Unlimited_1, Me.CheckBox_Limited_2, Me.CheckBox_Unlimited_2, Me.CheckBox_Limited_3, Me.CheckBox_Unlimited_3, Me.Button_CounterDown_1, Me.Button_CounterDown_2, Me.Button_CounterDown_3, Me.Counter_1, Me.Counter_2, Me.Counter_3, Me.Button_CounterUp_1, Me.Button_CounterUp_2, Me.Button_CounterUp_3, Me.PhaseDown, Me.CurrentPhase, Me.PhaseUp, Me.RichTextBox1, Me.Shadow, Me.CheckBox_Recording, Me.Button_PlayRecording, Me.LightOn, Me.LightOff})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Exploitation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Détails"
        Me.MenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button_CounterUp_1 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterUp_3 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown_1 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown_3 As System.Windows.Forms.Button
    Friend WithEvents Copier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cutter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Deleter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Paster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompleteText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectionOnly As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDefaultPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureUp As System.Windows.Forms.Button
    Friend WithEvents PictureDown As System.Windows.Forms.Button
    Friend WithEvents PictureNumber As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Recording As System.Windows.Forms.CheckBox
    Friend WithEvents Button_PlayRecording As System.Windows.Forms.Button
    Friend WithEvents Button_Resize As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Edition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Police As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Internet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Orientation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label_Observation As System.Windows.Forms.Label
    Friend WithEvents Label_Write As System.Windows.Forms.Label
End Class
