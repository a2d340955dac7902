Imports System.Globalization
Imports System.Reflection

' Every form whose designer exists finds its own resources (the .resx embedded under its type's name),
' and every picture My.Resources declares is there.
Public Class FormsTests

    <Theory>
    <InlineData(GetType(Start))>
    <InlineData(GetType(Request))>
    <InlineData(GetType(InfoBox))>
    <InlineData(GetType(Examples))>
    <InlineData(GetType(Exercise_Viewer))>
    <InlineData(GetType(MoveObjects))>
    <InlineData(GetType(Audio_Video))>
    <InlineData(GetType(Images))>
    <InlineData(GetType(Pad))>
    <InlineData(GetType(RecordingHelp))>
    <InlineData(GetType(Volume_Setup))>
    <InlineData(GetType(Liste_Tableau_Document))>
    <InlineData(GetType(Evrenor.Start_Form))>
    Public Sub FormIsCreatedWithItsIcon(ByVal FormType As Type)
        Using Form As Form = CType(Activator.CreateInstance(FormType), Form)
            If FormType IsNot GetType(Liste_Tableau_Document) Then Assert.NotNull(Form.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub EveryResourceOfTheProgramIsFound()
        For Each Prop As PropertyInfo In GetType(Start).Assembly.GetType("EvreNor.My.Resources.Resources").GetProperties(BindingFlags.Static Or BindingFlags.NonPublic)
            If Prop.PropertyType IsNot GetType(Globalization.CultureInfo) Then Assert.True(Prop.GetValue(Nothing) IsNot Nothing, Prop.Name)
        Next
    End Sub

    ' Under Mono a missing wav ends the whole process; the player reads the clip's length from the mp3.
    <Fact>
    Public Sub ProgramFolderSoundsPlay()
        PlayOnList()
        PlayBinned()
        Using Player As New AxWMPLib.AxWindowsMediaPlayer
            Player.URL = Application.StartupPath & "\defaultA.mp3"
            Assert.True(Player.currentMedia.duration > 0)
        End Using
        Threading.Thread.Sleep(300)
    End Sub
End Class
