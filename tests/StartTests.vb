''' <summary>
''' Checks the state the main form's start leaves behind: the two panels as its MDI children, with
''' their skins and texts in the stored language. It also checks that the licence check falls back
''' to the trial user. The second half of the first test reruns the private load handler by
''' reflection with German set, then switches the language back so later tests see English texts.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_opens_both_panels_with_the_skins_in_the_stored_language()
        Ui(Sub()
               Dim main As Radionics = Forms.Radionics
               Assert.True(Forms.Delawarr.Visible And Forms.Devicepattern.Visible)
               Assert.Same(main, Forms.Delawarr.MdiParent)
               Assert.Same(main, Forms.Devicepattern.MdiParent)
               Assert.Equal("english", Settings.Language)
               Assert.Equal("Program", main.Programmenu.Text)
               Assert.Equal("Start Program", Systemmeldung(11))
               Assert.Same(Backleather, Forms.Delawarr.BackgroundImage)
               Assert.Same(Backwood, Forms.Devicepattern.BackgroundImage)
               ' The skin path ends in a forward slash, so file names are appended straight to it.
               Assert.Equal(Path.Combine(Data, "Picture", "Skin_Default") & "/", Skinpfad)
               Assert.Equal(D00, Delawarr_dial(12).ImageLocation)
               ' A start with the stored language deutsch and the advanced functions on names every item in it;
               ' it reads Sanjeevini.csv anew, as a first start does.
               Settings.Language = "deutsch"
               ' A first run at minute 00 of the first of a month is no new first run.
               Settings.FirstRun = New Date(2026, 3, 1, 9, 0, 0)
               Sanjeevini_on = False
               ' An empty Sanjeevini table, with the flag cleared, makes the load read
               ' Sanjeevini.csv again.
               SSC = New String(100, 100) {}
               ' Radionics_Load is private, so it is found by reflection and called with the form
               ' as its sender.
               GetType(Radionics).GetMethod("Radionics_Load", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, {main, EventArgs.Empty})
               Assert.Equal("Programm", main.Programmenu.Text)
               Assert.Equal("Start Programm", Systemmeldung(11))
               Assert.Equal("Lade Balancierungen aus USB-Transfer", main.LoadTreatmentsFromUSBToolStripMenuItem.Text)
               ' The stored first run is left as it was.
               Assert.Equal(New Date(2026, 3, 1, 9, 0, 0), Settings.FirstRun)
               Settings.Language = "english"
               ' Both the stored setting and the shared language variable are reset before the
               ' texts are rebuilt in English.
               language = "english"
               main.set_language_radionics()
           End Sub)
    End Sub

    <Fact>
    Public Sub A_licence_pair_that_does_not_match_falls_back_to_the_trial_user_at_level_0()
        Ui(Sub()
               Dim main As Radionics = Forms.Radionics
               Dim trialName As String = Settings.Name, trialNumber As String = Settings.Licencenumber
               Assert.Equal("Limited Trial User", trialName)
               ' The trial pair itself only reaches level 0.
               Assert.Equal(0, main.CheckLisence(trialNumber, trialName))
               Assert.Equal(0, main.CheckLisence(trialNumber, "Someone Else"))
               Assert.Equal("Limited Trial User", Settings.Name)
               Assert.Equal(trialNumber, Settings.Licencenumber)
               ' A number that is not base64 also yields 0 rather than an exception, and the
               ' stored pair and the level stay as they were.
               Assert.Equal(0, main.CheckLisence("not base64 at all", "Someone Else"))
               Assert.Equal(0, complexity)
           End Sub)
    End Sub
End Class
