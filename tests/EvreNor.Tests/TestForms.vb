Imports System.Reflection

' What the tests share to reach the program's forms as the program itself does.
Module TestForms

    ' The form's default instance (My.Forms), the one the program's code uses.
    Function Instance(Of T)() As T
        Dim Forms As Object = GetType(Start).Assembly.GetType("EvreNor.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Return Forms.GetType().GetProperty(GetType(T).Name).GetValue(Forms)
    End Function

    ' Runs Action inside the modal loop of Form's next showing.
    Sub WhenShown(ByVal Form As Form, ByVal Action As Action)
        Dim Handler As EventHandler = Nothing
        Handler = Sub()
                      If Not Form.Visible Then Exit Sub
                      RemoveHandler Form.VisibleChanged, Handler
                      Form.BeginInvoke(Action)
                  End Sub
        AddHandler Form.VisibleChanged, Handler
    End Sub
End Module
