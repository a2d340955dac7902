<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Keyboards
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
        Me.Panel_D = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel_E = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel_F = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel_I = New System.Windows.Forms.FlowLayoutPanel
        Me.SuspendLayout()
        '
        'Panel_D
        '
        Me.Panel_D.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Panel_D.Name = "Panel_D"
        Me.Panel_D.TabIndex = 0
        Me.Panel_D.Visible = False
        '
        'Panel_E
        '
        Me.Panel_E.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_E.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Panel_E.Name = "Panel_E"
        Me.Panel_E.TabIndex = 1
        Me.Panel_E.Visible = False
        '
        'Panel_F
        '
        Me.Panel_F.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Panel_F.Name = "Panel_F"
        Me.Panel_F.TabIndex = 2
        Me.Panel_F.Visible = False
        '
        'Panel_I
        '
        Me.Panel_I.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_I.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Panel_I.Name = "Panel_I"
        Me.Panel_I.TabIndex = 3
        Me.Panel_I.Visible = False
        '
        'Keyboards
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 144)
        Me.Controls.Add(Me.Panel_I)
        Me.Controls.Add(Me.Panel_F)
        Me.Controls.Add(Me.Panel_E)
        Me.Controls.Add(Me.Panel_D)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Keyboards"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Keyboards"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_D As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel_E As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel_F As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel_I As System.Windows.Forms.FlowLayoutPanel
End Class
