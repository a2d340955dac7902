Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Encodes InFile to OutFile with the LAME encoder (lame.exe beside the program, or lame on the
''' path) and its Options. Start returns once the encoder has ended and OutFile is written. Each
''' progress line is raised as a LameProgress, and Done follows at the end, also when it failed.
''' </summary>
Public Class Conversion
    Public InFile As String
    Public OutFile As String
    Public Options As String

    Public Event Progress(ByVal e As LameProgress)
    Public Event Done()

    ' A progress line, e.g. "   100/1151   ( 9%)|    0:00/    0:00|    0:00/    0:00|   510.00x|    0:00 "
    Private Shared LameLine As New Regex("(\d+)/\s*(\d+)\s*\(\s*(\d+)%\)\|\s*([\d:]+)/\s*([\d:]+)\|\s*([\d:]+)/\s*([\d:]+)\|\s*([\d.]+)x\|\s*([\d:]+)")

    Public Sub Start()
        Try
            Using Lame As New Process
                Lame.StartInfo.FileName = "lame"
                ' Process arguments are not mapped like file names, so the backslashes are.
                Lame.StartInfo.Arguments = Options & " """ & InFile.Replace("\", IO.Path.DirectorySeparatorChar) & """ """ & OutFile.Replace("\", IO.Path.DirectorySeparatorChar) & """"
                Lame.StartInfo.UseShellExecute = False
                Lame.StartInfo.CreateNoWindow = True
                Lame.StartInfo.RedirectStandardError = True
                Lame.Start()
                ' The progress lines end with a carriage return only.
                Dim Line As New StringBuilder
                Dim c As Integer = Lame.StandardError.Read()
                Do While c >= 0
                    If c = 13 Or c = 10 Then
                        Dim m As Match = LameLine.Match(Line.ToString)
                        If m.Success Then RaiseEvent Progress(New LameProgress(m))
                        Line.Length = 0
                    Else
                        Line.Append(ChrW(c))
                    End If
                    c = Lame.StandardError.Read()
                Loop
                Lame.WaitForExit()
            End Using
        Finally
            RaiseEvent Done()
        End Try
    End Sub
End Class
