' Runs the start-up window: on load it picks a display language, either from branelio.ini or from
' the current culture, then fills the captions and the licence text, and removes the
' runtime-installer panel once the INI says the installer was launched. The install button records
' that flag, starts the installer from the startup folder and closes the form, so the panel
' appears only on runs before that. Agreeing calls Register while the INI has no Registered value,
' then launches EvreNor.exe from the startup folder. A one-shot timer, started when the form is
' first shown, kills any process named EvreNor_Starter1.
Option Explicit On
Imports System
Imports Microsoft.Win32
Imports System.Diagnostics
Imports System.Globalization
Imports System.Text
Imports System.IO
Imports System.Security

''' <summary>
''' Start-up form that shows the runtime-installer panel or the licence. On agreement it registers
''' the library once and launches EvreNor.exe.
''' </summary>
Public Class Start_Form
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Per-user application-data folder; the INI file and the branelio subfolder are both built
    ''' from it.
    ''' </summary>
    Dim ProgDataFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    ''' <summary>
    ''' The INI path is fixed when the form is constructed, before Load creates the branelio folder,
    ''' so the folder must exist before the first write.
    ''' </summary>
    Dim objIniFile As New Module1.IniFile(ProgDataFolder & "\branelio\branelio.ini")
    ''' <summary>
    ''' Set once in Load from the OS version string and read only by Register to choose the
    ''' confirmation text.
    ''' </summary>
    Dim IsXP As Boolean
    Private Declare Function FindWindow Lib "User32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim intReturnVal As String
        Dim IniValue As String

        ' Ratios of the form's design size to 600; a form 900 pixels wide gives ScaleW = 1.5.
        ScaleW = Me.Width / 600 ' Ces facteurs (à placer dans Form LOAD)
        ScaleH = Me.Height / 600

        ' Branelio folder
        If Directory.Exists(ProgDataFolder & "\branelio") = False Then
            ' Creating the folder here, before anything reads or writes the INI, ensures its
            ' directory exists for later WriteString calls.
            Directory.CreateDirectory(ProgDataFolder & "\branelio")
        End If


        '---------- Get language -------------
        IniValue = objIniFile.GetString("Settings", "DefaultLanguage", Nothing)
        ' VB string equality treats Nothing and "" as equal, so a missing key and an empty value
        ' both fall back to the culture.
        If IniValue = Nothing Then
            ' Padded, so that a short or empty culture name (the invariant culture) is read too.
            DefaultLanguage = CultureInfo.CurrentCulture.ToString().PadRight(5)
            ' The country code at positions 3–4 is tested first, so "en-GB" gives ENGLISH, while
            ' "fr-FR" fails this test and matches "fr" at positions 0–1. The invariant culture
            ' pads to five spaces, matches nothing and ends in ENGLISH_US.
            If DefaultLanguage.Chars(3) & DefaultLanguage.Chars(4) = "GB" Then
                DefaultLanguage = "ENGLISH"
            ElseIf DefaultLanguage.Chars(0) & DefaultLanguage.Chars(1) = "fr" Then
                DefaultLanguage = "FRANÇAIS"
            ElseIf DefaultLanguage.Chars(0) & DefaultLanguage.Chars(1) = "it" Then
                DefaultLanguage = "ITALIANO"
            ElseIf DefaultLanguage.Chars(0) & DefaultLanguage.Chars(1) = "es" Then
                DefaultLanguage = "ESPAÑOL"
            ElseIf DefaultLanguage.Chars(0) & DefaultLanguage.Chars(1) = "de" Then
                DefaultLanguage = "DEUTSCH"
            Else
                DefaultLanguage = "ENGLISH_US"
            End If

        Else
            ' A stored value is used as-is; only FRANÇAIS, DEUTSCH, ITALIANO, ESPAÑOL and ENGLISH
            ' select specific texts below, and any other value gets the default English branches.
            DefaultLanguage = IniValue
        End If
        ' The messages (ShowRequest) take their texts from the main program's MDCP.xml.
        LoadXML()
        ' SetText must run after DefaultLanguage is settled, because it picks its strings from it.
        SetText()

        Dim line() As String
        ' The hidden text holds both licences separated by "§": index 0 is English and index 1 is
        ' French. The French branch needs at least one "§" or line(1) is out of range.
        line = TextBox_LicenseTexts.Text.Split("§")
        If DefaultLanguage = "FRANÇAIS" Then
            TextBox_License.Text = line(1).Trim

            Button_EN_FR.Text = "See document in English"
            Button_Agree.Text = "J'accepte"
            Button_Refuse.Text = "Je n'accepte pas"
        Else
            TextBox_License.Text = line(0).Trim

            Button_EN_FR.Text = "Voir document en français"
            Button_Agree.Text = "I agree"
            Button_Refuse.Text = "I do not agree"
        End If

        '-------------------------------------------------


        intReturnVal = System.Environment.OSVersion.ToString()
        ' InStr returns 0 when the substring is absent, so IsXP is True only when the version
        ' string contains "5.1" or "5.2".
        If InStr(intReturnVal, "5.1") > 0 Or InStr(intReturnVal, "5.2") > 0 Then
            IsXP = True
        Else
            IsXP = False
        End If

        '--------- VC++ verify if installation has been done -------
        IniValue = objIniFile.GetString("Settings", "VC++", Nothing)
        ' A single-line If applies to both statements after the colon, so focus moves to Agree
        ' only when the panel is removed. Button_Install_Click writes this "Yes".
        If IniValue = "Yes" Then Panel_InstallerInfo.Dispose() : Button_Agree.Focus()


    End Sub

    ''' <summary>
    ''' Translates the installer panel's label and buttons, then centres the label in the form's
    ''' display area.
    ''' </summary>
    Private Sub SetText()
        ' country: langage, label, buttons
        If DefaultLanguage = "DEUTSCH" Then
            Label_Install.Text = "Um Médiacours unter Windows 11 ® zu installieren, müssen Sie ein Visual C++ ® -Installationspaket ausführen. Wenn dies aus irgendeinem Grund bereits geschehen ist, wird das Installationsprogramm wie unten gezeigt angezeigt. Klicken Sie auf 'Installieren', um fortzufahren. Das Installationsprogramm von Visual C++ schließt diese Anwendung. Sie müssen sie erneut ausführen, nachdem das Visual C++-Paket installiert wurde."
            Button_Install.Text = "Installieren"
            Button_Quit.Text = "Schließen"
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            Label_Install.Text = "Para instalar Médiacours en Windows 11 ®, debe ejecutar un paquete de instalación de Visual C++ ®. Si, por alguna razón, esto ya se ha hecho, verá el instalador como se muestra a continuación. Haga clic en 'Instalar' para continuar. El instalador de Visual C ++ cerrará esta aplicación. Debe volver a ejecutarla una vez que se haya instalado el paquete de Visual C++."
            Button_Install.Text = "Instalar"
            Button_Quit.Text = "Salir"
        ElseIf DefaultLanguage = "FRANÇAIS" Then
            Label_Install.Text = "Pour installer Médiacours sur Windows 11 ®, vous devez exécuter un package d'installation Visual C++ ®. Si, pour une raison quelconque, cela a déjà été fait, vous verrez le programme d'installation comme indiqué ci-dessous. Cliquez sur 'Installer' pour continuer. Le programme d'installation de Visual C++ fermera cette application. Vous devez l'exécuter à nouveau une fois le package Visual C++ installé."
            Button_Install.Text = "Installer"
            Button_Quit.Text = "Quitter"
        ElseIf DefaultLanguage = "ITALIANO" Then
            Label_Install.Text = "Per installare Médiacours su Windows 11 ®, è necessario eseguire un pacchetto di installazione di Visual C++ ®. Se, per qualche motivo, questo è già stato fatto, vedrai il programma di installazione come mostrato di seguito. Clicca su 'Installa' per continuare. Il programma di installazione di Visual C ++ chiuderà questa applicazione. È necessario eseguirla di nuovo una volta installato il pacchetto Visual C++."
            Button_Install.Text = "Installare"
            Button_Quit.Text = "Chiudi"
        Else
            Label_Install.Text = "To install Médiacours on Windows 11 ®, you must run a Visual C++ ® installation package. If, for some reason, this has already been done you will see the installer as shown below. Click on 'Install' to continue. The Visual C ++ installer will close this application. You must run it again once the Visual C++ package has been installed."
            Button_Install.Text = "Install"
            Button_Quit.Text = "Quit"
        End If
        ' Centring runs after the text and minimum width are set, so it works from the label's
        ' resulting size.
        Label_Install.MinimumSize = New Size(Label_Install.Width, 0) ' Mono wraps an AutoSize label at its minimum width only

        ' Centrage exacte //
        Dim intmyTop As Double
        Dim intmyLeft As Double
        Dim intmaxWidth As Integer
        Dim intmaxHeight As Integer
        Dim intToALeft As Double
        Dim intToATop As Double

        ' This is two lines of code to find the center of the item.
        intmaxWidth = DisplayRectangle.Width
        ' Left = half the area width minus half the label width; with an area 600 wide and a label
        ' 400 wide, Left = 300 − 200 = 100.
        intToALeft = Label_Install.Width / 2
        intmyLeft = intmaxWidth / 2
        intmyLeft -= intToALeft
        Label_Install.Left = intmyLeft


        intmaxHeight = DisplayRectangle.Height
        ' The same arithmetic applies vertically: with a height of 500 and a label 120 tall, Top =
        ' 250 − 60 = 190.
        intmyTop = Label_Install.Height / 2
        intToATop = intmaxHeight / 2
        intToATop -= intmyTop
        Label_Install.Top = intToATop

    End Sub

    ''' <summary>
    ''' Picks messages by language, starts the registration process on XZip.dll, records
    ''' Registered=Yes, confirms to the user and starts the progress animation, then removes a setup
    ''' shortcut from the desktop.
    ''' </summary>
    Private Sub Register()

        Dim RegisteredText As String
        Dim RegisteredText2 As String
        Dim NotRegisteredText As String

        ' country: langage, label, buttons
        If DefaultLanguage = "ENGLISH" Then
            ' ENGLISH and the final default branch differ only in the spelling
            ' "programme"/"program".
            RegisteredText = "The programme has been registered correctly. The blue setup icon will be removed from your desktop."
            RegisteredText2 = "You will no longer require administrator rights to run Médiacours."
            NotRegisteredText = "Error: the programme has not been registered correctly."
        ElseIf DefaultLanguage = "FRANÇAIS" Then
            RegisteredText = "Le programme a été correctement enregistré. L'icône d'installation bleue sur votre bureau sera supprimée."
            RegisteredText2 = "Vous n'aurez plus besoin des droits d'administrateur pour exécuter Médiacours."
            NotRegisteredText = "Erreur : le programme n'a pas été correctement enregistré."
        ElseIf DefaultLanguage = "ITALIANO" Then
            RegisteredText = "Il programma è stato registrato correttamente. L'icona blu di installazione verrà rimosso dal tuo desktop."
            RegisteredText2 = "Non sarà più necessario disporre dei diritti di amministratore per eseguire Médiacours."
            NotRegisteredText = "Errore: il programma non è stato registrato correttamente."
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            RegisteredText = "El programa se ha registrado correctamente. El icono azul de configuración se eliminará de su escritorio."
            RegisteredText2 = "Ya no necesita tener derechos de administrador para ejecutar Médiacours."
            NotRegisteredText = "Error: el programa no se ha registrado correctamente."
        ElseIf DefaultLanguage = "DEUTSCH" Then
            RegisteredText = "Das Programm wurde korrekt registriert. Die blaue Setup-Symbol von Ihrem Desktop wird entfernen."
            RegisteredText2 = "Sie werden nicht mehr benötigen Administratorrechte um Médiacours zu ausführen."
            NotRegisteredText = "Fehler: Das Programm ist nicht korrekt registriert."
        Else
            RegisteredText = "The program has been registered correctly. The blue setup icon will be removed from your desktop."
            RegisteredText2 = "You will no longer require administrator rights to run Médiacours."
            NotRegisteredText = "Error: the program has not been registered correctly."
        End If

        ' CreateDirectory does nothing when the folder already exists, so repeating it here is
        ' harmless.
        Directory.CreateDirectory(ProgDataFolder & "\branelio")
        Try


            ' The DLL path is wrapped in Chr(34) quotes so that a startup folder containing spaces
            ' is passed as one argument, followed by the /s switch.
            Process_RegisterDLL.StartInfo.Arguments = Chr(34) & Application.StartupPath & "\XZip.dll" & Chr(34) & " /s"
            Process_RegisterDLL.Start()

            ' Written immediately after Start returns, without waiting for the process to finish
            ' or checking its exit code.
            objIniFile.WriteString("Settings", "Registered", "Yes")


            ' On systems not flagged as XP, the second sentence about administrator rights is
            ' appended.
            If IsXP = False Then
                ShowRequest(RegisteredText & " " & RegisteredText2, "&OK", "", "", False, 0)
            Else
                ShowRequest(RegisteredText, "&OK", "", "", False, 0)
            End If
            ' Each tick of this timer calls Progress, which reveals the next blue block.
            Timer_Progress.Start()

        Catch ex As Exception
            ' Only an exception from the steps above reaches this point; the form and the
            ' application are then closed, and errors from closing are ignored.
            ShowRequest(NotRegisteredText, "&OK", "", "", False, 0)
            Try
                Me.Close()
                Application.Exit()
            Catch ex2 As Exception
            End Try
        End Try
        Try
            Dim MydesktopDirectory As String
            MydesktopDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            ' The user's desktop is checked first; only when the shortcut is not there is the
            ' all-users desktop path read from the HKLM Shell Folders key.
            If System.IO.File.Exists(MydesktopDirectory & "\Médiacours Perso Setup.lnk") = True Then
                System.IO.File.Delete(MydesktopDirectory & "\Médiacours Perso Setup.lnk")
            Else
                Dim key As Microsoft.Win32.RegistryKey
                key = Registry.LocalMachine
                key = key.OpenSubKey("SOFTWARE\\Microsoft\\Windows\CurrentVersion\\Explorer\\Shell Folders")
                ' Application folder
                Dim entryValue As Object
                ' GetValue returns an Object, which is concatenated with the file name; any
                ' failure in this block is silently ignored.
                entryValue = key.GetValue("Common Desktop")
                If System.IO.File.Exists(entryValue & "\Médiacours Perso Setup.lnk") = True Then
                    System.IO.File.Delete(entryValue & "\Médiacours Perso Setup.lnk")
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Registration runs only while the INI lacks a Registered value (empty counts as missing). The
    ''' main executable is then started from the startup folder whether or not Register was called.
    ''' </summary>
    Private Sub Button_Agree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Agree.Click

        Dim myProcess As Process
        Dim myProcessstartinfo As ProcessStartInfo
        Dim Result As String

        '------------- Test if Registration has been done ------------
        Result = objIniFile.GetString("Settings", "Registered", Nothing)
        If Result = Nothing Then Register()
        ' This ProcessStartInfo is created but not used; the Process uses its own StartInfo.
        myProcessstartinfo = New ProcessStartInfo()
        myProcess = New Process()
        myProcess.StartInfo.FileName = Path.Combine(Application.StartupPath, "EvreNor.exe")
        myProcess.Start()

    End Sub

    Private Sub Button_Refuse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Refuse.Click

        Dim test As String
        ' FILE Branelio.ini  --------------------------
        test = objIniFile.FileName
        If System.IO.File.Exists(test) = True Then
            ' Passes Nothing as the Registered value only when the INI file exists. What that does
            ' to the key depends on IniFile.WriteString.
            objIniFile.WriteString("Settings", "Registered", Nothing)
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Focus is moved away at once, so the licence box never keeps focus and a key press goes to
    ''' Agree.
    ''' </summary>
    Private Sub TextBox_License_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_License.GotFocus

        Button_Agree.Focus()

    End Sub

    ''' <summary>
    ''' Each call reveals the first hidden block among block1..block10 and returns. After all ten
    ''' are visible, blocks 2–10 are hidden while block1 stays, so the next cycle starts at block2.
    ''' </summary>
    Private Sub Progress()

        ' This procedure simply puts the blue blocks at the screen bottom left to simulate a progress bar.

        If block1.Visible = False Then
            block1.Visible = True
            ' Update forces an immediate repaint so that each block appears without waiting for
            ' the message loop.
            block1.Update()
            Exit Sub
        End If
        If block2.Visible = False Then
            block2.Visible = True
            block2.Update()
            Exit Sub
        End If
        If block3.Visible = False Then
            block3.Visible = True
            block3.Update()
            Exit Sub
        End If
        If block4.Visible = False Then
            block4.Visible = True
            block4.Update()
            Exit Sub
        End If
        If block5.Visible = False Then
            block5.Visible = True
            block5.Update()
            Exit Sub
        End If
        If block6.Visible = False Then
            block6.Visible = True
            block6.Update()
            Exit Sub
        End If
        If block7.Visible = False Then
            block7.Visible = True
            block7.Update()
            Exit Sub
        End If
        If block8.Visible = False Then
            block8.Visible = True
            block8.Update()
            Exit Sub
        End If
        If block9.Visible = False Then
            block9.Visible = True
            block9.Update()
            Exit Sub
        End If
        If block10.Visible = False Then
            block10.Visible = True
            block10.Update()
            Exit Sub
        End If
        block2.Visible = False
        block3.Visible = False
        block4.Visible = False
        block5.Visible = False
        block6.Visible = False
        block7.Visible = False
        block8.Visible = False
        block9.Visible = False
        block10.Visible = False
        Me.Update()

    End Sub

    Private Sub Timer_Progress_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Progress.Tick

        Progress()

    End Sub

    ''' <summary>
    ''' Stopping the timer before the loop makes it fire only once per Start. Every process named
    ''' EvreNor_Starter1 is killed.
    ''' </summary>
    Private Sub Timer_KillStarter_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_KillStarter.Tick
        Dim p As System.Diagnostics.Process
        Timer_KillStarter.Stop()
        For Each p In System.Diagnostics.Process.GetProcessesByName("EvreNor_Starter1")
            p.Kill()
        Next
    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Shown fires once, after the form is first displayed, so the kill timer is counted from
        ' that moment.
        Timer_KillStarter.Start()
    End Sub

    ''' <summary>
    ''' The button's current caption serves as the toggle state: "See document in English" means
    ''' French is showing, so English (index 0) is shown next, and the other way round.
    ''' </summary>
    Private Sub Button_EN_FR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_EN_FR.Click
        Dim line() As String
        line = TextBox_LicenseTexts.Text.Split("§")
        If Button_EN_FR.Text = "See document in English" Then
            TextBox_License.Text = line(0).Trim

            Button_EN_FR.Text = "Voir document en français"
            Button_Agree.Text = "I agree"
            Button_Refuse.Text = "I do not agree."
        Else
            TextBox_License.Text = line(1).Trim

            Button_EN_FR.Text = "See document in English"
            Button_Agree.Text = "J'accepte"
            Button_Refuse.Text = "Je n'accepte pas."

        End If

    End Sub

    Private Sub Button_Install_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Install.Click

        ' The flag is written before the installer starts, so the next run removes the installer
        ' panel even if that installation does not finish.
        objIniFile.WriteString("Settings", "VC++", "Yes")
        Process_VCPlusPlus.StartInfo.FileName = Application.StartupPath & "\vcredist_x86.exe"
        Process_VCPlusPlus.Start()
        ' The form closes right after the installer process starts, and the user must launch the
        ' program again afterwards.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Asks for confirmation in the current language; the form closes only when ShowRequest returns
    ''' the text of the first choice.
    ''' </summary>
    Private Sub Button_Quit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Quit.Click


        Dim sOutput2 As String ' button_text
        Dim Sentence As String
        Dim choice1 As String
        Dim choice2 As String

        If DefaultLanguage = "FRANÇAIS" Then
            Sentence = "Êtes-vous sûr de vouloir quitter Médiacours ? Sans l'installation du package VC++, le programme ne démarrera pas. Aucun message d'erreur ne s'affichera."
            choice1 = "Oui"
            choice2 = "Non"
        ElseIf DefaultLanguage = "DEUTSCH" Then
            Sentence = "Sind Sie sicher, dass Sie Médiacours verlassen möchten? Ohne die Installation des VC++-Pakets startet das Programm nicht. Es wird keine Fehlermeldung angezeigt."
            choice1 = "Ja"
            choice2 = "Nein"
        ElseIf DefaultLanguage = "ITALIANO" Then
            Sentence = "Sei sicuro di voler lasciare Médiacours? Senza l'installazione del pacchetto VC++, il programma non si avvierà. Non verrà mostrato alcun messaggio di errore."
            choice1 = "Si"
            choice2 = "No"
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            Sentence = "¿Está seguro de que desea salir de Médiacours? Sin la instalación del paquete VC++, el programa no se iniciará. No se mostrará ningún mensaje de error."
            choice1 = "Si"
            choice2 = "No"
        Else
            Sentence = "Are you sure you wish to quit Médiacours? Without the installation of the VC++ package, the program will not start. No error message will be shown."
            choice1 = "Yes"
            choice2 = "No"
        End If

        ' The return value is compared with choice1 itself, so the comparison holds in every
        ' language branch.
        sOutput2 = ShowRequest(Sentence, choice1, choice2, "", False, 0)
        If sOutput2 = choice1 Then Me.Close()


    End Sub

End Class
