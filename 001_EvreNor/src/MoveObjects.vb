' Declares one half of a Windows Forms dialog: its buttons, labels, check boxes, text boxes,
' panels and two timers, plus a few state fields for the rest of the partial class. The
' constructor builds the controls through InitializeComponent, and Dispose releases the component
' container before the base form cleans up.
Imports NAudio.Wave

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MoveObjects
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it creates and assigns them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's Dispose run even if disposing the container throws.
        Try
            ' When disposing is False (the finalizer path), managed components are left alone.
            ' components can also be Nothing if no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls. Assigning a new control to a field
    ''' moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents Button_Less1PA As System.Windows.Forms.Button
    Friend WithEvents Button_More0_5PA As System.Windows.Forms.Button
    Friend WithEvents Button_More1PA As System.Windows.Forms.Button
    Friend WithEvents Attempts_Display As System.Windows.Forms.Label
    Friend WithEvents Label_Attempts As System.Windows.Forms.Label
    Friend WithEvents Button_CounterDown As System.Windows.Forms.Button
    Friend WithEvents Button_CounterUp As System.Windows.Forms.Button
    Friend WithEvents Button_Limit As System.Windows.Forms.Button
    Friend WithEvents Button_NoLimit As System.Windows.Forms.Button
    ''' <summary>
    ''' These two timers are separate fields, so their Tick handlers are wired independently.
    ''' </summary>
    Friend WithEvents Timer_Counter As System.Windows.Forms.Timer
    Friend WithEvents Deleting As System.Windows.Forms.Panel
    Friend WithEvents Button_NewLength As System.Windows.Forms.Button
    Friend WithEvents Button_DeleteAll As System.Windows.Forms.Button
    Friend WithEvents Button_DeleteLastAction As System.Windows.Forms.Button
    Friend WithEvents Details As System.Windows.Forms.Panel
    Friend WithEvents Label_Explanations As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp3 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown2 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterUp2 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown3 As System.Windows.Forms.Button
    Friend WithEvents CheckBox_NoPlayerButtons As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_TasksShown As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_PlayerButtons As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_DefaultLanguage As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Language As System.Windows.Forms.CheckBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Timer_Counters As System.Windows.Forms.Timer
    Friend WithEvents Tcounter As System.Windows.Forms.TextBox
    Friend WithEvents Dcounter As System.Windows.Forms.TextBox
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents CheckBox_TasksNotShown As System.Windows.Forms.CheckBox
    Friend WithEvents Label_AttemptsNo As System.Windows.Forms.Label
    Friend WithEvents Label_PreviewsNo As System.Windows.Forms.Label
    Friend WithEvents Button_FrameLeft As System.Windows.Forms.Button
    Friend WithEvents Button_FrameRight As System.Windows.Forms.Button
    Friend WithEvents Button_AttemptsLimit As System.Windows.Forms.Button

    ''' <summary>
    ''' Public, so code outside the form can read or set it.
    ''' </summary>
    Public IsDeleting As Boolean
    ''' <summary>
    ''' Held as a String, not a number, so any arithmetic on it needs a conversion first.
    ''' </summary>
    Private CounterValue As String
    Private Unit As Integer
    Private MoveType As Integer
    ''' <summary>
    ''' All four flags start as False until code assigns them.
    ''' </summary>
    Private ToRight, IsFront, IsMore, ChangePause As Boolean
End Class
