Imports System.Threading

' The starter: its licence page hands over to the main program, or leaves the licence refused.
Public Class StarterTests

    Private Function NewStarter(ByVal Registered As String) As Evrenor.Start_Form
        Dim Folder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/branelio"
        Directory.CreateDirectory(Folder)
        File.WriteAllText(Folder & "/branelio.ini", "[Settings]" & vbCrLf & "VC++=Yes" & vbCrLf & "Registered=" & Registered & vbCrLf)
        Dim Starter As New Evrenor.Start_Form
        Starter.Show()
        Application.DoEvents()
        Return Starter
    End Function

    <Fact>
    Public Sub AgreeStartsTheMainProgram()
        Dim Starter As Evrenor.Start_Form = NewStarter("Yes")
        Dim Before As Integer = Process.GetProcessesByName("EvreNor").Length
        Starter.Button_Agree.PerformClick()
        Dim Started As Process() = {}
        For i As Integer = 1 To 50
            Started = Process.GetProcessesByName("EvreNor")
            If Started.Length > Before Then Exit For
            Thread.Sleep(100)
        Next
        For Each p As Process In Started
            p.Kill()
        Next
        Starter.Dispose()
        Assert.True(Started.Length > Before)
    End Sub

    <Fact>
    Public Sub RefuseLeavesRegisteredEmpty()
        Dim Starter As Evrenor.Start_Form = NewStarter("Yes")
        Dim Ini As New Module1.IniFile(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\branelio\branelio.ini")
        Starter.Button_Refuse.PerformClick()
        Assert.Equal("", Ini.GetString("Settings", "Registered", ""))
        Assert.Equal("Yes", Ini.GetString("Settings", "VC++", ""))
    End Sub
End Class
