''' <summary>
''' The results that Teacher_Console.GetResults writes: a student's marks or a class's averages as text
''' (RichTextBox1), and the same as ";"-separated lines (TextBox1) for a spreadsheet. The arrows go to
''' the previous or next student or class of the console's lists, whose results GetResults then writes
''' here again.
''' </summary>
Public Class Teacher_Viewer
    Dim PrintLine As Integer

    Private Sub Teacher_Viewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StudentName.Text = GetText(440, 0, False)
        ClassName.Text = GetText(437, 0, False)
        Button_Save.Text = GetText(711, 0, False)
        Button_Print.Text = GetText(711, 1, False)
    End Sub

    Private Sub Student_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousStudent.Click, NextStudent.Click
        Teacher_Console.ListBox_ClassList.SelectedIndex += If(sender Is NextStudent, 1, -1)
        Teacher_Console.Student = Teacher_Console.ListBox_ClassList.SelectedItem
        Teacher_Console.GetResults(True, False, True)
    End Sub

    Private Sub Class_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousClass.Click, NextClass.Click
        Teacher_Console.ListBox_Classes.SelectedIndex += If(sender Is NextClass, 1, -1)
        Teacher_Console.SelectedClass = Teacher_Console.ListBox_Classes.SelectedItem
        Teacher_Console.getClassList(Teacher_Console.SelectedClass)
        Teacher_Console.GetResults(False, True)
    End Sub

    ''' <summary>
    ''' A .csv file gets the ";" lines, an .rtf file the text as it shows.
    ''' </summary>
    Private Sub Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save.Click
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            If SaveFileDialog1.FilterIndex = 1 Then
                WriteThisFile(SaveFileDialog1.FileName, TextBox1.Text)
            Else
                RichTextBox1.SaveFile(SaveFileDialog1.FileName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' With no printer installed there is nothing to print on: it only beeps.
    ''' </summary>
    Private Sub Button_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Print.Click
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            If PrintDialog1.PrinterSettings.IsValid Then
                PrintLine = 0
                PrintDocument1.Print()
            Else
                Beep()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints the lines of the text in its fixed-pitch font, as many pages as they need.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Y As Single = e.MarginBounds.Top
        While PrintLine < RichTextBox1.Lines.Length And Y + RichTextBox1.Font.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
            e.Graphics.DrawString(RichTextBox1.Lines(PrintLine), RichTextBox1.Font, Brushes.Black, e.MarginBounds.Left, Y)
            Y += RichTextBox1.Font.GetHeight(e.Graphics)
            PrintLine += 1
        End While
        e.HasMorePages = PrintLine < RichTextBox1.Lines.Length
    End Sub
End Class
