''' <summary>
''' The small window under Images' strip while a web page is shown: the phase's text and the
''' player of the student's take.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class Images2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts hidden; the 102-pixel client height is its 62 plus the text panel's 40.
    ''' </summary>
    Friend WithEvents Panel_ShowPlayer As Panel
    Friend WithEvents Panel_TextDisplay As Panel
    ''' <summary>
    ''' AutoSize with MaximumSize wraps the text at 444 pixels.
    ''' </summary>
    Friend WithEvents Label1 As Label
    Friend WithEvents SoundPlayer As AxWMPLib.AxWindowsMediaPlayer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_ShowPlayer = New System.Windows.Forms.Panel()
        Me.SoundPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Panel_TextDisplay = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_ShowPlayer
        '
        Me.Panel_ShowPlayer.Controls.Add(Me.SoundPlayer)
        Me.Panel_ShowPlayer.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_ShowPlayer.Size = New System.Drawing.Size(460, 62)
        Me.Panel_ShowPlayer.Visible = False
        Me.SoundPlayer.Location = New System.Drawing.Point(12, 8)
        Me.SoundPlayer.Size = New System.Drawing.Size(229, 46)
        '
        'Panel_TextDisplay
        '
        Me.Panel_TextDisplay.BackColor = System.Drawing.Color.LemonChiffon
        Me.Panel_TextDisplay.Controls.Add(Me.Label1)
        Me.Panel_TextDisplay.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_TextDisplay.Size = New System.Drawing.Size(460, 40)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.MaximumSize = New System.Drawing.Size(444, 0)
        '
        'Images2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(460, 102)
        Me.Controls.Add(Me.Panel_ShowPlayer)
        Me.Controls.Add(Me.Panel_TextDisplay)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Images2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
