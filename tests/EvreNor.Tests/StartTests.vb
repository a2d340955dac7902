' The start: the state it sets from branelio.ini, its buttons, Quit and Language.
Public Class StartTests

    Private Shared Function ShowStart() As Start
        Dim Home As String = Path.GetTempPath() & "start-tests"
        ProgDataFolder = Home : PersoFolder = Home
        Directory.CreateDirectory(Home & "\branelio")
        File.WriteAllText(Home & "\branelio\MWA_Vol.ini", "[Volume]")
        Dim Ini As New IniFile(Home & "\branelio\branelio.ini")
        Ini.WriteString("Settings", "DefaultLanguage", "ENGLISH")
        Ini.WriteString("Settings", "Teacher", "Muster Max")
        Dim F As New Start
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
        ShutDown = False
        F.Button_Quit.Enabled = True
        F.Button_Quit.PerformClick()
        Assert.True(ShutDown And F.IsDisposed)
        ShutDown = False
    End Sub
End Class
