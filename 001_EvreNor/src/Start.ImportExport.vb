Imports System.IO

Partial Public Class Start
    Inherits System.Windows.Forms.Form

    ' Each entry is one exercise: its source folder, name, new name, subject, author and licence.
    Dim PortList As New List(Of String())
    Dim ZipName As String
    Dim PortFolder As String = ProgDataFolder & "\branelio\Porting"

#Region "Import/Export"
    ''' <summary>
    ''' TextBox_ExportHelp (FR§EN§IT§ES§DE) explains the three choices. An export packs the chosen
    ''' exercises of a subject into "subject.zip" in a folder; an import takes a zip made so, or
    ''' .mdc files, into the user's folder of a subject.
    ''' </summary>
    Private Sub Button_Import_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Import_Export.Click
        Instructions_Shadow.Hide()
        Instructions.Hide()
        Dim Helptxt() As String = TextBox_ExportHelp.Text.Split("§")
        Dim N As Integer = Array.IndexOf({"FRANÇAIS", "ENGLISH", "ITALIANO", "ESPAÑOL", "DEUTSCH"}, DefaultLanguage)
        If N < 0 Then N = 1
        Dim Answer As String = ShowRequest(Helptxt(N).Trim, "&Export", "&Import *.zip", "Import *.&mdc")
        If Answer = "&Export" Then
            If ChooseSubject() = False Then Exit Sub
            ' The exercises are the folders of the teacher in the subject; several may be chosen.
            UserSelectList.ListBox_UserSelect.Items.Clear()
            UserSelectList.ListBox_UserSelect.SelectionMode = SelectionMode.MultiExtended
            For Each Folder As String In Directory.GetDirectories(saverep & language & "\" & teacher)
                UserSelectList.ListBox_UserSelect.Items.Add(Path.GetFileName(Folder))
            Next
            UserSelectList.Text = GetText(520).Replace(vbCrLf, " ")
            UserSelectList.ShowDialog()
            Dim Chosen As New List(Of String)(UserSelectList.ListBox_UserSelect.SelectedItems.Cast(Of String))
            UserSelectList.ListBox_UserSelect.SelectionMode = SelectionMode.One
            If Label_Test.Text = Nothing Then Exit Sub
            Label_Test.Text = Nothing
            If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            ExportExercises(Chosen, FolderBrowserDialog1.SelectedPath)
        ElseIf Answer = "&Import *.zip" Then
            If OpenFileDialog3.ShowDialog() <> DialogResult.OK OrElse ChooseSubject() = False Then Exit Sub
            ImportExercises(UnPackZip(OpenFileDialog3.FileName))
        ElseIf Answer = "Import *.&mdc" Then
            If OpenFileDialog2.ShowDialog() <> DialogResult.OK OrElse ChooseSubject() = False Then Exit Sub
            ImportExercises(OpenFileDialog2.FileNames)
        End If
    End Sub
    ''' <summary>
    ''' The subject is chosen as Button_Access does: the only one, or one picked in UserSelectList.
    ''' It becomes language, and the teacher's folder in it is made if missing.
    ''' </summary>
    Private Function ChooseSubject() As Boolean
        UserSelectList.ListBox_UserSelect.Items.Clear()
        For Each Folder As String In Directory.GetDirectories(saverep)
            UserSelectList.ListBox_UserSelect.Items.Add(Path.GetFileName(Folder))
        Next
        Label_Test.Text = Nothing
        If UserSelectList.ListBox_UserSelect.Items.Count > 1 Then
            UserSelectList.Text = GetText(74, 1, False)
            UserSelectList.ShowDialog()
        ElseIf UserSelectList.ListBox_UserSelect.Items.Count = 1 Then
            Label_Test.Text = UserSelectList.ListBox_UserSelect.Items(0)
        End If
        If Label_Test.Text = Nothing Then Return False
        language = Label_Test.Text
        Label_Test.Text = Nothing
        Directory.CreateDirectory(saverep & language & "\" & teacher)
        Return True
    End Function
    ''' <summary>
    ''' Each exercise is laid out under PortFolder as the subject folder holds it, with its .mdc
    ''' beside it as CopyRecordingOnly writes one; BackgroundWorker1 then packs the lot.
    ''' </summary>
    Public Sub ExportExercises(ByVal Exercises As IEnumerable(Of String), ByVal Folder As String)
        PortList.Clear()
        For Each Ex As String In Exercises
            PortList.Add({saverep & language & "\" & teacher & "\" & Ex, Ex})
        Next
        ZipName = Folder & "\" & language & ".zip"
        StartPorting()
    End Sub
    ''' <summary>
    ''' The zip is unpacked into PortFolder, where its .mdc files sit two folders down
    ''' (subject\teacher\).
    ''' </summary>
    Public Function UnPackZip(ByVal TheZip As String) As List(Of String)
        Dim Mdc As New List(Of String)
        If Directory.Exists(PortFolder) Then My.Computer.FileSystem.DeleteDirectory(PortFolder, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
        Dim Zip As New Interop.XZip.XZipClass
        Zip.UnPack(TheZip, PortFolder)
        For Each SubjectFolder As String In Directory.GetDirectories(PortFolder)
            For Each TeacherFolder As String In Directory.GetDirectories(SubjectFolder)
                Mdc.AddRange(Directory.GetFiles(TeacherFolder, "*.mdc"))
            Next
        Next
        Return Mdc
    End Function
    ''' <summary>
    ''' An .mdc holds the .jrd and the folder relative to its subject folder, the folder above the
    ''' .mdc's own. A name taken in the user's folder is changed with NewName, which (Porting set)
    ''' keeps the new names so that two exercises do not get the same one.
    ''' </summary>
    Public Sub ImportExercises(ByVal MdcFiles As IEnumerable(Of String))
        Dim Home As String = saverep & language & "\" & teacher
        PortList.Clear()
        ZipName = Nothing
        NewNames = Nothing
        Porting = True
        For Each Mdc As String In MdcFiles
            Dim Lines() As String = ReadThisFile(Mdc).Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            Dim Base As String = Path.GetDirectoryName(Path.GetDirectoryName(Mdc))
            Dim Part() As String = Lines(1).Split("\")
            Dim Name2 As String = Part(1)
            If Directory.Exists(Home & "\" & Name2) Or InStr(NewNames, Name2) > 0 Then Name2 = NewName(Home, Part(1), True)
            ' The licence is read under the exercise's own name, before any renaming.
            If Name2 <> "Cancel" Then PortList.Add({Base & "\" & Lines(1), Part(1), Name2, Path.GetFileName(Base), Part(0), OpenExercise(Base & "\" & Lines(0)).Split(",")(1)})
        Next
        Porting = False
        StartPorting()
    End Sub
    Private Sub StartPorting()
        Button_Import_Export.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Timer_Progress.Start()
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If ZipName <> Nothing Then
            Dim Stage As String = PortFolder & "\" & language & "\" & teacher & "\"
            If Directory.Exists(PortFolder) Then My.Computer.FileSystem.DeleteDirectory(PortFolder, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            For Each Ex() As String In PortList
                My.Computer.FileSystem.CopyDirectory(Ex(0), Stage & Ex(1))
                WriteThisFile(Stage & Ex(1) & ".mdc", teacher & "\" & Ex(1) & "\" & Ex(1) & ".jrd" & vbCrLf & teacher & "\" & Ex(1) & "\")
            Next
            File.Delete(ZipName)
            Dim Zip As New Interop.XZip.XZipClass
            Zip.Pack(PortFolder, ZipName)
        Else
            For Each Ex() As String In PortList
                My.Computer.FileSystem.CopyDirectory(Ex(0), saverep & language & "\" & teacher & "\" & Ex(2))
            Next
        End If
        If Directory.Exists(PortFolder) Then My.Computer.FileSystem.DeleteDirectory(PortFolder, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
    End Sub
    ''' <summary>
    ''' A renamed exercise gets its .jrd under the new name. Only one whose licence held under its
    ''' own name has the name and code inside rewritten (RewriteFile, as a renamed copy in the
    ''' console); any other keeps its code, so the check still refuses it. The imports are then
    ''' listed in Exercise_Viewer with their licence as OpenExercise reads it.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Timer_Progress.Stop()
        For Each Block As Button In {block1, block2, block3, block4, block5, block6, block7, block8, block9, block10}
            Block.Hide()
        Next
        Me.Cursor = Cursors.Default
        Button_Import_Export.Enabled = True
        If ZipName <> Nothing Then Exit Sub
        Dim Home As String = saverep & language & "\" & teacher & "\"
        For Each Ex() As String In PortList
            If Ex(2) <> Ex(1) And Ex(5) = "1" Then
                Teacher_Console.RewriteFile(Home & Ex(2) & "\" & Ex(1) & ".jrd", 2)
            ElseIf Ex(2) <> Ex(1) Then
                File.Move(Home & Ex(2) & "\" & Ex(1) & ".jrd", Home & Ex(2) & "\" & Ex(2) & ".jrd")
            End If
            Dim Licensed As String = GetText(180)
            If OpenExercise(FileInDirectory(Home & Ex(2))).Split(",")(1) = "1" Then Licensed = GetText(190)
            Exercise_Viewer.ListView_Exercises2.Items.Add(New ListViewItem({Ex(2), Ex(3), Licensed.Replace("&", ""), Ex(4)}))
        Next
        Exercise_Viewer.Text = GetText(520).Replace(vbCrLf, " ")
        Exercise_Viewer.Width = ScaleUp(1022)
        Exercise_Viewer.Height = ScaleUp(500, True)
        Exercise_Viewer.Panel_Imports.Show()
        Exercise_Viewer.ShowDialog()
    End Sub
    ''' <summary>
    ''' While BackgroundWorker1 works, each tick shows the next block; after the tenth all go.
    ''' </summary>
    Private Sub Timer_Progress_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Progress.Tick
        Dim Blocks() As Button = {block1, block2, block3, block4, block5, block6, block7, block8, block9, block10}
        For Each Block As Button In Blocks
            If Block.Visible = False Then Block.Show() : Exit Sub
        Next
        For Each Block As Button In Blocks
            Block.Hide()
        Next
    End Sub
#End Region
End Class
