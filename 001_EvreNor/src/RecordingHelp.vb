<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RecordingHelp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button_XRNext2 As System.Windows.Forms.Button
    Friend WithEvents Label_XR2 As System.Windows.Forms.Label
    Friend WithEvents Button_XRBack1 As System.Windows.Forms.Button
    Friend WithEvents Label_XRNext1 As System.Windows.Forms.Label
    Friend WithEvents Button_XR2 As System.Windows.Forms.Button
    Friend WithEvents Button_XRNext1 As System.Windows.Forms.Button
    Friend WithEvents Button_XP1 As System.Windows.Forms.Button
    Friend WithEvents Label_XP1 As System.Windows.Forms.Label
    Friend WithEvents Label_info As System.Windows.Forms.Label
    Friend WithEvents Label_info2 As System.Windows.Forms.Label
    Friend WithEvents Label_info3 As System.Windows.Forms.Label
    Friend WithEvents Label_Back7 As System.Windows.Forms.Label
    Friend WithEvents Label_Next8 As System.Windows.Forms.Label
    Friend WithEvents Button_Next7 As System.Windows.Forms.Button
    Friend WithEvents Button_Back8 As System.Windows.Forms.Button
    Friend WithEvents Button_Back7 As System.Windows.Forms.Button
    Friend WithEvents Button_Next9 As System.Windows.Forms.Button
    Friend WithEvents Label_Next9 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button_Next8 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button

    ''' <summary>
    ''' Public and starts at 0 on each new instance. Outside code can write it at any time, so
    ''' handlers reading it cannot assume it stays within the page range.
    ''' </summary>
    Public Pos As Int32
    ''' <summary>
    ''' Defaults to False on construction, so any way of closing that does not set it reads as an
    ''' abnormal close. Callers must set or read it with that default in mind.
    ''' </summary>
    Public NormalClose As Boolean 'pour savoir comment a été fermé la form => aide accessible par le help de la form recording ou bien par reglages pour regarder comment utiliser le prog

    ''' <summary>
    ''' With Just My Code on, the debugger steps over members with this attribute, so breakpoints
    ''' meant for start-up logic belong in code without it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects such
            ' as the container must not be touched then. Only the explicit Dispose path releases
            ' the components.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component registered in it. Components
                ' not in the container are left to the base Form or stay live.
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base Form still releases its window handle and child
            ' controls even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
