<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RecordingHelp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared Friend WithEvents and stays Nothing until the constructor
    ''' runs InitializeComponent. Any Sub with a Handles clause naming one of these fields is
    ''' attached when a control is assigned to it and detached when the field is reassigned or set
    ''' to Nothing. Replacing a control at run time therefore moves its handlers to the new
    ''' instance, and other types in the assembly can reach these controls directly.
    ''' </summary>
    Friend WithEvents Panel_Help As System.Windows.Forms.Panel
    ''' <summary>
    ''' The plain ButtonN and LabelN fields run from 1 to 11, but they are not declared in numeric
    ''' order. Numbers 8 and 9 appear near the end of the list, so searching by number is more
    ''' reliable than scanning position when adding or removing a step.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' The Next fields pair one Button_NextN with one Label_NextN for each N from 1 to 11. Code
    ''' that steps through them by number has eleven pairs to cover.
    ''' </summary>
    Friend WithEvents Button_Next1 As System.Windows.Forms.Button
    Friend WithEvents Label_Next1 As System.Windows.Forms.Label
    Friend WithEvents Label_Next2 As System.Windows.Forms.Label
    Friend WithEvents Button_Next2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button_Next3 As System.Windows.Forms.Button
    Friend WithEvents Label_Next3 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button_Next4 As System.Windows.Forms.Button
    Friend WithEvents Label_Next4 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button_Next5 As System.Windows.Forms.Button
    Friend WithEvents Label_Next5 As System.Windows.Forms.Label
    Friend WithEvents Button_Next6 As System.Windows.Forms.Button
    Friend WithEvents Label_Next6 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label_Next7 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Numbers 10 and 11 of the plain, Next and Back sets are declared before 7, 8 and 9. A
    ''' reordered declaration list does not change behaviour, since only the names matter to the
    ''' Handles clauses and to the designer.
    ''' </summary>
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label_Next10 As System.Windows.Forms.Label
    Friend WithEvents Button_Next10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label_Next11 As System.Windows.Forms.Label

    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer_Position is a Windows Forms Timer, so its Tick event is raised on the form's own
    ''' thread. A Tick handler can set properties on these controls without marshalling. It raises
    ''' Tick only while Enabled is True, so it stays silent unless code elsewhere starts it.
    ''' </summary>
    Friend WithEvents Timer_Position As System.Windows.Forms.Timer

    ''' <summary>
    ''' The Back fields pair Button_BackN with Label_BackN for N from 1 to 10 only, one fewer than
    ''' the Next set. The last numbered step therefore has a Next pair but no Back pair of its own.
    ''' </summary>
    Friend WithEvents Button_Back1 As System.Windows.Forms.Button
    Friend WithEvents Label_Back2 As System.Windows.Forms.Label
    Friend WithEvents Button_Back2 As System.Windows.Forms.Button
    Friend WithEvents Label_Back1 As System.Windows.Forms.Label
    Friend WithEvents Label_Back4 As System.Windows.Forms.Label
    Friend WithEvents Button_Back4 As System.Windows.Forms.Button
    Friend WithEvents Label_Back3 As System.Windows.Forms.Label
    Friend WithEvents Button_Back3 As System.Windows.Forms.Button
    ''' <summary>
    ''' Back 9 and Back 10 are declared ahead of Back 7 and Back 8, which appear further down next
    ''' to the Next 7 to 9 fields.
    ''' </summary>
    Friend WithEvents Label_Back9 As System.Windows.Forms.Label
    Friend WithEvents Button_Back9 As System.Windows.Forms.Button
    Friend WithEvents Label_Back8 As System.Windows.Forms.Label
    Friend WithEvents Label_Back6 As System.Windows.Forms.Label
    Friend WithEvents Button_Back6 As System.Windows.Forms.Button
    Friend WithEvents Label_Back5 As System.Windows.Forms.Label
    Friend WithEvents Button_Back5 As System.Windows.Forms.Button
    Friend WithEvents Label_Back10 As System.Windows.Forms.Label
    Friend WithEvents Button_Back10 As System.Windows.Forms.Button
    Friend WithEvents Button_Next11 As System.Windows.Forms.Button
    ''' <summary>
    ''' The XP fields form their own set. Button_XPN and Label_XPN run 1 to 7, Button_XPNextN and
    ''' Label_XPNextN run 1 to 7, and Button_XPBackN and Label_XPBackN run 1 to 5. A single
    ''' Button_XPGoStart and Label_XPGoStart pair completes the set.
    ''' </summary>
    Friend WithEvents Button_XPNext1 As System.Windows.Forms.Button
    Friend WithEvents Button_XP2 As System.Windows.Forms.Button
    Friend WithEvents Label_XPNext1 As System.Windows.Forms.Label
    Friend WithEvents Button_XPBack1 As System.Windows.Forms.Button
    Friend WithEvents Label_XP2 As System.Windows.Forms.Label
    Friend WithEvents Button_XPNext2 As System.Windows.Forms.Button
    Friend WithEvents Label_XPNext2 As System.Windows.Forms.Label
    Friend WithEvents Label_XPBack1 As System.Windows.Forms.Label
    Friend WithEvents Button_XP3 As System.Windows.Forms.Button
    Friend WithEvents Button_XPBack2 As System.Windows.Forms.Button
    Friend WithEvents Label_XPBack2 As System.Windows.Forms.Label
    Friend WithEvents Label_XP3 As System.Windows.Forms.Label
    Friend WithEvents Button_XPNext3 As System.Windows.Forms.Button
    Friend WithEvents Button_XPBack3 As System.Windows.Forms.Button
    Friend WithEvents Label_XPNext3 As System.Windows.Forms.Label
    Friend WithEvents Label_XPBack3 As System.Windows.Forms.Label
    Friend WithEvents Button_XP4 As System.Windows.Forms.Button
    Friend WithEvents Label_XP4 As System.Windows.Forms.Label
    Friend WithEvents Button_XPNext4 As System.Windows.Forms.Button
    Friend WithEvents Label_XPNext4 As System.Windows.Forms.Label
    Friend WithEvents Button_XPBack4 As System.Windows.Forms.Button
    Friend WithEvents Label_XPBack4 As System.Windows.Forms.Label
    Friend WithEvents Button_XP5 As System.Windows.Forms.Button
    Friend WithEvents Button_XPNext5 As System.Windows.Forms.Button
    Friend WithEvents Label_XPNext5 As System.Windows.Forms.Label
    Friend WithEvents Label_XP5 As System.Windows.Forms.Label
    Friend WithEvents Button_XPBack5 As System.Windows.Forms.Button
    Friend WithEvents Label_XPBack5 As System.Windows.Forms.Label
    Friend WithEvents Button_XP6 As System.Windows.Forms.Button
    Friend WithEvents Button_XPNext6 As System.Windows.Forms.Button
    Friend WithEvents Label_XPNext6 As System.Windows.Forms.Label
    Friend WithEvents Label_XP6 As System.Windows.Forms.Label
    ''' <summary>
    ''' The XPGoStart pair is the only XP control without a number. Handlers that treat XP controls
    ''' by index need a separate case for it.
    ''' </summary>
    Friend WithEvents Button_XPGoStart As System.Windows.Forms.Button
    Friend WithEvents Label_XPGoStart As System.Windows.Forms.Label
    Friend WithEvents Button_XP7 As System.Windows.Forms.Button
    Friend WithEvents Label_XP7 As System.Windows.Forms.Label
    Friend WithEvents Button_XPNext7 As System.Windows.Forms.Button
    Friend WithEvents Label_XPNext7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The form also holds three panels: Panel_Help, Panel_XPHelp1 and Panel_XPHelp2. Hiding or
    ''' disabling a panel in Windows Forms hides or disables every control placed inside it. Showing
    ''' one group and hiding another can be done at panel level rather than control by control.
    ''' </summary>
    Friend WithEvents Panel_XPHelp1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_XPHelp2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The XR fields repeat the XP layout exactly: 7 numbered button and label pairs, 7 Next pairs,
    ''' 5 Back pairs and one GoStart pair. Any change to the XP sequence likely needs a matching
    ''' change here to keep the two sets in step.
    ''' </summary>
    Friend WithEvents Label_XR1 As System.Windows.Forms.Label
    Friend WithEvents Label_XRNext7 As System.Windows.Forms.Label
    Friend WithEvents Button_XR1 As System.Windows.Forms.Button
    Friend WithEvents Button_XRNext7 As System.Windows.Forms.Button
    Friend WithEvents Label_XR7 As System.Windows.Forms.Label
    Friend WithEvents Button_XR7 As System.Windows.Forms.Button
    ''' <summary>
    ''' Button_XRGoStart and Label_XRGoStart mirror the unnumbered XPGoStart pair in the XR set.
    ''' </summary>
    Friend WithEvents Label_XRGoStart As System.Windows.Forms.Label
    Friend WithEvents Button_XRGoStart As System.Windows.Forms.Button
    Friend WithEvents Label_XR6 As System.Windows.Forms.Label
    Friend WithEvents Label_XRNext6 As System.Windows.Forms.Label
    Friend WithEvents Button_XRNext6 As System.Windows.Forms.Button
    Friend WithEvents Button_XR6 As System.Windows.Forms.Button
    Friend WithEvents Label_XRBack5 As System.Windows.Forms.Label
    Friend WithEvents Button_XRBack5 As System.Windows.Forms.Button
    Friend WithEvents Label_XR5 As System.Windows.Forms.Label
    Friend WithEvents Label_XRNext5 As System.Windows.Forms.Label
    Friend WithEvents Button_XRNext5 As System.Windows.Forms.Button
    Friend WithEvents Button_XR5 As System.Windows.Forms.Button
    Friend WithEvents Label_XRBack4 As System.Windows.Forms.Label
    Friend WithEvents Button_XRBack4 As System.Windows.Forms.Button
    Friend WithEvents Label_XRNext4 As System.Windows.Forms.Label
    Friend WithEvents Button_XRNext4 As System.Windows.Forms.Button
    Friend WithEvents Label_XR4 As System.Windows.Forms.Label
    Friend WithEvents Button_XR4 As System.Windows.Forms.Button
    Friend WithEvents Label_XRBack3 As System.Windows.Forms.Label
    Friend WithEvents Label_XRNext3 As System.Windows.Forms.Label
    Friend WithEvents Button_XRBack3 As System.Windows.Forms.Button
    Friend WithEvents Button_XRNext3 As System.Windows.Forms.Button
    Friend WithEvents Label_XR3 As System.Windows.Forms.Label
    Friend WithEvents Label_XRBack2 As System.Windows.Forms.Label
    Friend WithEvents Button_XRBack2 As System.Windows.Forms.Button
    Friend WithEvents Button_XR3 As System.Windows.Forms.Button
    Friend WithEvents Label_XRBack1 As System.Windows.Forms.Label
    Friend WithEvents Label_XRNext2 As System.Windows.Forms.Label
    Friend WithEvents Button_XRNext2 As System.Windows.Forms.Button
    Friend WithEvents Label_XR2 As System.Windows.Forms.Label
    Friend WithEvents Button_XRBack1 As System.Windows.Forms.Button
    Friend WithEvents Label_XRNext1 As System.Windows.Forms.Label
    Friend WithEvents Button_XR2 As System.Windows.Forms.Button
    Friend WithEvents Button_XRNext1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Button_XP1 and Label_XP1 belong with the other XP fields higher up, although they are
    ''' declared after the whole XR set.
    ''' </summary>
    Friend WithEvents Button_XP1 As System.Windows.Forms.Button
    Friend WithEvents Label_XP1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label_info, Label_info2 and Label_info3 are separate from every numbered set above. Code
    ''' that walks the numbered pairs by name does not reach them.
    ''' </summary>
    Friend WithEvents Label_info As System.Windows.Forms.Label
    Friend WithEvents Label_info2 As System.Windows.Forms.Label
    Friend WithEvents Label_info3 As System.Windows.Forms.Label
    ''' <summary>
    ''' From here to the end of the list are the late-declared members of the plain, Next and Back
    ''' sets, numbers 7 to 9. They behave the same as their earlier-declared neighbours.
    ''' </summary>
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
        ' Only the release of the container sits inside Try. An exception thrown there still
        ' reaches the caller, but only after the Finally block has let the base Form run its own
        ' cleanup.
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
