' Stand-in for the web engine behind System.Windows.Forms.WebBrowser: Mono has none here, so its
' WebBrowser drops the address and never loads. This plain control keeps the address it is sent to,
' shows it in place of the page, and reports the page as loaded once the caller has returned, as an
' engine does. It is in the global namespace, so the forms' unqualified "WebBrowser" finds it first.
Imports System.Windows.Forms

Public Class WebBrowser
    Inherits Control

    Private Address As Uri
    Private Loading As Boolean
    Public Event DocumentCompleted As WebBrowserDocumentCompletedEventHandler

    Public Property Url As Uri
        Get
            Return Address
        End Get
        Set(ByVal Value As Uri)
            Address = Value
            Loading = True
            Invalidate()
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf Loaded))
        End Set
    End Property

    Public Sub [Stop]()
        Loading = False
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        If Loading Then BeginInvoke(New MethodInvoker(AddressOf Loaded))
    End Sub

    Private Sub Loaded()
        If Not Loading Then Exit Sub
        Loading = False
        RaiseEvent DocumentCompleted(Me, New WebBrowserDocumentCompletedEventArgs(Address))
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If Address IsNot Nothing Then TextRenderer.DrawText(e.Graphics, Address.ToString, Font, ClientRectangle, ForeColor)
    End Sub
End Class
