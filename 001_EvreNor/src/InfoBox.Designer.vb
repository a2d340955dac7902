<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfoBox))
        Me.Label_MDC_Presentation = New System.Windows.Forms.Label()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Label_Acknowledgements = New System.Windows.Forms.Label()
        Me.Label_WinApi_Link = New System.Windows.Forms.Label()
        Me.TextBox_Lesser_GNU = New System.Windows.Forms.TextBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.Label_Under_Lesser_GNU = New System.Windows.Forms.Label()
        Me.TextBox_GNU = New System.Windows.Forms.TextBox()
        Me.Label_AutoIt_Link = New System.Windows.Forms.Label()
        Me.Label_AutoIt_License = New System.Windows.Forms.Label()
        Me.Label_CallButler_Link = New System.Windows.Forms.Label()
        Me.Label_LameLink = New System.Windows.Forms.Label()
        Me.Label_UnderGNU = New System.Windows.Forms.Label()
        Me.TextBox_Blurb = New System.Windows.Forms.TextBox()
        Me.Label_NAudio = New System.Windows.Forms.Label()
        Me.Label_MSPublic = New System.Windows.Forms.Label()
        Me.TextBox_MSPublic = New System.Windows.Forms.TextBox()
        Me.Timer_ChangeCursor = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Acknowledgements = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label_MDC_Presentation
        '
        Me.Label_MDC_Presentation.AutoSize = True
        Me.Label_MDC_Presentation.Location = New System.Drawing.Point(12, 9)
        Me.Label_MDC_Presentation.MaximumSize = New System.Drawing.Size(380, 400)
        Me.Label_MDC_Presentation.Name = "Label_MDC_Presentation"
        Me.Label_MDC_Presentation.Size = New System.Drawing.Size(379, 65)
        Me.Label_MDC_Presentation.TabIndex = 4
        Me.Label_MDC_Presentation.Text = resources.GetString("Label_MDC_Presentation.Text")
        '
        'Button_OK
        '
        Me.Button_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_OK.Location = New System.Drawing.Point(163, 363)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(75, 23)
        Me.Button_OK.TabIndex = 3
        Me.Button_OK.Text = "&OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'Label_Acknowledgements
        '
        Me.Label_Acknowledgements.AutoSize = True
        Me.Label_Acknowledgements.Location = New System.Drawing.Point(12, 85)
        Me.Label_Acknowledgements.MaximumSize = New System.Drawing.Size(380, 400)
        Me.Label_Acknowledgements.Name = "Label_Acknowledgements"
        Me.Label_Acknowledgements.Size = New System.Drawing.Size(378, 312)
        Me.Label_Acknowledgements.TabIndex = 5
        Me.Label_Acknowledgements.Text = resources.GetString("Label_Acknowledgements.Text")
        '
        'Label_WinApi_Link
        '
        Me.Label_WinApi_Link.AutoSize = True
        Me.Label_WinApi_Link.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_WinApi_Link.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label_WinApi_Link.Location = New System.Drawing.Point(108, 151)
        Me.Label_WinApi_Link.Name = "Label_WinApi_Link"
        Me.Label_WinApi_Link.Size = New System.Drawing.Size(158, 13)
        Me.Label_WinApi_Link.TabIndex = 9
        Me.Label_WinApi_Link.Text = "http://mwinapi.sourceforge.net/"
        '
        'TextBox_Lesser_GNU
        '
        Me.TextBox_Lesser_GNU.Location = New System.Drawing.Point(13, 40)
        Me.TextBox_Lesser_GNU.Multiline = True
        Me.TextBox_Lesser_GNU.Name = "TextBox_Lesser_GNU"
        Me.TextBox_Lesser_GNU.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Lesser_GNU.Size = New System.Drawing.Size(374, 309)
        Me.TextBox_Lesser_GNU.TabIndex = 11
        Me.TextBox_Lesser_GNU.Text = resources.GetString("TextBox_Lesser_GNU.Text")
        Me.TextBox_Lesser_GNU.Visible = False
        '
        'ButtonClose
        '
        Me.ButtonClose.AutoSize = True
        Me.ButtonClose.Location = New System.Drawing.Point(150, 12)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(100, 23)
        Me.ButtonClose.TabIndex = 12
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        Me.ButtonClose.Visible = False
        '
        'Label_Under_Lesser_GNU
        '
        Me.Label_Under_Lesser_GNU.AutoSize = True
        Me.Label_Under_Lesser_GNU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Under_Lesser_GNU.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label_Under_Lesser_GNU.Location = New System.Drawing.Point(108, 170)
        Me.Label_Under_Lesser_GNU.Name = "Label_Under_Lesser_GNU"
        Me.Label_Under_Lesser_GNU.Size = New System.Drawing.Size(137, 13)
        Me.Label_Under_Lesser_GNU.TabIndex = 13
        Me.Label_Under_Lesser_GNU.Text = "Under Lesser GNU License"
        '
        'TextBox_GNU
        '
        Me.TextBox_GNU.Location = New System.Drawing.Point(13, 40)
        Me.TextBox_GNU.Multiline = True
        Me.TextBox_GNU.Name = "TextBox_GNU"
        Me.TextBox_GNU.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_GNU.Size = New System.Drawing.Size(374, 309)
        Me.TextBox_GNU.TabIndex = 15
        Me.TextBox_GNU.Text = resources.GetString("TextBox_GNU.Text")
        Me.TextBox_GNU.Visible = False
        '
        'Label_AutoIt_Link
        '
        Me.Label_AutoIt_Link.AutoSize = True
        Me.Label_AutoIt_Link.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_AutoIt_Link.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label_AutoIt_Link.Location = New System.Drawing.Point(108, 252)
        Me.Label_AutoIt_Link.Name = "Label_AutoIt_Link"
        Me.Label_AutoIt_Link.Size = New System.Drawing.Size(201, 13)
        Me.Label_AutoIt_Link.TabIndex = 16
        Me.Label_AutoIt_Link.Text = "https://www.autoitscript.com/site/autoit/"
        '
        'Label_AutoIt_License
        '
        Me.Label_AutoIt_License.AutoSize = True
        Me.Label_AutoIt_License.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_AutoIt_License.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label_AutoIt_License.Location = New System.Drawing.Point(108, 272)
        Me.Label_AutoIt_License.Name = "Label_AutoIt_License"
        Me.Label_AutoIt_License.Size = New System.Drawing.Size(267, 13)
        Me.Label_AutoIt_License.TabIndex = 17
        Me.Label_AutoIt_License.Text = "https://www.autoitscript.com/autoit3/docs/license.htm"
        '
        'Label_CallButler_Link
        '
        Me.Label_CallButler_Link.AutoSize = True
        Me.Label_CallButler_Link.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_CallButler_Link.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label_CallButler_Link.Location = New System.Drawing.Point(108, 191)
        Me.Label_CallButler_Link.Name = "Label_CallButler_Link"
        Me.Label_CallButler_Link.Size = New System.Drawing.Size(212, 13)
        Me.Label_CallButler_Link.TabIndex = 19
        Me.Label_CallButler_Link.Text = "https://archive.codeplex.com/?p=callbutler"
        '
        'Label_LameLink
        '
        Me.Label_LameLink.AutoSize = True
        Me.Label_LameLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_LameLink.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label_LameLink.Location = New System.Drawing.Point(108, 215)
        Me.Label_LameLink.Name = "Label_LameLink"
        Me.Label_LameLink.Size = New System.Drawing.Size(142, 13)
        Me.Label_LameLink.TabIndex = 20
        Me.Label_LameLink.Text = "http://lame.sourceforge.net/"
        '
        'Label_UnderGNU
        '
        Me.Label_UnderGNU.AutoSize = True
        Me.Label_UnderGNU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_UnderGNU.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label_UnderGNU.Location = New System.Drawing.Point(108, 231)
        Me.Label_UnderGNU.Name = "Label_UnderGNU"
        Me.Label_UnderGNU.Size = New System.Drawing.Size(103, 13)
        Me.Label_UnderGNU.TabIndex = 21
        Me.Label_UnderGNU.Text = "Under GNU License"
        '
        'TextBox_Blurb
        '
        Me.TextBox_Blurb.Location = New System.Drawing.Point(24, 364)
        Me.TextBox_Blurb.Multiline = True
        Me.TextBox_Blurb.Name = "TextBox_Blurb"
        Me.TextBox_Blurb.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Blurb.TabIndex = 22
        Me.TextBox_Blurb.Text = resources.GetString("TextBox_Blurb.Text")
        Me.TextBox_Blurb.Visible = False
        '
        'Label_NAudio
        '
        Me.Label_NAudio.AutoSize = True
        Me.Label_NAudio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_NAudio.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label_NAudio.Location = New System.Drawing.Point(108, 296)
        Me.Label_NAudio.Name = "Label_NAudio"
        Me.Label_NAudio.Size = New System.Drawing.Size(202, 13)
        Me.Label_NAudio.TabIndex = 31
        Me.Label_NAudio.Text = "https://archive.codeplex.com/?p=naudio"
        '
        'Label_MSPublic
        '
        Me.Label_MSPublic.AutoSize = True
        Me.Label_MSPublic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_MSPublic.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label_MSPublic.Location = New System.Drawing.Point(108, 316)
        Me.Label_MSPublic.Name = "Label_MSPublic"
        Me.Label_MSPublic.Size = New System.Drawing.Size(154, 13)
        Me.Label_MSPublic.TabIndex = 32
        Me.Label_MSPublic.Text = "Under Microsoft Public License"
        '
        'TextBox_MSPublic
        '
        Me.TextBox_MSPublic.Location = New System.Drawing.Point(13, 40)
        Me.TextBox_MSPublic.Multiline = True
        Me.TextBox_MSPublic.Name = "TextBox_MSPublic"
        Me.TextBox_MSPublic.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_MSPublic.Size = New System.Drawing.Size(374, 309)
        Me.TextBox_MSPublic.TabIndex = 37
        Me.TextBox_MSPublic.Text = resources.GetString("TextBox_MSPublic.Text")
        Me.TextBox_MSPublic.Visible = False
        '
        'Timer_ChangeCursor
        '
        Me.Timer_ChangeCursor.Interval = 5000
        '
        'TextBox_Acknowledgements
        '
        Me.TextBox_Acknowledgements.Location = New System.Drawing.Point(150, 191)
        Me.TextBox_Acknowledgements.Multiline = True
        Me.TextBox_Acknowledgements.Name = "TextBox_Acknowledgements"
        Me.TextBox_Acknowledgements.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Acknowledgements.TabIndex = 39
        Me.TextBox_Acknowledgements.Text = resources.GetString("TextBox_Acknowledgements.Text")
        Me.TextBox_Acknowledgements.Visible = False
        '
        'InfoBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(401, 402)
        Me.Controls.Add(Me.TextBox_Acknowledgements)
        Me.Controls.Add(Me.TextBox_Lesser_GNU)
        Me.Controls.Add(Me.TextBox_GNU)
        Me.Controls.Add(Me.TextBox_MSPublic)
        Me.Controls.Add(Me.Label_MSPublic)
        Me.Controls.Add(Me.Label_NAudio)
        Me.Controls.Add(Me.TextBox_Blurb)
        Me.Controls.Add(Me.Label_UnderGNU)
        Me.Controls.Add(Me.Label_LameLink)
        Me.Controls.Add(Me.Label_CallButler_Link)
        Me.Controls.Add(Me.Label_AutoIt_License)
        Me.Controls.Add(Me.Label_AutoIt_Link)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.Label_Under_Lesser_GNU)
        Me.Controls.Add(Me.Label_WinApi_Link)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Label_MDC_Presentation)
        Me.Controls.Add(Me.Label_Acknowledgements)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InfoBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Médiacours Copyright © 2019"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label_MDC_Presentation As System.Windows.Forms.Label
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Label_Acknowledgements As System.Windows.Forms.Label
    Friend WithEvents Label_WinApi_Link As System.Windows.Forms.Label
    Friend WithEvents TextBox_Lesser_GNU As System.Windows.Forms.TextBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents Label_Under_Lesser_GNU As System.Windows.Forms.Label
    Friend WithEvents TextBox_GNU As System.Windows.Forms.TextBox
    Friend WithEvents Label_AutoIt_Link As System.Windows.Forms.Label
    Friend WithEvents Label_AutoIt_License As System.Windows.Forms.Label
    Friend WithEvents Label_CallButler_Link As System.Windows.Forms.Label
    Friend WithEvents Label_LameLink As System.Windows.Forms.Label
    Friend WithEvents Label_UnderGNU As System.Windows.Forms.Label
    Friend WithEvents TextBox_Blurb As System.Windows.Forms.TextBox
    Friend WithEvents Label_NAudio As System.Windows.Forms.Label
    Friend WithEvents Label_MSPublic As System.Windows.Forms.Label
    Friend WithEvents TextBox_MSPublic As System.Windows.Forms.TextBox
    Friend WithEvents Timer_ChangeCursor As System.Windows.Forms.Timer
    Friend WithEvents TextBox_Acknowledgements As System.Windows.Forms.TextBox
End Class
