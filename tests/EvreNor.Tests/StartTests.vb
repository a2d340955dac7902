Imports System.Reflection

' The start: the state it sets from branelio.ini, its buttons, Quit and Language.
Public Class StartTests

    ' The program's default instance of Start, which UserSelectList answers through Label_Test.
    Private Shared Function ShowStart() As Start
        Dim Home As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "/start-tests"
        ProgDataFolder = Home : PersoFolder = Home
        Directory.CreateDirectory(Home & "\branelio")
        File.WriteAllText(Home & "\branelio\MWA_Vol.ini", "[Volume]")
        Dim Ini As New IniFile(Home & "\branelio\branelio.ini")
        Ini.WriteString("Settings", "DefaultLanguage", "ENGLISH")
        Ini.WriteString("Settings", "Teacher", "Muster Max")
        ' Instance returns the program's own default form, so any code that refers to Start by
        ' name works on this same window.
        Dim F As Start = Instance(Of Start)()
        F.Show()
        Return F
    End Function

    <Fact>
    Public Sub StartSetsTheStateFromTheIniAndEnablesTheButtons()
        Dim F As Start = ShowStart()
        Assert.Equal("ENGLISH", DefaultLanguage)
        Assert.Equal("Muster Max", teacher)
        Assert.EndsWith("\", saverep)
        Assert.Equal("&Quit", F.Button_Quit.Text)
        ' Button_Access may only become enabled once Start's startup work has run through the
        ' message loop, so events are pumped for at most ten seconds.
        Dim Limit As Date = Date.Now.AddSeconds(10)
        Do Until F.Button_Access.Enabled Or Date.Now > Limit
            Application.DoEvents()
        Loop
        Assert.True(F.Button_Access.Enabled And F.Button_Quit.Enabled)
        F.Close()
    End Sub

    <Fact>
    Public Sub QuitEndsTheProgram()
        Dim F As Start = ShowStart()
        ' ShutDown is cleared first so the assertion shows Quit set it, and cleared again
        ' afterwards so later tests start from False.
        ShutDown = False
        ' PerformClick does nothing on a disabled button, so the button is enabled first.
        F.Button_Quit.Enabled = True
        F.Button_Quit.PerformClick()
        Assert.True(ShutDown And F.IsDisposed)
        ShutDown = False
    End Sub

    <Fact>
    Public Sub LanguageWritesTheNewLanguage()
        Dim F As Start = ShowStart()
        ' The language click shows UserSelectList modally and blocks, so this timer ticks inside
        ' that modal loop, picks ENGLISH_US and accepts. It stops first so it acts only once.
        Dim Picker As New Timer With {.Interval = 100}
        AddHandler Picker.Tick, Sub()
                                    Dim List As UserSelectList = Application.OpenForms.OfType(Of UserSelectList).FirstOrDefault
                                    If List Is Nothing Then Exit Sub
                                    Picker.Stop()
                                    List.ListBox_UserSelect.SelectedItem = "ENGLISH_US"
                                    List.AcceptButton.PerformClick()
                                End Sub
        Picker.Start()
        F.Button_Language.Enabled = True
        F.Button_Language.PerformClick()
        ' A fresh IniFile reads the file back, which shows the choice was written to disk.
        Assert.Equal("ENGLISH_US", New IniFile(ProgDataFolder & "\branelio\branelio.ini").GetString("Settings", "DefaultLanguage", Nothing))
        Assert.Equal("&Grades, Exercises", F.Button_Access.Text)
        F.Close()
    End Sub
End Class
