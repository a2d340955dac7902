<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserSelectList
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
        Me.ListBox_UserSelect = New System.Windows.Forms.ListBox
        Me.TextBox_Request = New System.Windows.Forms.TextBox
        Me.Button_OK = New System.Windows.Forms.Button
        Me.Button_Cancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ListBox_UserSelect
        '
        Me.ListBox_UserSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox_UserSelect.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.ListBox_UserSelect.IntegralHeight = False
        Me.ListBox_UserSelect.Location = New System.Drawing.Point(12, 12)
        Me.ListBox_UserSelect.Name = "ListBox_UserSelect"
        Me.ListBox_UserSelect.Size = New System.Drawing.Size(296, 250)
        Me.ListBox_UserSelect.Sorted = True
        Me.ListBox_UserSelect.TabIndex = 0
        '
        'TextBox_Request
        '
        Me.TextBox_Request.Location = New System.Drawing.Point(12, 275)
        Me.TextBox_Request.Name = "TextBox_Request"
        Me.TextBox_Request.Size = New System.Drawing.Size(20, 20)
        Me.TextBox_Request.TabIndex = 3
        Me.TextBox_Request.Visible = False
        '
        'Button_OK
        '
        Me.Button_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_OK.Location = New System.Drawing.Point(72, 275)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 28)
        Me.Button_OK.TabIndex = 1
        Me.Button_OK.Text = "&OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.Location = New System.Drawing.Point(168, 275)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(80, 28)
        Me.Button_Cancel.TabIndex = 2
        Me.Button_Cancel.Text = "&Annuler"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'UserSelectList
        '
        Me.AcceptButton = Me.Button_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(320, 315)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.TextBox_Request)
        Me.Controls.Add(Me.ListBox_UserSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserSelectList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox_UserSelect As System.Windows.Forms.ListBox
    Friend WithEvents TextBox_Request As System.Windows.Forms.TextBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
End Class
