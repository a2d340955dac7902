Imports System.Diagnostics.Process

''' <summary>
''' About window. Its texts come from hidden textboxes holding '§'-separated segments. Three licence
''' textboxes share one area, and a close button hides them again.
''' </summary>
Public Class InfoBox

    Private Sub ButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles Button_OK.Click
        Close() 'Fermer la boîte du message.
    End Sub

    ''' <summary>
    ''' Opens an address through the shell and shows the wait cursor until the timer clears it.
    ''' </summary>
    Private Sub StartLink(ByVal Address As String)
        'Démarrage d'un lien hypertexte.
        Application.UseWaitCursor = True ' Change le pointeur de la souris en curseur sablier. 
                                         ' Vu la manière dont Windows traite les changements de curseur, il se réinitialisera dès que le pointeur de la souris
                                         ' se déplacera ou cliquera sur la fenêtre. Il reste cependant réglé sur sablier tant que l'application en est propriétaire.
        TopMost = False ' Change le formulaire pour ne plus rester au premier plan.
                        ' Ceci est fait de manière à ne pas bloquer la vue de la fenêtre du navigateur si celle-ci se trouvait dernière cette boîte de dialogue.

        Dim p As New Process
        Dim s As ProcessStartInfo
        Try
            ' With the default UseShellExecute of .NET Framework, a URL opens in the default
            ' browser rather than running as a file.
            s = New ProcessStartInfo(Address)
            p.StartInfo = s
            p.Start()
        Catch ex As Exception
            ' On failure the wait cursor is cleared at once and the timer is not started. TopMost
            ' stays False.
            Application.UseWaitCursor = False
            Exit Sub
        Finally
            p.Dispose()
        End Try

        ' The designer sets the interval to 5000 ms, so the wait cursor is cleared about 5 seconds
        ' after the browser starts.
        Timer_ChangeCursor.Start() ' Au cas où même le navigateur web déjà démarré ne réinitialiserait pas le curseur (c'est arrivé chez un utilisateur), où qu'il ne laisserait pas passer le focus
                                   ' On oblige l'application à le reprendre un peu plus tard, ce qui devrait ramener nos éventuels 2 utilisateurs perdus à la raison.


    End Sub

    Private Sub Label_WinApi_Link_Click(sender As System.Object, e As System.EventArgs) Handles Label_WinApi_Link.Click
        'Démarrage du lien hypertexte WinApi.
        StartLink(Label_WinApi_Link.Text)
    End Sub

    Private Sub Label_AutoIt_Link_Click(sender As System.Object, e As System.EventArgs) Handles Label_AutoIt_Link.Click
        'Démarrage du lien hypertexte AutoIt.
        StartLink(Label_AutoIt_Link.Text)
    End Sub

    Private Sub Label_AutoIt_License_Click(sender As System.Object, e As System.EventArgs) Handles Label_AutoIt_License.Click
        'Démarrage du lien hypertexte de la license AutoIt.
        StartLink(Label_AutoIt_License.Text)
    End Sub

    Private Sub Label_CallButler_Link_Click(sender As System.Object, e As System.EventArgs) Handles Label_CallButler_Link.Click
        'Démarrage du lien hypertexte CallButler.
        StartLink(Label_CallButler_Link.Text)
    End Sub

    Private Sub Label_LameLink_Click(sender As System.Object, e As System.EventArgs) Handles Label_LameLink.Click
        'Démarrage du lien hypertexte Lame.
        StartLink(Label_LameLink.Text)
    End Sub

    Private Sub Label_NAudio_Click(sender As System.Object, e As System.EventArgs) Handles Label_NAudio.Click
        'Démarrage du lien hypertexte NAudio.
        StartLink(Label_NAudio.Text)
    End Sub

    Private Sub InfoBox_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'On se prépare pour une ouverture ultérieure de la fenêtre.
        ButtonClose.Visible = False
        ' Resets the view on close so a reopened instance shows the presentation and not the last
        ' licence.
        TextBox_Lesser_GNU.Visible = False
        TextBox_GNU.Visible = False
        TextBox_MSPublic.Visible = False
        Label_MDC_Presentation.Visible = True
    End Sub

    Private Sub Label_Under_Lesser_GNU_Click(sender As Object, e As System.EventArgs) Handles Label_Under_Lesser_GNU.Click
        'On affiche la license LGPL (Lesser GNU Public License).
        Label_MDC_Presentation.Visible = False
        TextBox_MSPublic.Visible = False
        TextBox_GNU.Visible = False
        ' The licence textboxes were added to Controls first, so they sit above the labels in the
        ' same 374x309 area. Hiding the other two keeps one licence showing.
        TextBox_Lesser_GNU.Visible = True
        ButtonClose.Visible = True

    End Sub

    Private Sub Label_UnderGNU_Click(sender As Object, e As System.EventArgs) Handles Label_UnderGNU.Click
        'On affiche la license GPL (Standard GNU Public License).
        Label_MDC_Presentation.Visible = False
        TextBox_Lesser_GNU.Visible = False
        TextBox_MSPublic.Visible = False
        TextBox_GNU.Visible = True
        ButtonClose.Visible = True

    End Sub

    Private Sub Label_MSPublic_Click(sender As Object, e As System.EventArgs) Handles Label_MSPublic.Click
        'On affiche la license MSPublic (Microsoft Public License).
        Label_MDC_Presentation.Visible = False
        TextBox_MSPublic.Visible = True
        TextBox_GNU.Visible = False
        TextBox_Lesser_GNU.Visible = False
        ButtonClose.Visible = True

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As System.EventArgs) Handles ButtonClose.Click
        'Retour aux infos standard sur Médiacours.
        TextBox_Lesser_GNU.Visible = False
        TextBox_GNU.Visible = False
        TextBox_MSPublic.Visible = False
        ' Only ButtonClose is wired here, so sender is that button. The late-bound call needs
        ' Option Strict Off.
        sender.Visible = False
        Label_MDC_Presentation.Visible = True
    End Sub

    ''' <summary>
    ''' Any focus reaching a licence box moves to ButtonClose, so the text never keeps the caret.
    ''' </summary>
    Private Sub TextBox_Lesser_GNU_GotFocus(sender As Object, e As System.EventArgs) Handles TextBox_Lesser_GNU.GotFocus
        'Sinon le champs de la license prendrait le focus lors de l'affichage.
        ButtonClose.Focus()
    End Sub

    Private Sub TextBox_GNU_GotFocus(sender As Object, e As System.EventArgs) Handles TextBox_GNU.GotFocus
        'Sinon le champs de la license prendrait le focus lors de l'affichage.
        ButtonClose.Focus()
    End Sub

    Private Sub TextBox_MSPublic_GotFocus(sender As Object, e As System.EventArgs) Handles TextBox_MSPublic.GotFocus
        'Sinon le champs de la license prendrait le focus lors de l'affichage.
        ButtonClose.Focus()
    End Sub

    Private Sub InfoBox_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '##########################################################
        '
        ' Affiche l'année en cours : YYYY
        '
        ' Exemple, l'année 2012 :
        '
        ' Médiacours Copyright 2012 Version: ...
        '
        ' Affiche le numéro de version.
        '
        '##########################################################
        Dim AnneeEnCours As String
        Dim DateNow As Date = Date.Now
        ' The year comes from the local clock and replaces the fixed year in the designer title.
        AnneeEnCours = CStr(DateNow.Year)

        Dim iniControl As IniFile
        ' The file is looked up next to the executable, not in the current directory.
        iniControl = New IniFile(Application.StartupPath & "\update.ini")
        Dim VersionNo As String
        VersionNo = iniControl.GetString("Release", "CurrentNo", Nothing)
        Text = "Médiacours Copyright " + AnneeEnCours + " Version: " + VersionNo

        '##########################################################
        '
        ' Affiche le blurb (on a séparé par le caractère spécial '§') placés dans la feuille des propriétés.
        ' Nous y avons inclus les langues suivantes :
        ' Anglais, Français, Allemand, Italien, Espagnol et Poutouné.
        '
        ' Le lien doit être visible dans les propriétés du design. 
        ' Pour rendre le lien invisible, il faut poser la propriété visible à False et répéter cette modification pour le bouton de retour
        ' et programmer un affichage quand le texte doit être visible.
        '
        '
        '##########################################################
        Dim BlurbSplit As String
        ' TextBox_Blurb is never shown. It only carries the resource text.
        BlurbSplit = TextBox_Blurb.Text
        Dim Decrypt() As String
        ' Segment order is fixed: 0 French, 1 for every other language, 2 Italian, 3 Spanish, 4
        ' German. The resource needs at least five segments, or the index throws
        ' IndexOutOfRangeException.
        Decrypt = BlurbSplit.Split("§"c)
        If DefaultLanguage = "FRANÇAIS" Then
            BlurbSplit = Decrypt(0)
        ElseIf DefaultLanguage = "ITALIANO" Then
            BlurbSplit = Decrypt(2)
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            BlurbSplit = Decrypt(3)
        ElseIf DefaultLanguage = "DEUTSCH" Then
            BlurbSplit = Decrypt(4)
        Else
            BlurbSplit = Decrypt(1)
        End If

        Label_MDC_Presentation.Text = BlurbSplit

        '##########################################################
        '
        ' Comme pour le Blurb (voir Cs), affiche les "Acknowledgements" (on a séparé par le caractère spécial '§') placés dans la feuille des propriétés.
        ' 
        ' Nous y avons inclus les langues suivantes :
        ' Anglais, Français, Allemand, Italien, Espagnol et Poutouné.
        '
        ' Le lien doit être visible dans les propriétés du design. 
        ' Pour rendre le lien invisible, il faut poser la propriété visible à False et répéter cette modification pour le bouton de retour
        ' et programmer un affichage quand le texte doit être visible.
        '
        '
        '##########################################################
        BlurbSplit = TextBox_Acknowledgements.Text
        Decrypt = BlurbSplit.Split("§"c)

        If DefaultLanguage = "FRANÇAIS" Then
            BlurbSplit = Decrypt(0)
        ElseIf DefaultLanguage = "ITALIANO" Then
            BlurbSplit = Decrypt(2)
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            BlurbSplit = Decrypt(3)
        ElseIf DefaultLanguage = "DEUTSCH" Then
            BlurbSplit = Decrypt(4)
        Else
            BlurbSplit = Decrypt(1)
        End If

        ' Segment 5 is appended whatever the language, so this resource needs at least six
        ' segments. Example: "fr§en§it§es§de§names" in German gives "de", a blank line, then
        ' "names".
        BlurbSplit = BlurbSplit + vbNewLine & vbNewLine + Decrypt(5)
        Label_Acknowledgements.Text = BlurbSplit



        '##########################################################
        '
        ' Modifie le mot "Fermer" en "Schließen" dans le cas ou la langue allemande est sélectionnée.
        '
        '##########################################################
        If DefaultLanguage = "DEUTSCH" Then
            Me.ButtonClose.Text = "Schließen"
            ' German returns here and skips the lookup below, so code added after this point never
            ' runs for German.
            Exit Sub
        End If

        '##########################################################
        '
        ' Split the global strings. On n'a qu'une seule ligne à traduire.
        '
        '##########################################################
        Dim myText As String = CStr(GetText(148, 0, False))
        Dim Decrypt2() As String
        ' Only the text before the first space of GetText(148, 0, False) becomes the button
        ' caption.
        Decrypt2 = myText.Split(" "c)
        Me.ButtonClose.Text = Decrypt2(0).Trim

    End Sub

    Private Sub Timer_ChangeCursor_Tick(sender As Object, e As EventArgs) Handles Timer_ChangeCursor.Tick
        Application.UseWaitCursor = False
    End Sub
End Class
