<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Teacher_Viewer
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
        Me.PreviousStudent = New System.Windows.Forms.Button
        Me.StudentName = New System.Windows.Forms.Label
        Me.NextStudent = New System.Windows.Forms.Button
        Me.PreviousClass = New System.Windows.Forms.Button
        Me.ClassName = New System.Windows.Forms.Label
        Me.NextClass = New System.Windows.Forms.Button
        Me.Button_Save = New System.Windows.Forms.Button
        Me.Button_Print = New System.Windows.Forms.Button
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.SuspendLayout()
        '
        'PreviousStudent
        '
        Me.PreviousStudent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PreviousStudent.Location = New System.Drawing.Point(0, 0)
        Me.PreviousStudent.Name = "PreviousStudent"
        Me.PreviousStudent.Size = New System.Drawing.Size(40, 30)
        Me.PreviousStudent.Text = "<"
        '
        'StudentName
        '
        Me.StudentName.Controls.Add(Me.PreviousStudent)
        Me.StudentName.Controls.Add(Me.NextStudent)
        Me.StudentName.Location = New System.Drawing.Point(12, 12)
        Me.StudentName.Name = "StudentName"
        Me.StudentName.Size = New System.Drawing.Size(232, 30)
        Me.StudentName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NextStudent
        '
        Me.NextStudent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NextStudent.Location = New System.Drawing.Point(192, 0)
        Me.NextStudent.Name = "NextStudent"
        Me.NextStudent.Size = New System.Drawing.Size(40, 30)
        Me.NextStudent.Text = ">"
        '
        'PreviousClass
        '
        Me.PreviousClass.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PreviousClass.Location = New System.Drawing.Point(0, 0)
        Me.PreviousClass.Name = "PreviousClass"
        Me.PreviousClass.Size = New System.Drawing.Size(40, 30)
        Me.PreviousClass.Text = "<"
        '
        'ClassName
        '
        Me.ClassName.Controls.Add(Me.PreviousClass)
        Me.ClassName.Controls.Add(Me.NextClass)
        Me.ClassName.Location = New System.Drawing.Point(12, 12)
        Me.ClassName.Name = "ClassName"
        Me.ClassName.Size = New System.Drawing.Size(232, 30)
        Me.ClassName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClassName.Visible = False
        '
        'NextClass
        '
        Me.NextClass.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NextClass.Location = New System.Drawing.Point(192, 0)
        Me.NextClass.Name = "NextClass"
        Me.NextClass.Size = New System.Drawing.Size(40, 30)
        Me.NextClass.Text = ">"
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Save.Location = New System.Drawing.Point(400, 12)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(110, 30)
        '
        'Button_Print
        '
        Me.Button_Print.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Print.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Print.Location = New System.Drawing.Point(516, 12)
        Me.Button_Print.Name = "Button_Print"
        Me.Button_Print.Size = New System.Drawing.Size(110, 30)
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 52)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(614, 560)
        Me.RichTextBox1.WordWrap = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "CSV (*.csv)|*.csv|RTF (*.rtf)|*.rtf"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'Teacher_Viewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(191, 191, 255)
        Me.ClientSize = New System.Drawing.Size(638, 624)
        Me.Controls.Add(Me.StudentName)
        Me.Controls.Add(Me.ClassName)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Print)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.MinimizeBox = False
        Me.Name = "Teacher_Viewer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PreviousStudent As System.Windows.Forms.Button
    Friend WithEvents StudentName As System.Windows.Forms.Label
    Friend WithEvents NextStudent As System.Windows.Forms.Button
    Friend WithEvents PreviousClass As System.Windows.Forms.Button
    Friend WithEvents ClassName As System.Windows.Forms.Label
    Friend WithEvents NextClass As System.Windows.Forms.Button
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Button_Print As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
