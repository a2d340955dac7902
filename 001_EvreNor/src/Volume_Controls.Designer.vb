<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Volume_Controls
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
        Me.VolPic = New System.Windows.Forms.Panel
        Me.TrackBar_Output = New System.Windows.Forms.TrackBar
        Me.TrackBar_Input = New System.Windows.Forms.TrackBar
        Me.Process_Win7Record = New System.Diagnostics.Process
        Me.VolPic.SuspendLayout()
        CType(Me.TrackBar_Output, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_Input, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VolPic
        '
        Me.VolPic.BackgroundImage = Global.EvreNor.My.Resources.Resources.VolumeBase
        Me.VolPic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.VolPic.Controls.Add(Me.TrackBar_Output)
        Me.VolPic.Controls.Add(Me.TrackBar_Input)
        Me.VolPic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VolPic.Name = "VolPic"
        '
        'TrackBar_Output
        '
        Me.TrackBar_Output.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBar_Output.Location = New System.Drawing.Point(20, 50)
        Me.TrackBar_Output.Maximum = 100
        Me.TrackBar_Output.Name = "TrackBar_Output"
        Me.TrackBar_Output.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar_Output.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar_Output.TickFrequency = 10
        '
        'TrackBar_Input
        '
        Me.TrackBar_Input.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBar_Input.Location = New System.Drawing.Point(95, 50)
        Me.TrackBar_Input.Maximum = 100
        Me.TrackBar_Input.Name = "TrackBar_Input"
        Me.TrackBar_Input.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar_Input.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar_Input.TickFrequency = 10
        '
        'Process_Win7Record
        '
        Me.Process_Win7Record.EnableRaisingEvents = True
        Me.Process_Win7Record.StartInfo.Arguments = "shell32.dll,Control_RunDLL mmsys.cpl,,1"
        Me.Process_Win7Record.StartInfo.FileName = "rundll32.exe"
        Me.Process_Win7Record.SynchronizingObject = Me
        '
        'Volume_Controls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(160, 220)
        Me.Controls.Add(Me.VolPic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Volume_Controls"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Volume"
        Me.VolPic.ResumeLayout(False)
        Me.VolPic.PerformLayout()
        CType(Me.TrackBar_Output, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_Input, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VolPic As System.Windows.Forms.Panel
    Friend WithEvents TrackBar_Output As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar_Input As System.Windows.Forms.TrackBar
    Friend WithEvents Process_Win7Record As System.Diagnostics.Process
End Class
