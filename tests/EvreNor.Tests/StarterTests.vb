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

    ' Under Mono every program's process is named after mono itself, so the main program the starter
    ' starts is found as a child of this process with EvreNor.exe on its command line.
    Private Function MainPrograms() As List(Of Integer)
        Dim ThisProcess As String = CStr(Process.GetCurrentProcess().Id)
        Return Process.GetProcesses().Select(Function(p) p.Id).Where(Function(Id) File.Exists("/proc/" & Id & "/stat") AndAlso
            File.ReadAllText("/proc/" & Id & "/stat").Split(" "c)(3) = ThisProcess AndAlso File.ReadAllText("/proc/" & Id & "/cmdline").Contains("EvreNor.exe")).ToList
    End Function

    <Fact>
    Public Sub AgreeStartsTheMainProgram()
        Dim Starter As Evrenor.Start_Form = NewStarter("Yes")
        Starter.Button_Agree.PerformClick()
        Dim Started As List(Of Integer) = MainPrograms()
        For i As Integer = 1 To 200
            If Started.Count > 0 Then Exit For
            Thread.Sleep(100)
            Started = MainPrograms()
        Next
        For Each Id As Integer In Started
            Process.GetProcessById(Id).Kill()
        Next
        Starter.Dispose()
        Assert.NotEmpty(Started)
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
