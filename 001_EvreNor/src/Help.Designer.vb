<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help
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
        Me.Label_Txt = New System.Windows.Forms.Label
        Me.Label_Ctrl = New System.Windows.Forms.Label
        Me.Label_DragAndDrop = New System.Windows.Forms.Label
        Me.Button_OK = New System.Windows.Forms.Button
        Me.Button_Student = New System.Windows.Forms.Button
        Me.Buttons_AV2 = New System.Windows.Forms.Panel
        Me.Buttons_AV5 = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Label_Txt
        '
        Me.Label_Txt.AutoSize = True
        Me.Label_Txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label_Txt.Location = New System.Drawing.Point(15, 12)
        Me.Label_Txt.MaximumSize = New System.Drawing.Size(460, 0)
        Me.Label_Txt.Name = "Label_Txt"
        Me.Label_Txt.Size = New System.Drawing.Size(60, 19)
        Me.Label_Txt.TabIndex = 0
        Me.Label_Txt.Text = "Label_Txt"
        '
        'Label_Ctrl
        '
        Me.Label_Ctrl.AutoSize = True
        Me.Label_Ctrl.Location = New System.Drawing.Point(15, 100)
        Me.Label_Ctrl.Name = "Label_Ctrl"
        Me.Label_Ctrl.Size = New System.Drawing.Size(35, 13)
        Me.Label_Ctrl.TabIndex = 1
        Me.Label_Ctrl.Text = "* Ctrl"
        Me.Label_Ctrl.Visible = False
        '
        'Label_DragAndDrop
        '
        Me.Label_DragAndDrop.AutoSize = True
        Me.Label_DragAndDrop.Location = New System.Drawing.Point(15, 100)
        Me.Label_DragAndDrop.Name = "Label_DragAndDrop"
        Me.Label_DragAndDrop.Size = New System.Drawing.Size(90, 13)
        Me.Label_DragAndDrop.TabIndex = 2
        Me.Label_DragAndDrop.Text = "* drag and drop."
        Me.Label_DragAndDrop.Visible = False
        '
        'Button_OK
        '
        Me.Button_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button_OK.Location = New System.Drawing.Point(282, 100)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(75, 28)
        Me.Button_OK.TabIndex = 3
        Me.Button_OK.Text = "&OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'Button_Student
        '
        Me.Button_Student.AutoSize = True
        Me.Button_Student.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Student.Location = New System.Drawing.Point(380, 100)
        Me.Button_Student.Name = "Button_Student"
        Me.Button_Student.Size = New System.Drawing.Size(75, 28)
        Me.Button_Student.TabIndex = 4
        Me.Button_Student.UseVisualStyleBackColor = True
        Me.Button_Student.Visible = False
        '
        'Buttons_AV2
        '
        Me.Buttons_AV2.BackgroundImage = Global.EvreNor.My.Resources.Resources.StartButtonsI
        Me.Buttons_AV2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Buttons_AV2.Location = New System.Drawing.Point(490, 12)
        Me.Buttons_AV2.Name = "Buttons_AV2"
        Me.Buttons_AV2.Size = New System.Drawing.Size(135, 60)
        Me.Buttons_AV2.TabIndex = 5
        '
        'Buttons_AV5
        '
        Me.Buttons_AV5.BackgroundImage = Global.EvreNor.My.Resources.Resources.StartButtons5
        Me.Buttons_AV5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Buttons_AV5.Location = New System.Drawing.Point(490, 84)
        Me.Buttons_AV5.Name = "Buttons_AV5"
        Me.Buttons_AV5.Size = New System.Drawing.Size(135, 60)
        Me.Buttons_AV5.TabIndex = 6
        '
        'Help
        '
        Me.AcceptButton = Me.Button_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LemonChiffon
        Me.ClientSize = New System.Drawing.Size(640, 140)
        Me.Controls.Add(Me.Buttons_AV5)
        Me.Controls.Add(Me.Buttons_AV2)
        Me.Controls.Add(Me.Button_Student)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Label_DragAndDrop)
        Me.Controls.Add(Me.Label_Ctrl)
        Me.Controls.Add(Me.Label_Txt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Help"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Txt As System.Windows.Forms.Label
    Friend WithEvents Label_Ctrl As System.Windows.Forms.Label
    Friend WithEvents Label_DragAndDrop As System.Windows.Forms.Label
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Student As System.Windows.Forms.Button
    Friend WithEvents Buttons_AV2 As System.Windows.Forms.Panel
    Friend WithEvents Buttons_AV5 As System.Windows.Forms.Panel
End Class
