' Stand-in for ManagedWinapi (the Windows window API). A one-process X11 program can only see its
' own top-level windows, so each SystemWindow stands for one of this program's open forms.
Imports System.Windows.Forms

Namespace ManagedWinapi.Windows
    Public Class SystemWindow
        Private ReadOnly MyForm As Form

        Public Sub New(ByVal Window As Form)
            MyForm = Window
        End Sub

        Public Shared ReadOnly Property AllToplevelWindows As SystemWindow()
            Get
                Dim Windows As New List(Of SystemWindow)
                For Each OpenForm As Form In Application.OpenForms
                    If OpenForm.TopLevel Then Windows.Add(New SystemWindow(OpenForm))
                Next
                Return Windows.ToArray
            End Get
        End Property

        Public ReadOnly Property Process As Diagnostics.Process
            Get
                Return Diagnostics.Process.GetCurrentProcess
            End Get
        End Property

        ' The window just above this one in the order of the program's open forms, or Nothing.
        Public ReadOnly Property WindowAbove As SystemWindow
            Get
                Dim All() As SystemWindow = AllToplevelWindows
                For i As Integer = 1 To All.Length - 1
                    If All(i).MyForm Is MyForm Then Return All(i - 1)
                Next
                Return Nothing
            End Get
        End Property

        Public Property Location As Drawing.Point
            Get
                Return MyForm.Location
            End Get
            Set(ByVal value As Drawing.Point)
                MyForm.Location = value
            End Set
        End Property

        Public Sub SendClose()
            MyForm.Close()
        End Sub
    End Class
End Namespace

Namespace ManagedWinapi.Accessibility
    ' The program imports this namespace and uses none of its members.
    Friend Class AccessibilityNamespace
    End Class
End Namespace
