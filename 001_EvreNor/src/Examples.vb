Option Explicit On
Public Class Examples

#Region "Private declares"
    ''' <summary>
    ''' Index of the example shown, starting at 1. It runs to 4 on XP and to 3 otherwise, and it
    ''' picks both the picture and the text in the click handlers.
    ''' </summary>
    Dim Counter As Integer
#End Region

#Region "Form load/Close & buttons"
    Private Sub Examples_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Left and Top (id)
        Me.Left = Volume_Setup.Left + ScaleUp(5, False)
        Me.Top = Volume_Setup.Top + ScaleUp(5, True)
        'Texts Translation
        Me.Text = Volume_Setup.GetVolText(49, 0, False) 'Exemples
        Button_Close.Text = Volume_Setup.GetVolText(94, 0, False) 'Fermer
        GroupBox1.Text = Volume_Setup.GetVolText(95, 0, False) 'Précédent/Suivant
        'Counter for exemples
        Counter = 1
        ' WinVerNo 5 takes the XP set, and any other value takes the Vista/Seven set.
        If WinVerNo = 5 Then 'XP
            Button_Picture.BackgroundImage = My.Resources.ATI_Mic1 'Exemple 1
            Label_Description.Text = Volume_Setup.GetVolText(82, 0, False) 'Carte audio : ATI HD - Périphérique : Microphone
        Else 'Vista & Seven
            Button_Picture.BackgroundImage = My.Resources.SoundMax_mic 'Exemple 1
            Label_Description.Text = Volume_Setup.GetVolText(93, 0, False) 'Carte audio : Sound Max - Périphérique : Microphone
        End If

        'AdjustShadow
        AdjustShadow()
    End Sub

    'Next button
    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        ' The special-case note and its shadow are hidden on every step and shown again only for
        ' the examples that carry a note.
        Label_SpecialCase.Hide()
        Button_Shadow3.Hide()
        If WinVerNo = 5 Then 'XP
            If Counter < 5 Then
                Counter = Counter + 1
                ' Counter is now at least 2, so there is an earlier example to go back to.
                Button_Previous.Show()
                If Counter = 2 Then
                    Button_Picture.BackgroundImage = My.Resources.ESS_Mic 'Exemple 2
                    Label_Description.Text = Volume_Setup.GetVolText(87, 0, False) 'Carte son : ESS - Périphérique : Microphone
                ElseIf Counter = 3 Then
                    Button_Picture.BackgroundImage = My.Resources.Realtek 'Exemple 3
                    Label_Description.Text = Volume_Setup.GetVolText(89, 0, False) 'Carte son : REALTEK - Périphérique : Microphone
                    Label_SpecialCase.Text = Volume_Setup.GetVolText(84, 0, False)
                    'Cas particulier : seul le contrôle 'Contrôle d'enregistrement' est disponible dans les contrôles Windows. Ce contrôle fonctionne comme un mixage stéréo donc il est utilisable dans Médiacours'.
                    Label_SpecialCase.Show()
                    Button_Shadow3.Show()
                ElseIf Counter = 4 Then
                    Button_Picture.BackgroundImage = My.Resources.Realtek_limited 'Exemple 4
                    Label_Description.Text = Volume_Setup.GetVolText(90, 0, False) 'Carte son : REALTEK (Tests réalisés sur un NoteBook) - Périphérique : Microphone
                    Label_SpecialCase.Text = Volume_Setup.GetVolText(85, 0, False)
                    'Cas particulier : seul le contrôle 'Mixage Stéréo' est disponible dans les contrôles Windows. Du au manque de possibilités, il est impossible d'utiliser Médiacours'
                    Label_SpecialCase.Show()
                    Button_Shadow3.Show()
                    ' Example 4 is the last XP example, so Next is hidden here and Previous shows
                    ' it again.
                    Button_Next.Hide()
                End If
            Else
                Exit Sub
            End If
        Else 'Vista & Seven
            If Counter < 4 Then
                Counter = Counter + 1
                Button_Previous.Show()
                If Counter = 2 Then
                    Button_Picture.BackgroundImage = My.Resources.Realtek2_mic 'Exemple 2
                    ' Text 90 is the same string used for XP example 4.
                    Label_Description.Text = Volume_Setup.GetVolText(90, 0, False) 'Carte son : Realtek (Tests réalisés sur un NoteBook) - Périphérique : Microphone
                ElseIf Counter = 3 Then
                    Button_Picture.BackgroundImage = My.Resources.HD 'Example 3
                    Label_Description.Text = Volume_Setup.GetVolText(92, 0, False) 'Périphérique d’enregistrement : Entrée de ligne - SPDIF en entrée
                    ' Example 3 is the last Vista/Seven example, so Next is hidden here.
                    Button_Next.Hide()
                End If
            Else
                Exit Sub
            End If
        End If
        'AdjustShadow
        AdjustShadow()
    End Sub

    'Previous button
    Private Sub Button_Previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Previous.Click
        Label_SpecialCase.Hide()
        Button_Shadow3.Hide()
        ' Stepping back from the last example lands on at most 3 on XP and 2 otherwise, so no
        ' branch is needed for higher values.
        If Counter > 1 Then 'If Not counter is 1, we can reduce by 1
            Counter = Counter - 1
            ' After stepping back there is always a later example.
            Button_Next.Show()
            If WinVerNo = 5 Then 'XP
                If Counter = 1 Then 'First case (ExampleX = Counter)
                    Button_Previous.Hide()
                    Button_Picture.BackgroundImage = My.Resources.ATI_Mic1 'Exemple 1
                    Label_Description.Text = Volume_Setup.GetVolText(82, 0, False) 'Carte audio : ATI HD - Périphérique : Microphone
                ElseIf Counter = 2 Then
                    Label_Description.Text = Volume_Setup.GetVolText(87, 0, False) 'Carte son : ESS - Périphérique : Microphone
                    Button_Picture.BackgroundImage = My.Resources.ESS_Mic 'Exemple 2
                ElseIf Counter = 3 Then 'Third case (ExampleX = Counter)
                    Button_Picture.BackgroundImage = My.Resources.Realtek 'Exemple 3
                    Label_Description.Text = Volume_Setup.GetVolText(89, 0, False) 'Carte son : REALTEK - Périphérique : Microphone
                    Label_SpecialCase.Text = Volume_Setup.GetVolText(84, 0, False)
                    'Cas particulier : seul le contrôle 'Contrôle d'enregistrement' est disponible dans les contrôles Windows. Ce contrôle fonctionne comme un mixage stéréo donc il est utilisable dans Médiacours'.
                    Label_SpecialCase.Show()
                    Button_Shadow3.Show()
                End If
            Else 'Vista & Seven
                If Counter = 1 Then 'First case (ExampleX = Counter)
                    Button_Previous.Hide()
                    Button_Picture.BackgroundImage = My.Resources.SoundMax_mic 'Exemple 1
                    Label_Description.Text = Volume_Setup.GetVolText(93, 0, False) 'Carte audio : Sound Max - Périphérique : Microphone
                ElseIf Counter = 2 Then
                    Button_Picture.BackgroundImage = My.Resources.Realtek2_mic 'Exemple 2
                    Label_Description.Text = Volume_Setup.GetVolText(90, 0, False) 'Carte son : Realtek (Tests réalisés sur un NoteBook) - Périphérique : Microphone
                End If
            End If
            'AdjustShadow
            AdjustShadow()
        End If
    End Sub
#End Region

#Region "Functions"
    'AdjustShadow
    Private Sub AdjustShadow()
        ' The labels AutoSize to their text, so each black shadow button sits about 5 pixels down
        ' and right behind its label and must be resized after every text change, or the shadow no
        ' longer matches the label.
        Button_Shadow2.Width = Label_Description.Width
        Button_Shadow2.Height = Label_Description.Height
        Button_Shadow3.Width = Label_SpecialCase.Width
        Button_Shadow3.Height = Label_SpecialCase.Height
    End Sub
#End Region

    'Close action
    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        Label_SpecialCase.Hide()
        Button_Shadow3.Hide()
        Me.Close()
    End Sub

End Class
