''' <summary>
''' Options form for the program's settings. It handles the interface language, the feature level
''' held in complexity, the main window's state, the licence name and number, the client folder and
''' several flags, and stores them in My.Settings. Options_Load copies the stored values into the
''' controls, and setting Checked on a control fires the same CheckedChanged handlers a user click
''' would. Those handlers write the shared globals and settings back and pass changes on to the
''' Radionics and Delawarr windows. The licence level returned by Radionics.CheckLisence is kept in
''' real_complexity, and set_complexity uses it to limit which levels can be picked; CheckLic reruns
''' that check on load and on closing.
''' </summary>
Public Class Options

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        complexity = My.Settings.complexity
        ' All four level buttons are cleared before the stored one is checked, so the change to
        ' the checked state fires RadioButton1_CheckedChanged. That handler sets complexity,
        ' updates Delawarr and saves. A stored value outside 0 to 3 leaves all four unchecked.
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False

        If complexity = 0 Then RadioButton1.Checked = True
        If complexity = 1 Then RadioButton2.Checked = True
        If complexity = 2 Then RadioButton3.Checked = True
        If complexity = 3 Then RadioButton4.Checked = True
        Licnamebox.Text = My.Settings.Name
        Licnumberbox.Text = My.Settings.Licencenumber
        ' CheckLic runs after the licence boxes are filled from settings. It measures the stored
        ' level against the stored licence and disables the levels that licence does not cover.
        CheckLic()

        Me.BackgroundImage = Backleather
        Store.BackgroundImage = BackIvory
        closebutton.BackgroundImage = BackIvory
        ' Checking the current language's button inside set_language fires
        ' englishbut_CheckedChanged, so the other windows' captions are refreshed on load as well.
        set_language()

        ' Windowsize uses 0 and 2, the numeric values of FormWindowState.Normal and Maximized.
        ' Checking either button fires Winnormal_CheckedChanged, which applies the state to the
        ' Radionics window straight away. Any other stored value leaves both buttons unchecked.
        If My.Settings.Windowsize = 0 Then Winnormal.Checked = True
        If My.Settings.Windowsize = 2 Then Winmaximised.Checked = True

        ' Advanced_functions reacts to Click, not CheckedChanged, so setting Checked here does not
        ' bring up the restart prompt.
        If My.Settings.advanced = True Then
            Advanced_functions.Checked = True
        Else
            Advanced_functions.Checked = False
        End If
        If My.Settings.Studentanalysis Then
            StudentAnalysis.Checked = True
        Else
            StudentAnalysis.Checked = False
        End If
        Licnamebox.Text = My.Settings.Name
        Licnumberbox.Text = My.Settings.Licencenumber

        Verzeichnisbox.Text = My.Settings.startpath
        Auto_Input.Visible = True


    End Sub
    Public Sub set_language()
        ' Each block matches one value of the shared language string, sets the captions and checks
        ' that language's button. Any value not listed leaves the captions as designed. The
        ' installation date and the broadcast counter are appended to their labels on every call,
        ' so they are up to date whenever the language changes.
        If language = "english" Then
            first.Text = "Date of Installation:  " & My.Settings.FirstRun
            Treatcount.Text = "Broadcast-Counter:     " & treatmentscounter
            languagebox.Text = "Language"
            englishbut.Text = "English"
            englishbut.Checked = True
            deutschbut.Text = "Deutsch"
            frenchbut.Text = "Francais"
            italianbut.Text = "Italiano"
            espanolbut.Text = "Espanol"
            complexbox.Text = "Complexity"
            RadioButton1.Text = "Basic"
            RadioButton3.Text = "+ Analysis"
            RadioButton2.Text = "+ Program-Mode"
            RadioButton4.Text = "+ Potentizer"
            RadioButton5.Text = "Auto - on"
            Auto_Input.Text = "Location of client folders"
            Windowsizebox.Text = "Window-Behaviour"
            Winnormal.Text = "Window"
            Winmaximised.Text = "Maximised"
            Licname.Text = "Name"
            Licnumber.Text = "License-Number"
            closebutton.Text = "Close"
            Store.Text = "Store License"
            GroupBox1.Text = "Student Analysis Sheet of Radionic School"
            StudentAnalysis.Text = "use Student Analysis Sheet of RA"

        End If
        If language = "deutsch" Then
            first.Text = "Istallations-Datum:      " & My.Settings.FirstRun
            Treatcount.Text = "Anzahl Balancierungen:   " & treatmentscounter
            languagebox.Text = "Sprache"
            englishbut.Text = "English"
            deutschbut.Text = "Deutsch"
            deutschbut.Checked = True
            frenchbut.Text = "Francais"
            italianbut.Text = "Italiano"
            espanolbut.Text = "Espanol"
            complexbox.Text = "Funktionen"
            RadioButton1.Text = "Basic"
            RadioButton3.Text = "+ Analyse"
            RadioButton2.Text = "+ Programm-Modus"
            RadioButton4.Text = "+ Potenzierer"
            RadioButton5.Text = "auto-Einlesen"
            Auto_Input.Text = "Speicherort(e) der Klienten-Unterlagen"
            Windowsizebox.Text = "Fenster-Einstellungen"
            Winnormal.Text = "normales Fenster"
            Winmaximised.Text = "Maximiert"
            Licname.Text = "Name"
            Licnumber.Text = "Lizenz-Nummer"
            closebutton.Text = "Schliessen"
            Store.Text = "Speichere Lizenz"
            GroupBox1.Text = "Analyseblatt für RA-Studenten"
            StudentAnalysis.Text = "verwende Analyseblatt für RA-Studenten"

        End If
        If language = "espanol" Then
            first.Text = "Fecha del installacion:     " & My.Settings.FirstRun
            Treatcount.Text = "Numero del transmisiones:   " & treatmentscounter
            languagebox.Text = "Lenguaje"
            englishbut.Text = "English"
            deutschbut.Text = "Deutsch"
            frenchbut.Text = "Francais"
            italianbut.Text = "Italiano"
            espanolbut.Text = "Espanol"
            espanolbut.Checked = True
            complexbox.Text = "Extension"
            RadioButton1.Text = "Basico"
            RadioButton3.Text = "+ Analisis"
            RadioButton2.Text = "+ Modo programa("")"
            RadioButton4.Text = "+ Potenciar"
            RadioButton5.Text = "leer automatico"
            Auto_Input.Text = "Ubicación de las carpetas del cliente"
            Windowsizebox.Text = "Ajuste Ventana"
            Winnormal.Text = "Ventana normal"
            Winmaximised.Text = "Maximizar"
            Licname.Text = "Nombre"
            Licnumber.Text = "Numero de la Licencia"
            closebutton.Text = "cerrar"
            Store.Text = "guardar Licencia"
            GroupBox1.Text = "pagina del análisis del RA"
            StudentAnalysis.Text = "usar pagina del análisis del RA"

        End If
        ' French is accepted under both "french" and "francais". The language handler itself only
        ' ever sets "french".
        If language = "french" Or language = "francais" Then
            first.Text = "Date d'installation:  " & My.Settings.FirstRun
            Treatcount.Text = "contre d'émission:     " & treatmentscounter
            languagebox.Text = "Langue"
            englishbut.Text = "Anglais"
            frenchbut.Checked = True
            deutschbut.Text = "Allemand"
            frenchbut.Text = "Francais"
            italianbut.Text = "Italien"
            espanolbut.Text = "Espanol"
            complexbox.Text = "Complexité"
            RadioButton1.Text = "Basic"
            RadioButton3.Text = "+ L'Analyse"
            RadioButton2.Text = "+ mode de programmation"
            RadioButton4.Text = "+ Potentizer"
            RadioButton5.Text = "Automatique sur"
            Auto_Input.Text = "Emplacement des dossiers clients"
            Windowsizebox.Text = "Fenêtre comportement"
            Winnormal.Text = "Fenêtre"
            Winmaximised.Text = "Maximisée"
            Licname.Text = "Nom"
            Licnumber.Text = "Licence-Nombre"
            closebutton.Text = "fermer"
            Store.Text = "Enregistrer Licence"
            GroupBox1.Text = "Student Analysis Sheet of Radionic School"
            StudentAnalysis.Text = "usage Student Analysis Sheet des RA"

        End If
        If language = "italian" Then
            first.Text = "Data di Installazione: " & My.Settings.FirstRun
            Treatcount.Text = "Broadcast contatore:     " & treatmentscounter
            languagebox.Text = "Lingua"
            englishbut.Text = "Inglese"
            italianbut.Checked = True
            deutschbut.Text = "Tedesco"
            frenchbut.Text = "Francais"
            italianbut.Text = "Italiano"
            espanolbut.Text = "Espanol"
            complexbox.Text = "Complessità"
            RadioButton1.Text = "Base"
            RadioButton3.Text = "+ Analisi"
            RadioButton2.Text = "+ Programma-Mode"
            RadioButton4.Text = "+ Potentizer"
            RadioButton5.Text = "Auto - su"
            Auto_Input.Text = "Percorso delle cartelle cliente"
            Windowsizebox.Text = "Finestra Comportamento"
            Winnormal.Text = "Finestra"
            Winmaximised.Text = "Massimizzato"
            Licname.Text = "Nome"
            Licnumber.Text = "Numero di licenza"
            closebutton.Text = "Chiudere"
            Store.Text = "Negozio di licenza"
            GroupBox1.Text = "Student Analysis Sheet of Radionic School"
            StudentAnalysis.Text = "uso Student Analysis Sheet di RA"

        End If
    End Sub

    ''' <summary>
    ''' One handler serves all five language buttons, and a switch fires it for the button losing
    ''' the check and the one gaining it. Whichever button is checked when the handler runs decides
    ''' the language; if none is checked, language keeps its value. The Radionics and Delawarr
    ''' windows are relabelled before this form. The second set_language pass, through the button it
    ''' checks, sets a value that is already set and so starts no further event.
    ''' </summary>
    Private Sub englishbut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles englishbut.CheckedChanged, frenchbut.CheckedChanged, italianbut.CheckedChanged, deutschbut.CheckedChanged, espanolbut.CheckedChanged

        If (englishbut.Checked) Then language = "english"
        If (deutschbut.Checked) Then language = "deutsch"
        If (espanolbut.Checked) Then language = "espanol"
        If (frenchbut.Checked) Then language = "french"
        If (italianbut.Checked) Then language = "italian"
        Radionics.set_language_radionics()
        Delawarr.Set_language_Delawarr()
        set_language()
    End Sub

    ''' <summary>
    ''' Sets complexity from the checked level button without consulting the licence. Levels above
    ''' the licence are disabled by set_complexity, so they can only be checked from code. Delawarr
    ''' is updated before the value is saved.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged

        If (RadioButton1.Checked) Then complexity = 0
        If (RadioButton2.Checked) Then complexity = 1
        If (RadioButton3.Checked) Then complexity = 2
        If (RadioButton4.Checked) Then complexity = 3
        Delawarr.set_complexity()
        My.Settings.complexity = complexity
        My.Settings.Save()

    End Sub

    Private Sub Winnormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Winnormal.CheckedChanged, Winmaximised.CheckedChanged


        ' Both the setting and the live window state change here, but nothing is saved in this
        ' handler. The value reaches disk with the next My.Settings.Save, for example in CheckLic
        ' when the form closes.
        If (Winnormal.Checked) Then
            My.Settings.Windowsize = 0
            Radionics.WindowState = FormWindowState.Normal
        End If
        If (Winmaximised.Checked) Then
            My.Settings.Windowsize = 2
            Radionics.WindowState = FormWindowState.Maximized

        End If
        ' Changing the Radionics window's state can put it in front of this form, so the form is
        ' brought back on top.
        Me.BringToFront()

    End Sub
    Public Sub CheckLic()

        ' real_complexity takes whatever level Radionics.CheckLisence gives for the text in the
        ' boxes, whether or not that text has been stored.
        real_complexity = Radionics.CheckLisence(Licnumberbox.Text, Licnamebox.Text)
        ' Keeps the checked level only if the licence reaches it. With level 2 checked and a
        ' licence of 3, the test real_complexity > 1 passes and complexity becomes 2. If the
        ' checked level is above the licence, none of these lines applies and complexity keeps its
        ' current value.
        If (RadioButton1.Checked) Then complexity = 0

        If (RadioButton2.Checked And real_complexity > 0) Then complexity = 1

        If (RadioButton3.Checked And real_complexity > 1) Then complexity = 2
        If (RadioButton4.Checked And real_complexity > 2) Then complexity = 3
        ' This calls the form's own set_complexity, which rechecks the matching button and enables
        ' the buttons the licence allows.
        set_complexity()
        My.Settings.complexity = complexity
        My.Settings.Save()


    End Sub

    ''' <summary>
    ''' The name and number are saved first, so the next Options_Load and the check on closing both
    ''' use them.
    ''' </summary>
    Private Sub Store_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Store.Click
        My.Settings.Name = Licnamebox.Text
        My.Settings.Licencenumber = Licnumberbox.Text
        My.Settings.Save()
        ' Unlike CheckLic, this jumps straight to the full licensed level rather than the user's
        ' choice. A licence of 2 sets complexity and real_complexity to 2, checks RadioButton3 and
        ' enables RadioButton1 to RadioButton3.
        complexity = Radionics.CheckLisence(Licnumberbox.Text, Licnamebox.Text)
        real_complexity = complexity
        set_complexity()
        ' A second Save writes out the settings changed by the handlers that set_complexity
        ' triggers.
        My.Settings.Save()

    End Sub

    Private Sub closebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebutton.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closing reruns the licence check with whatever is in the boxes, saved or not, before the
    ''' stored level is kept; not in a restart, which closes the main window first.
    ''' </summary>
    Public Sub schließen() Handles MyBase.Closing
        ' restarting is the shared flag raised by Advanced_functions_Click just before
        ' Application.Restart.
        If Not restarting Then CheckLic()
    End Sub

    ''' <summary>
    ''' Runs in two stages. First it disables all four level buttons and checks the one for
    ''' complexity, which fires RadioButton1_CheckedChanged. Then it enables the buttons from level
    ''' 0 up to real_complexity. A real_complexity of 1 enables only RadioButton1 and RadioButton2.
    ''' A value outside 0 to 3 leaves all four disabled.
    ''' </summary>
    Private Sub set_complexity()
        RadioButton1.Enabled = False
        RadioButton2.Enabled = False
        RadioButton3.Enabled = False
        RadioButton4.Enabled = False
        ' Levels 2 and 3 both offer auto read-in and the client-folder picker, and restore the
        ' stored autoreadin choice.
        If complexity = 3 Then
            RadioButton4.Checked = True
            RadioButton5.Enabled = True
            RadioButton5.Checked = My.Settings.autoreadin
            Verzeichnisbox.Enabled = True
            Verzeichnisbox.Visible = True
            Verzeichniswahl.Enabled = True
            Verzeichniswahl.Visible = True

        End If
        If complexity = 2 Then
            RadioButton3.Checked = True
            RadioButton5.Enabled = True
            RadioButton5.Checked = My.Settings.autoreadin
            Verzeichnisbox.Enabled = True
            Verzeichnisbox.Visible = True
            Verzeichniswahl.Enabled = True
            Verzeichniswahl.Visible = True

        End If
        ' At levels 0 and 1 the folder controls are hidden. If RadioButton5 was checked,
        ' unchecking it fires RadioButton5_CheckedChanged, which stores False in autoreadin.
        If complexity = 1 Then
            RadioButton2.Checked = True
            RadioButton5.Enabled = False
            RadioButton5.Checked = False
            Verzeichnisbox.Enabled = False
            Verzeichnisbox.Visible = False
            Verzeichniswahl.Enabled = False
            Verzeichniswahl.Visible = False
        End If
        If complexity = 0 Then
            RadioButton1.Checked = True
            RadioButton5.Enabled = False
            RadioButton5.Checked = False
            Verzeichnisbox.Enabled = False
            Verzeichnisbox.Visible = False
            Verzeichniswahl.Enabled = False
            Verzeichniswahl.Visible = False
        End If
        If real_complexity = 0 Then RadioButton1.Enabled = True
        If real_complexity = 1 Then RadioButton1.Enabled = True : RadioButton2.Enabled = True
        If real_complexity = 2 Then
            RadioButton1.Enabled = True
            RadioButton2.Enabled = True
            RadioButton3.Enabled = True
        End If
        If real_complexity = 3 Then
            RadioButton1.Enabled = True
            RadioButton2.Enabled = True
            RadioButton3.Enabled = True
            RadioButton4.Enabled = True
        End If

    End Sub

    Private Sub StudentAnalysis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudentAnalysis.CheckedChanged
        If StudentAnalysis.Checked Then
            My.Settings.Studentanalysis = True
        Else
            My.Settings.Studentanalysis = False
        End If
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Clicking the button or the path box opens the folder dialog on the Radionics form. The
    ''' dialog's result is not checked, so the path it holds afterwards is tested whichever button
    ''' closed it.
    ''' </summary>
    Private Sub Verzeichniswahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Verzeichniswahl.Click, Verzeichnisbox.Click, Verzeichnisbox.DoubleClick
        Dim mess As String
        Dim verzeichnis As String
        Dim pass As Object
        Dim ws As Integer = 0


        Do
            ' ws is reset on each pass. It stays 0 only when the chosen tree could be listed
            ' completely.
            ws = 0
            Radionics.FolderBrowserDialog1.ShowDialog()
            verzeichnis = Radionics.FolderBrowserDialog1.SelectedPath
            Try
                ' Lists every subfolder of the whole tree purely as an access test; the result is
                ' not used. Any exception during the listing counts as a failure.
                pass = System.IO.Directory.GetDirectories(verzeichnis, "*.*", IO.SearchOption.AllDirectories)
            Catch
                mess = "not sufficient user rights to access all folders in chosen path!"
                If language = "english" Then mess = "not sufficient user rights to access all folders in chosen path!"
                If language = "deutsch" Then mess = "Keine ausreichenden Zugriffsrechte auf alle Verzeichnisse für diesem Pfad!"
                If language = "espanol" Then mess = "derechos de usuario no son suficiente para acceder a todas las catálogos!"
                If language = "italian" Then mess = "non diritti utente sufficienti per accedere a tutte le cartelle nel percorso scelto!"
                If language = "french" Then mess = "pas des droits d'utilisateur suffisants pour accéder à tous les dossiers dans le chemin choisi!"
                ' OK returns vbOK (1) and repeats the dialog. Cancel returns vbCancel (2) and ends
                ' the loop without storing a path.
                ws = MsgBox(mess, vbCritical + vbOKCancel, "Error")
            End Try

        Loop While ws = vbOK
        ' Only a path whose whole tree could be read replaces startpath. Cancel keeps the old
        ' path, though Save still runs.
        If ws = 0 Then
            My.Settings.startpath = verzeichnis
            Verzeichnisbox.Text = verzeichnis
        End If
        My.Settings.Save()


    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        ' Saves on every change, including the ones set_complexity makes from code.
        My.Settings.autoreadin = RadioButton5.Checked
        My.Settings.Save()


    End Sub

    ''' <summary>
    ''' Has no body; frenchbut is also handled by englishbut_CheckedChanged, which does the work.
    ''' </summary>
    Private Sub frenchbut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frenchbut.CheckedChanged

    End Sub

    ''' <summary>
    ''' By the time Click fires, the check box already shows the new state, so No puts back the
    ''' stored value and Yes stores the new one.
    ''' </summary>
    Private Sub Advanced_functions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advanced_functions.Click
        Dim mess As String = "The Virtual Radionic Instrument will be restarted. Do you want to continue?"
        If language = "english" Then mess = "The Virtual Radionic Instrument will be restarted. Do you want to continue?"
        If language = "deutsch" Then mess = "Das Instrument muß neu gestartet werden. Wollen Sie fortfahren!"
        If language = "espanol" Then mess = "El Instrumento Virtual Radiónica se reiniciará. ¿Desea continuar?"
        If language = "italian" Then mess = "Il Virtual Instrument Radionica verrà riavviato. Vuoi continuare?"
        If language = "french" Then mess = "Le Virtual Instrument Radionique sera redémarré. Voulez-vous continuer?"
        Dim s As Integer = MsgBox(mess, vbYesNo, "Advanced Options")
        If s = vbNo Then
            Advanced_functions.Checked = My.Settings.advanced
        End If
        If s = vbYes Then
            If Advanced_functions.Checked = True Then My.Settings.advanced = True
            If Advanced_functions.Checked = False Then My.Settings.advanced = False
            My.Settings.Save()
            ' restarting is raised before the restart so that the Closing handler skips CheckLic
            ' when the form is closed during the restart.
            restarting = True
            Application.Restart()
            ' The window is reloaded only where the restart left it open.
            If Not IsDisposed Then Options_Load(sender, e)
        End If


    End Sub


End Class
