''' <summary>
''' Drives the device-pattern window that mirrors the wells on the Delawarr form. Loading a well
''' shows its frame, patch, connector and potentizer bars and starts that well's one-second timer;
''' the timer later resets the rates and finally erases the well. Load must run first, since it
''' fills the index-based arrays (potentizer bars 1 to 6, dials 1 to 12, wells, connectors and
''' timers 1 to 9) that the other methods read by well number, and index 0 stays unused. Per-well
''' progress is kept in ii, wellloaded and laufzeit, indexed by well number. A rate with a D or X
''' potency suffix is passed to load_well_homoeopathic, which loads up to two rates one after the
''' other in the same well.
''' </summary>
Public Class Devicepattern

    ''' <summary>
    ''' Frames of the nine wells, indexed 1 to 9, with 8 and 9 being the two area boxes; Load fills
    ''' every entry.
    ''' </summary>
    Public well_box(9) As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' One timer per well, with the same index as well_box; each timer's Tag holds that number so
    ''' the shared tick handler can find its well.
    ''' </summary>
    Public Well_Timer(9) As Timer
    ''' <summary>
    ''' Index 0 stays empty, and Set_potency walks 1 to 6.
    ''' </summary>
    Public Potentizer(6) As PictureBox 'Array für die 6 Potentizer Bars

    Private Sub Devicepattern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Plate and cable stay hidden until Set_potency shows them for a nonzero potency.
        Potentizer_Groundplate.Visible = False 'Sichtbarkeit der untenliegenden Grudplatte, auf dem die 6-Potentizerelemente templatet sind
        Potentizer_link.Visible = False 'Sichtbarkeit des abgehenden Kabels

        Potentizer(1) = P1 'Potentizer Picturearray wird mit den Potentizer Pictureboxen gefüllt gemäß dem Template 
        Potentizer(2) = P2
        Potentizer(3) = P3
        Potentizer(4) = P4
        Potentizer(5) = P5
        Potentizer(6) = P6

        '-----------Radrate-Picturebox-Array----------------------------------------------------------------------------------------------------
        Devicepattern_dial(1) = PictureBox2
        Devicepattern_dial(2) = PictureBox3
        Devicepattern_dial(3) = PictureBox4
        Devicepattern_dial(4) = PictureBox5
        Devicepattern_dial(5) = PictureBox6
        Devicepattern_dial(6) = PictureBox7
        Devicepattern_dial(7) = PictureBox8
        Devicepattern_dial(8) = PictureBox9
        Devicepattern_dial(9) = PictureBox10
        Devicepattern_dial(10) = PictureBox11
        Devicepattern_dial(11) = PictureBox12
        Devicepattern_dial(12) = PictureBox13
        '--------Well_Connector-Array befüllen-----------------------------------
        Devicepattern_wellconnector(1) = well1
        Devicepattern_wellconnector(2) = Well2
        Devicepattern_wellconnector(3) = well3
        Devicepattern_wellconnector(4) = well4
        Devicepattern_wellconnector(5) = well5
        Devicepattern_wellconnector(6) = well6
        Devicepattern_wellconnector(7) = well7
        ' Wells 8 and 9 reuse the connector pictures of wells 2 and 5, so showing or hiding the
        ' connector of one of these wells also changes the other.
        Devicepattern_wellconnector(8) = Well2
        Devicepattern_wellconnector(9) = well5
        '------------------------Well-Picturebox-Array Befüllende------------------------
        well_box(1) = Wellbox1
        well_box(2) = Wellbox2
        well_box(3) = Wellbox3
        well_box(4) = Wellbox4
        well_box(5) = Wellbox5
        well_box(6) = wellbox6
        well_box(7) = wellbox7
        well_box(8) = wellboxarea1
        well_box(9) = wellboxarea2
        ' The well boxes load their skins at once: under Mono a second picture that arrives while the
        ' first still loads, as in area mode, throws.
        For Each box As PictureBox In well_box.Skip(1)
            box.WaitOnLoad = True
        Next
        '--------Timer-Array 
        Well_Timer(1) = Timer1
        Timer1.Tag = "1"
        Well_Timer(2) = Timer2 'Timerarray erstellen und gleichzeitig die Zuordnungsnummer in die Timertag schreiben
        Timer2.Tag = "2"
        Well_Timer(3) = Timer3
        Timer3.Tag = "3"
        Well_Timer(4) = Timer4
        Timer4.Tag = "4"
        Well_Timer(5) = Timer5
        Timer5.Tag = "5"
        Well_Timer(6) = Timer6
        Timer6.Tag = "6"
        '----------------------------------------------------------------------------
        Well_Timer(7) = Timer7
        Timer7.Tag = "7"
        Well_Timer(8) = Timer8
        Timer8.Tag = "8"
        Well_Timer(9) = Timer9
        Timer9.Tag = "9"
        '---------------------Hintergrundbild----------------------------------------------
        PictureBox1.ImageLocation = schaltzeichenpfad & "Grundplatte3.gif" 'Bild in Picturebox laden
        Me.BackgroundImage = Backwood        'Hintergrundbild laden

        '-----------------------------------------------------------------------------------

    End Sub
    '----------------------Set RadRate unter Übergabe der RadRate Bilder in den Picturebox-Array-------------------
    Sub Setpattern_Base10()
        ' Each of the twelve dials gets the image named after its RadRate entry. The Base 44, 12
        ' and 336 variants below differ only in the file prefix, so a RadRate entry of 7 gives
        ' 7.gif here, BP7.gif in base 44, T7.gif in base 12 and YP7.gif in base 336.
        For j = 1 To 12

            Devicepattern_dial(j).ImageLocation = schaltzeichenpfad & RadRate(j) & ".gif"
            Devicepattern_dial(j).Refresh()
        Next
        k = 0
    End Sub
    Sub Setpattern_Base44()
        For j = 1 To 12

            Devicepattern_dial(j).ImageLocation = schaltzeichenpfad & "BP" & RadRate(j) & ".gif"
            Devicepattern_dial(j).Refresh()
        Next
        k = 0
    End Sub
    Sub Setpattern_Base12()
        For j = 1 To 12

            Devicepattern_dial(j).ImageLocation = schaltzeichenpfad & "T" & RadRate(j) & ".gif"
            Devicepattern_dial(j).Refresh()
        Next
        k = 0
    End Sub
    Sub Setpattern_Base336()
        For j = 1 To 12
            Devicepattern_dial(j).ImageLocation = schaltzeichenpfad & "YP" & RadRate(j) & ".gif"
            Devicepattern_dial(j).Refresh()
        Next
        k = 0
    End Sub
    ''' <summary>
    ''' Sets the spiral frame, patch symbol and Dummy colour from the colour buttons on Delawarr.
    ''' The checks run in order and do not stop, so if several were checked the last one wins, with
    ''' orange last. If none is checked, only properspiral is set to white, and properpatchsymbol
    ''' and Dummy keep their previous values.
    ''' </summary>
    Public Sub chooseproperspiral()

        properspiral = "spiralewhite.gif" 'Default

        If Delawarr.whitecolour.Checked = True Then
            properspiral = "spiralewhite.gif"
            Delawarr.Dummy.BackColor = Color.White
            properpatchsymbol = Skinpfad & "labyrinth_white_filled.gif"
        End If
        If Delawarr.yellowcolour.Checked = True Then
            properspiral = "spiraleyellow.gif"
            Delawarr.Dummy.BackColor = Color.Yellow
            properpatchsymbol = Skinpfad & "labyrinth_yellow_filled.gif"
        End If
        If Delawarr.cyancolour.Checked = True Then
            properspiral = "spiralecyan.gif"
            Delawarr.Dummy.BackColor = Color.Cyan
            properpatchsymbol = Skinpfad & "labyrinth_cyan_filled.gif"
        End If
        If Delawarr.redcolour.Checked = True Then
            properspiral = "spiralered.gif"
            Delawarr.Dummy.BackColor = Color.Red
            properpatchsymbol = Skinpfad & "labyrinth_red_filled.gif"
        End If
        If Delawarr.bluecolour.Checked = True Then
            properspiral = "spiraleblue.gif"
            Delawarr.Dummy.BackColor = Color.Blue
            properpatchsymbol = Skinpfad & "labyrinth_blue_filled.gif"
        End If
        If Delawarr.greencolour.Checked = True Then
            properspiral = "spiralegreen.gif"
            Delawarr.Dummy.BackColor = Color.Green
            properpatchsymbol = Skinpfad & "labyrinth_green_filled.gif"
        End If
        If Delawarr.violetcolour.Checked = True Then
            properspiral = "spiraleviolet.gif"
            Delawarr.Dummy.BackColor = Color.Violet
            properpatchsymbol = Skinpfad & "labyrinth_violet_filled.gif"
        End If
        If Delawarr.orangecolour.Checked = True Then
            properspiral = "spiraleorange.gif"
            Delawarr.Dummy.BackColor = Color.Orange
            properpatchsymbol = Skinpfad & "labyrinth_orange_filled.gif"
        End If

    End Sub
    '-----------------------Laden des Dateninhalts der gewählten Radrates  in die zugewiesene Well und Starten des Timers----------

    Public Sub loadwell(ByVal i As Integer) 'Platz für das Geräteprogramm

        ' The counter goes up on every call, including the one that only hands over to
        ' load_well_homoeopathic and the calls that method makes back into loadwell, so a two-rate
        ' potency entry counts three times.
        treatmentscounter = treatmentscounter + 1

        ' X is treated as D, so 1234X6 and 1234D6 take the same path, and the rewritten text stays
        ' in the field.
        Delawarr.Ratefield.Text = Replace(Delawarr.Ratefield.Text, "X", "D")
        If InStr(Delawarr.Ratefield.Text, "D") > 0 Then
            load_well_homoeopathic(i)
            Exit Sub
        End If

        properspiral = "spiralewhite.gif"          '------------ weiß als Default
        ' The well light blinks yellow during the load phase; timerprogram switches it to on after
        ' that phase, and erase_well switches it to green.
        Delawarr.welllight(i).ImageLocation = Skinpfad & "lauflicht_yellow_blink.gif"
        chooseproperspiral()


        ' In area mode the well box shows the patch symbol instead of the spiral. Otherwise the
        ' box keeps the spiral, and Delawarr's well_patch shows the symbol in the chosen colour.
        well_box(i).ImageLocation = Skinpfad & properspiral      '-------Rahmen

        If Delawarr.Areabutton.Checked = True Then
            well_box(i).ImageLocation = properpatchsymbol
        Else : Delawarr.well_patch(i).BackColor = Delawarr.Dummy.BackColor
            Delawarr.well_patch(i).Visible = True
            Delawarr.well_patch(i).ImageLocation = properpatchsymbol

            Delawarr.well_patch(i).Refresh()

        End If


        well_box(i).Visible = True  '-- Den Rahmen sichbar machen
        Devicepattern_wellconnector(i).Visible = True

        ' Bars are drawn only when a potency is set and the potentizer is on;
        ' load_well_homoeopathic switches it on before it calls in.
        Set_potency()

        ' Starting from ii 0 and wellloaded 0, timerprogram counts the 11 ticks of the load phase
        ' before it moves on to the run time.
        ii(i) = 0               '---index Reset

        Well_Timer(i).Interval = 1000     '--- Timerintervall definieren
        Well_Timer(i).Enabled = True      '---- Timer scharf schalten

        wellloaded(i) = 0                 '--- Bedeutung--Timer is ticking  


        ' Run time in seconds once the 10-second load phase is over. Base 44 gives 132; the
        ' others give 300.
        If Delawarr.Base10button.Checked = True Then laufzeit(i) = 300 '5 Minuten
        If Delawarr.Base44button.Checked = True Then laufzeit(i) = 132 ' Laufzeit Programm = 132 sec
        If Delawarr.Base12button.Checked = True Then laufzeit(i) = 300
        If Delawarr.Base336button.Checked = True Then laufzeit(i) = 300
        ' nonerasewell overrides the base choice with a run time of one second, and timerprogram
        ' then stops the timer without erasing the well. If no base button is checked, laufzeit(i)
        ' keeps its old value.
        If nonerasewell = True Then laufzeit(i) = 1

    End Sub
    Public Sub load_well_homoeopathic(ByVal i As Integer)
        ' A potency entry is handled only when Base 10 is checked. Otherwise the well is not
        ' loaded at all.
        If Delawarr.Base10button.Checked = False Then Exit Sub
        Dim RadRate_Suffix As Integer
        Delawarr.Ratefield.Text = Replace(Delawarr.Ratefield.Text, "X", "D")
        Dim s As String = Delawarr.Ratefield.Text
        Dim RadRates() As String
        Dim RadRate1 As String = Nothing
        Dim RadRate2 As String = Nothing


        Try


            ' The text before and after the first hyphen becomes the two rates, and anything after
            ' a second hyphen is dropped. Without a hyphen the whole text is one rate, unless it
            ' contains an en dash, in which case RadRate1 stays Nothing.
            If InStr(s, "-") > 0 Then
                RadRates = Split(s, "-")
                RadRate1 = RadRates(0)
                RadRate2 = RadRates(1)
            Else
                If InStr(s, "–") = 0 Then
                    RadRate1 = s
                    RadRate2 = ""
                End If
            End If

            ' The potency is taken from up to two characters after the first D, so 1234D12-5678
            ' gives 12, RadRate1 1234 and RadRate2 5678. A non-numeric suffix throws, and the
            ' Catch leaves without loading anything.
            RadRate_Suffix = Math.Abs(CInt(Mid(s, InStr(s, "D") + 1, 2)))
            RadRates = Split(RadRate1, "D")
            RadRate1 = RadRates(0)
        Catch
            Exit Sub
        End Try

        ' RadRate1 has already lost its suffix, so this catches a second rate that has its own
        ' suffix, as in 1234D6-5678D3, and then neither rate is loaded. Without this check, the
        ' second loadwell would pass that rate straight back to this method.
        If InStr(RadRate1, "D") > 0 Or InStr(RadRate2, "D") > 0 Then Exit Sub
        Delawarr.Ratefield.Text = RadRate1
        Delawarr.Set_RadRate_Base10()
        Delawarr.Potentizer_on.Checked = True
        Delawarr.Potency.Value = RadRate_Suffix

        ' With nonerasewell set, the first rate runs its load phase plus one second, and the well
        ' is left shown for the second rate.
        nonerasewell = True
        loadwell(i)


        ' Waits until timerprogram switches the timer off, pumping window messages so the timer
        ' can still tick. That takes 11 load ticks, then 2 more to pass a laufzeit of 1, about 13
        ' seconds.
        Do While Well_Timer(i).Enabled : Application.DoEvents()
        Loop


        ' nonerasewell is cleared before the second load, so the second rate gets the normal run
        ' time and is erased at its end. With no second rate, the well stays shown and only the
        ' field is emptied.
        Delawarr.Ratefield.Text = RadRate2
        Delawarr.Ratefield.Refresh()
        nonerasewell = False
        Delawarr.Set_RadRate_Base10()
        If RadRate2 <> "" Then loadwell(i)
        Delawarr.Ratefield.Text = ""

    End Sub

    ''' <summary>
    ''' Draws the potency as up to six bars of 1 to 5 units each, 30 units in all, which is why
    ''' values above 30 are cut to 30. A zero potency or a switched-off potentizer leaves the bars
    ''' as they were.
    ''' </summary>
    Sub Set_potency()
        If Delawarr.Potency.Value = 0 Then Exit Sub
        If Delawarr.Potentizer_off.Checked = True Then Exit Sub

        If Delawarr.Potency.Value > 30 Then Delawarr.Potency.Value = 30
        Potentizer_Groundplate.Visible = True
        Potentizer_link.Visible = True

        For j = 1 To 6
            Potentizer(j).Visible = True
        Next

        ' This local k shadows any other k and holds the units still left to draw.
        Dim k As Integer
        k = CInt(Delawarr.Potency.Value)

        ' Bars are filled five units at a time from the first bar, the remainder goes on the next
        ' bar, and any bars after that are hidden; a potency of 13 gives 5, 5 and 3, with the last
        ' three bars hidden.
        For j = 1 To 6

            If k >= 5 Then

                Potentizer(j).ImageLocation = schaltzeichenpfad & "Potentizer_5.gif"
                Potentizer(j).Refresh()
                k = k - 5

            ElseIf k = 4 Then

                Potentizer(j).ImageLocation = schaltzeichenpfad & "Potentizer_4.gif"
                Potentizer(j).Refresh()
                k = k - 4

            ElseIf k = 3 Then

                Potentizer(j).ImageLocation = schaltzeichenpfad & "Potentizer_3.gif"
                Potentizer(j).Refresh()
                k = k - 3

            ElseIf k = 2 Then

                Potentizer(j).ImageLocation = schaltzeichenpfad & "Potentizer_2.gif"
                Potentizer(j).Refresh()
                k = k - 2

            ElseIf k = 1 Then

                Potentizer(j).ImageLocation = schaltzeichenpfad & "Potentizer_1.gif"
                Potentizer(j).Refresh()
                k = k - 1

            ElseIf k = 0 Then

                Potentizer(j).Visible = False


            End If
        Next
    End Sub

    ''' <summary>
    ''' All nine well timers share this handler; the Tag set in Load gives the well number, and
    ''' every tick also sends a Scroll Lock keystroke.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick, Timer2.Tick, Timer3.Tick, Timer4.Tick, Timer5.Tick, Timer6.Tick, Timer7.Tick, Timer8.Tick, Timer9.Tick

        timerprogram(CType(CType(sender, System.Windows.Forms.Timer).Tag, Integer))
        SendKeys.Send("{SCROLLLOCK}")

    End Sub
    ''' <summary>
    ''' Runs once per tick for well i, in two phases chosen by wellloaded: 0 is the load phase and 1
    ''' is the run time from laufzeit. With a laufzeit of 300, the well is erased after 11 + 301
    ''' ticks, about five minutes and twelve seconds.
    ''' </summary>
    Public Sub timerprogram(ByVal i As Integer)
        ii(i) = ii(i) + 1    'Indexcounter

        If wellloaded(i) = 0 Then          '------------INDEX 0 Timeraktionen für das Einsetzen der Presets

            ' More than 10 means the 11th tick, after which the counter restarts for the run-time
            ' phase.
            If ii(i) > 10 Then                       '---------- nach 10 Sekunden passiert...
                Devicepattern_wellconnector(i).Visible = False
                ' Base 336 has no reset branch, so its rates stay set.
                If Delawarr.Base10button.Checked = True Then
                    Delawarr.reset_RadRates_Base10()
                ElseIf Delawarr.Base44button.Checked = True Then
                    Delawarr.reset_RadRates_Base44()
                ElseIf Delawarr.Base12button.Checked = True Then
                    Delawarr.reset_RadRates_Base12()
                End If

                ' Unless potentizer_lock is set, the potentizer is switched off once loading ends,
                ' so the next Set_potency call draws nothing until the potentizer is switched on
                ' again.
                If potentizer_lock = False Then Delawarr.Potentizer_off.Checked = True

                Delawarr.welllight(i).ImageLocation = Skinpfad & "lauflicht_on.gif" 'Wenn fertig den Wert 1 geben
                wellloaded(i) = 1
                ii(i) = 0
            End If

            '--------- Falls die Laufzeit überschritten ist und INDEX=1 ist Exit... sprich Timer ausstellen
        Else
            If ii(i) > laufzeit(i) Then
                Well_Timer(i).Enabled = False
                ' nonerasewell is read now, at the end of the run, not when the well was loaded.
                If nonerasewell = False Then erase_well(i)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hides everything loadwell showed, stops the timer and turns the light green, and a button
    ''' can call it while the well is still running. It leaves ii and wellloaded alone, because
    ''' loadwell sets them afresh.
    ''' </summary>
    Public Sub erase_well(ByVal i As Integer)
        If potentizer_lock = False Then Delawarr.Potentizer_off.Checked = True
        well_box(i).Visible = False  '-------- Ramen wird unsichtbar gemacht
        Delawarr.well_patch(i).Visible = False
        If Delawarr.Programbutton.Text = Systemmeldung(12) Then Delawarr_well(i).Visible = False 'falls es sich um eine große Delawarr Box handelt
        Devicepattern_wellconnector(i).Visible = False
        Well_Timer(i).Enabled = False 'Timer abschalten
        Delawarr.welllight(i).ImageLocation = Skinpfad & "lauflicht_green.gif"

        ' In area mode, wells 8 and 9 stand for area1 and area2 on Delawarr, whose pictures go
        ' back to logogold.
        If Delawarr.Areabutton.Checked = True Then
            If i = 8 Then
                Delawarr.area1.ImageLocation = logogold
                Delawarr.area1.Refresh()
            End If
            If i = 9 Then
                Delawarr.area2.ImageLocation = logogold
                Delawarr.area2.Refresh()
            End If
        End If
    End Sub

    '-----------------------Unterstützungsleiste Buttons-----------
    Private Sub SetRadRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetRadRate.Click
        ' Copies the rate typed on this form into Delawarr's field before the rate is set.
        Delawarr.Ratefield.Text = Ratefield.Text
        ' Any choice other than Base 10 sets the rate in base 44.
        If Delawarr.Base10button.Checked = True Then Delawarr.Set_RadRate_Base10() Else Delawarr.Set_RadRate_Base44()
    End Sub
    '------------------------Set_Wells---------------------------------------------------------------------

    Private Sub SetWell1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWell1.Click
        ' Only wells 1 to 7 have load and erase buttons on this form.
        loadwell(1)
    End Sub

    Private Sub SetWell2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWell2.Click
        loadwell(2)
    End Sub

    Private Sub SetWell3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWell3.Click
        loadwell(3)
    End Sub

    Private Sub SetWell4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWell4.Click
        loadwell(4)
    End Sub

    Private Sub SetWell5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWell5.Click
        loadwell(5)
    End Sub

    Private Sub SetWell6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWell6.Click
        loadwell(6)
    End Sub

    Private Sub SetWell7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWell7.Click
        loadwell(7)
    End Sub
    '-----------------------Erase-wells-------------------------------
    Private Sub EraseWell1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseWell1.Click
        ' Erasing from a button stops the timer at once, whatever phase the well is in.
        erase_well(1)
    End Sub

    Private Sub EraseWell2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseWell2.Click
        erase_well(2)
    End Sub

    Private Sub EraseWell3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseWell3.Click
        erase_well(3)
    End Sub

    Private Sub EraseWell4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseWell4.Click
        erase_well(4)
    End Sub

    Private Sub EraseWell5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseWell5.Click
        erase_well(5)
    End Sub

    Private Sub EraseWell6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseWell6.Click
        erase_well(6)
    End Sub

    Private Sub EraseWell7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseWell7.Click
        erase_well(7)
    End Sub

End Class
