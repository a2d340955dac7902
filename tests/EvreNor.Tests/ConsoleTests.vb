Imports System.Reflection

' The teacher console's jobs: the way in from Start, subjects, and exercises kept on this computer and
' on the portable drive. No removable drive exists here, so Drive_Name is a folder.
Public Class ConsoleTests
    Implements IDisposable

    Private ReadOnly Console As Teacher_Console

    Public Sub New()
        Dim Folder As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)
        saverep = Folder & "\perso\"
        Drive_Name = Folder & "\usb\"
        teacher = "T"
        language = "ENGLISH"
        DefaultLanguage = "ENGLISH"
        CurrentYear = "2026"
        ScaleW = 1
        ScaleH = 1
        LoadXML()
        Directory.CreateDirectory(Drive_Name & "Branelio\T\ENGLISH\preps")
        Console = Instance(Of Teacher_Console)()
    End Sub

    ' GetText makes the editors' default instances, whose animation timers would tick on into
    ' other tests.
    Public Sub Dispose() Implements IDisposable.Dispose
        Instance(Of Audio_Video)().Dispose()
        Instance(Of Images)().Dispose()
    End Sub

    <Fact>
    Public Sub AccessLeadsThroughTheSubjectChoiceToTheConsole()
        Directory.CreateDirectory(saverep & "DEUTSCH")
        Directory.CreateDirectory(saverep & "ENGLISH\T\Ex 2")
        Directory.CreateDirectory(saverep & "ENGLISH\T\Ex 1")
        Dim List As UserSelectList = Instance(Of UserSelectList)()
        WhenShown(List, Sub()
                            List.ListBox_UserSelect.SelectedItem = "ENGLISH"
                            List.Button_OK.PerformClick()
                        End Sub)
        Dim Access As MethodInfo = GetType(Start).GetMethod("Button_Access_Click", BindingFlags.NonPublic Or BindingFlags.Instance)
        language = Nothing
        Access.Invoke(Instance(Of Start)(), {Nothing, EventArgs.Empty})
        Assert.Equal("ENGLISH", language)
        Assert.True(Console.Visible)
        Assert.Equal({"Ex 1", "Ex 2"}, Console.ListBox_Perso.Items.Cast(Of String))
        Console.Dispose()
    End Sub

    <Fact>
    Public Sub SubjectAddedShowsAsAFolder()
        Dim Viewer As Exercise_Viewer = Instance(Of Exercise_Viewer)()
        WhenShown(Viewer, Sub() Viewer.Button_Deutsch.PerformClick())
        Instance(Of Start)().AddSubject()
        Assert.True(File.Exists(saverep & "DEUTSCH\T\Nur Aufnahme\Nur Aufnahme.jrd"))
    End Sub

    ' Under Mono a drive's label is its mount path, so the drive list reads "/media/KEY/ (/media/KEY)".
    <Fact>
    Public Sub DriveListedWithItsLabelGetsBranelioAtItsRoot()
        Dim Root As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString, "KEY") & "/"
        Instance(Of UserSelectList)().ListBox_UserSelect.Items.Add(Root & " (" & Root.TrimEnd("/"c) & ")")
        GetType(Start).GetMethod("Choose_USBDrive", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Instance(Of Start)(), {True})
        Assert.True(Directory.Exists(Root & "Branelio/T/ENGLISH/2026"))
    End Sub

    ' The licence check still refuses the copy (",0"): its code is made for its new name, with no key.
    <Fact>
    Public Sub ExerciseCopiedUnderANewNameReopensUnderThatName()
        Dim Copy As String = Drive_Name & "Branelio\T\ENGLISH\preps\My copy"
        Directory.CreateDirectory(Copy)
        File.Copy(Application.StartupPath & "\Recording_only\Recording only.jrd", Copy & "\Recording only.jrd")
        Console.RewriteFile(Copy & "\Recording only.jrd", 1)
        Assert.Equal("1,0", OpenExercise(FileInDirectory(Copy)))
        Assert.Equal("My copy|" & CreateDistributionCode("My copy"), HoldCode)
        Assert.Equal({"My copy"}, Console.ListBox_USB.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub ExerciseDroppedOnTheBinIsGone()
        Dim Exercise As String = Drive_Name & "Branelio\T\ENGLISH\preps\Old"
        Directory.CreateDirectory(Exercise)
        Console.ListBox_USB.Items.Add("Old")
        GetType(Teacher_Console).GetField("Provenance", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Console, CByte(1))
        FileOut = "Old"
        WhenShown(Dialogue, Sub() Dialogue.Button1.PerformClick())
        GetType(Teacher_Console).GetMethod("Bin_DragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Console, {Nothing, Nothing})
        Assert.False(Directory.Exists(Exercise))
        Assert.Empty(Console.ListBox_USB.Items)
    End Sub
End Class
