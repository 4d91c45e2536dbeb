''' <summary>
''' Drives the two panels of the running program through their real controls and checks the rates,
''' dial pictures, wells, potentizer, level and language that result. Each test runs inside Ui on
''' the program's single UI thread, so all tests share one program and its global state, and most
''' end by setting back the base, colour, potency, area mode, level or language they changed. Pump
''' gives the program time to react between steps, while Click and Meanwhile reach a picture box and
''' a blocking wait that PerformClick alone cannot.
''' </summary>
Public Class PanelTests
    <Fact>
    Public Sub Set_RadRate_sets_both_panels_dials_in_base_10_and_base_44()
        Ui(Sub()
               Dim front As Delawarr = Forms.Delawarr, interior As Devicepattern = Forms.Devicepattern
               interior.Ratefield.Text = "1234"
               interior.SetRadRate.PerformClick()
               ' In base 10 each digit fills its own slot from RadRate(1) on, and the slot after
               ' the last digit reads "0": "1234" gives 1, 2, 3, 4, then "0" in slot 5, whose
               ' front dial shows D00.
               Assert.Equal({"1", "2", "3", "4", "0"}, RadRate.Skip(1).Take(5))
               Assert.Equal(Knobpfad & "D03.gif", Delawarr_dial(3).ImageLocation)
               Assert.Equal(Knobpfad & "D00.gif", Delawarr_dial(5).ImageLocation)
               Assert.Equal(schaltzeichenpfad & "3.gif", Devicepattern_dial(3).ImageLocation)
               ' Base 44 is chosen through the front panel, and Pump lets its handler finish
               ' before the next rate is read.
               front.Base44button.Checked = True
               Pump(300)
               interior.Ratefield.Text = "12-34"
               interior.SetRadRate.PerformClick()
               ' In base 44 the rate is split at the dash, so "12-34" fills only two slots, 12 and
               ' 34, and slot 3 reads "0"; slot 2 then shows the R34 knob and the BP34 symbol.
               Assert.Equal({"12", "34", "0"}, RadRate.Skip(1).Take(3))
               Assert.Equal(Knobpfad & "R34.gif", Delawarr_dial(2).ImageLocation)
               Assert.Equal(schaltzeichenpfad & "BP34.gif", Devicepattern_dial(2).ImageLocation)
               ' Later tests read rates in base 10, so the base is set back here.
               front.Base10button.Checked = True
           End Sub)
    End Sub

    <Fact>
    Public Sub Set_Well_loads_the_well_and_its_ticks_reset_the_dials_and_erase_it()
        Ui(Sub()
               Dim front As Delawarr = Forms.Delawarr, interior As Devicepattern = Forms.Devicepattern
               interior.Ratefield.Text = "57"
               interior.SetRadRate.PerformClick()
               Pump(300)
               front.bluecolour.Checked = True
               interior.SetWell3.PerformClick()
               Assert.Equal(Skinpfad & "spiraleblue.gif", interior.well_box(3).ImageLocation)
               Assert.True(interior.well_box(3).Visible And Devicepattern_wellconnector(3).Visible And interior.Well_Timer(3).Enabled)
               Assert.True(front.well_patch(3).Visible)
               Assert.Equal(Color.Blue, front.well_patch(3).BackColor)
               Assert.Equal(Skinpfad & "labyrinth_blue_filled.gif", front.well_patch(3).ImageLocation)
               Assert.Equal(Skinpfad & "lauflicht_yellow_blink.gif", front.welllight(3).ImageLocation)
               ' Calling timerprogram directly does the well timer's work one tick at a time, so
               ' the test sets the count instead of waiting; after eleven ticks the first dial is
               ' expected back at D00 and the connector hidden.
               For t As Integer = 1 To 11
                   interior.timerprogram(3)
               Next
               Pump(300)
               Assert.Equal(D00, Delawarr_dial(1).ImageLocation)
               Assert.Equal("0", RadRate(1))
               Assert.False(Devicepattern_wellconnector(3).Visible)
               Assert.Equal(Skinpfad & "lauflicht_on.gif", front.welllight(3).ImageLocation)
               ' A further 301 ticks run the well to its end: box, patch and timer go off and the
               ' light turns green.
               For t As Integer = 1 To 301
                   interior.timerprogram(3)
               Next
               Assert.False(interior.well_box(3).Visible Or front.well_patch(3).Visible Or interior.Well_Timer(3).Enabled)
               Assert.Equal(Skinpfad & "lauflicht_green.gif", front.welllight(3).ImageLocation)
               front.whitecolour.Checked = True
           End Sub)
    End Sub

    <Fact>
    Public Sub A_D_potency_takes_the_homoeopathic_path_and_shows_the_potentizer_bars_while_on_or_locked()
        Ui(Sub()
               Dim front As Delawarr = Forms.Delawarr, interior As Devicepattern = Forms.Devicepattern
               ' The D in "123D6" marks a potency, so loading the well sets front.Potency to 6 and
               ' shows the potentizer bars.
               interior.Ratefield.Text = "123D6"
               interior.SetRadRate.PerformClick()
               Pump(300)
               ' The lock holds the potentizer on when the loading ends and when the well is erased.
               Click(front.Potentizer_lockbox)
               Assert.Equal(potentizer_lock_on, front.Potentizer_lockbox.ImageLocation)
               ' The well's own timer runs fast, so that the wait for the first rate ends soon.
               Dim fast As Timer = Meanwhile(Sub() interior.Well_Timer(1).Interval = 10)
               interior.SetWell1.PerformClick()
               ' SetWell1's click returns only once the program's wait ends; the helper timer is
               ' stopped then so it no longer touches the well timer.
               fast.Stop()
               Assert.Equal(6D, front.Potency.Value)
               Assert.Equal(schaltzeichenpfad & "Potentizer_5.gif", interior.Potentizer(1).ImageLocation)
               Assert.Equal(schaltzeichenpfad & "Potentizer_1.gif", interior.Potentizer(2).ImageLocation)
               Assert.False(interior.Potentizer(3).Visible)
               Assert.True(interior.well_box(1).Visible)
               Assert.Equal("", front.Ratefield.Text)
               ' With the lock on, erasing the well hides box and patch yet leaves the potentizer
               ' parts and LED on.
               interior.EraseWell1.PerformClick()
               Assert.False(interior.well_box(1).Visible Or front.well_patch(1).Visible)
               Assert.True(interior.Potentizer_Groundplate.Visible And interior.Potentizer_link.Visible And interior.Potentizer(2).Visible)
               Assert.Equal(potentizer_LED_on, front.Potentizer_LED.ImageLocation)
               ' A second Click releases the lock, so the next erase also turns the potentizer
               ' off.
               Click(front.Potentizer_lockbox)
               interior.EraseWell1.PerformClick()
               Assert.False(interior.Potentizer_Groundplate.Visible Or interior.Potentizer_link.Visible Or interior.Potentizer(1).Visible Or interior.Potentizer(2).Visible)
               Assert.Equal(potentizer_LED_off, front.Potentizer_LED.ImageLocation)
               front.Potency.Value = 0
           End Sub)
    End Sub

    <Fact>
    Public Sub In_area_mode_the_well_shows_the_patch_symbol()
        Ui(Sub()
               Dim front As Delawarr = Forms.Delawarr, interior As Devicepattern = Forms.Devicepattern
               front.greencolour.Checked = True
               ' In area mode the well box takes the filled labyrinth picture and the front patch
               ' stays hidden.
               front.Areabutton.Checked = True
               interior.SetWell4.PerformClick()
               Assert.Equal(Skinpfad & "labyrinth_green_filled.gif", interior.well_box(4).ImageLocation)
               Assert.False(front.well_patch(4).Visible)
               interior.EraseWell4.PerformClick()
               Assert.False(interior.well_box(4).Visible Or interior.Well_Timer(4).Enabled)
               front.Areabutton.Checked = False
               front.whitecolour.Checked = True
           End Sub)
    End Sub

    <Fact>
    Public Sub Front_panel_shows_its_parts_by_level_and_in_the_language()
        Ui(Sub()
               Dim front As Delawarr = Forms.Delawarr
               ' complexity is a shared global that set_complexity reads: the Program button shows
               ' from level 1 up and the potentizer box only at level 3.
               For level As Integer = 0 To 3
                   complexity = level
                   front.set_complexity()
                   Assert.Equal(level >= 1, front.Programbutton.Visible)
                   Assert.Equal(level >= 3, front.Potentizerbox.Visible)
               Next
               complexity = 0
               front.set_complexity()
               ' language is also global, so it is set back to English after the Italian texts are
               ' checked.
               language = "italian"
               front.Set_language_Delawarr()
               Assert.Equal("Colore", front.Colourbox.Text)
               Assert.Equal("bianco", front.whitecolour.Text)
               language = "english"
               front.Set_language_Delawarr()
               Assert.Equal("white", front.whitecolour.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub Bereinigen_moves_the_rows_with_a_rate_up_without_gaps()
        Ui(Sub()
               ' Rows gives Anna row 1, Gap row 2 with an empty rate and Ben row 3; Put adds Carl
               ' at row 5, leaving row 4 empty.
               Rows(Row("1", "Anna", "11"), Row("1", "Gap", ""), Row("2", "Ben", "22"))
               Put(5, Row("3", "Carl", "33"))
               Forms.Delawarr.bereinigen()
               Assert.Equal("11 22 33", Rates())
               ' Column 14 holds the name, so Carl, moved up from row 5 to row 3, shows that whole
               ' rows move; rows 4 and 5 are left empty.
               Assert.Equal("Carl", Treatments(3, 14))
               Assert.Null(Treatments(4, 14))
               Assert.Null(Treatments(5, 2))
           End Sub)
    End Sub
End Class
