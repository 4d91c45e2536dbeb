Public Class FileMenuTests
    <Fact>
    Public Sub Instrument_status_saves_and_loads_the_table()
        Ui(Sub()
               Dim file As String = Path.Combine(Data, "Treatments", "status")
               Rows(Row("1", "Anna", "123"), Row("2", "Ben", "456"))
               Answer(file)
               Forms.Radionics.SaveInstrumentStatusToolStripMenuItem.PerformClick()
               Assert.True(IO.File.Exists(file & ".trm"))
               Rows(Row("3", "Carl", "789"))
               Answer(file & ".trm")
               Forms.Radionics.LoadInstrumentStatusToolStripMenuItem.PerformClick()
               Assert.Equal("123 456", Rates())
               Assert.Equal("Ben", Treatments(2, 14))
           End Sub)
    End Sub

    <Fact>
    Public Sub A_file_that_is_not_a_status_file_says_so()
        Ui(Sub()
               Dim file As String = Path.Combine(Data, "Treatments", "plain.trm")
               IO.File.WriteAllText(file, "not a table")
               Rows(Row("1", "Anna", "123"))
               Messages.Clear()
               Answer(file, DialogResult.OK)
               Forms.Radionics.LoadInstrumentStatusToolStripMenuItem.PerformClick()
               Assert.Equal({Systemmeldung(1)}, Messages)
               Assert.Equal("123", Rates())
           End Sub)
    End Sub

    <Fact>
    Public Sub Reset_Exit_and_closing_ask_first_and_No_or_Cancel_keep_the_program()
        Ui(Sub()
               Messages.Clear()
               Answer(DialogResult.No)
               Forms.Radionics.ResetInstrumentToolStripMenuItem1.PerformClick()
               Answer(DialogResult.Cancel)
               Forms.Radionics.ExitToolStripMenuItem1.PerformClick()
               Answer(DialogResult.Cancel)
               Forms.Radionics.Close()
               Assert.Equal({Systemmeldung(9), Systemmeldung(10), Systemmeldung(10)}, Messages)
               Assert.True(Forms.Radionics.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub View_brings_the_chosen_panel_to_the_front()
        Ui(Sub()
               Dim main As Radionics = Forms.Radionics
               Dim client As MdiClient = main.Controls.OfType(Of MdiClient).First()
               main.InteriorToolStripMenuItem.PerformClick()
               Assert.Same(Forms.Devicepattern, client.Controls(0))
               Assert.True(main.InteriorToolStripMenuItem.Checked And Not main.FrontPanelToolStripMenuItem.Checked)
               main.FrontPanelToolStripMenuItem.PerformClick()
               Assert.Same(Forms.Delawarr, client.Controls(0))
               Assert.True(main.FrontPanelToolStripMenuItem.Checked And Not main.InteriorToolStripMenuItem.Checked)
           End Sub)
    End Sub
End Class

Public Class ExitTests
    ''' <summary>
    ''' OK or Yes ends the process, so the program runs here as a process of its own, on a display of
    ''' its own, with a home of its own; xdotool clicks File and the item at the given height, presses
    ''' Enter in the prompt, waits for the process to end and runs the lines after it. The display
    ''' does not reset when its last client goes, so that a restarted program finds it.
    ''' </summary>
    Private Function RunFileMenu(ByVal itemY As Integer, ByVal prompt As String, ByVal ParamArray after() As String) As String
        Dim childHome As String = Path.Combine(Path.GetTempPath(), "vri-exit-" & Guid.NewGuid().ToString("N"))
        CopyFolder(Source, Path.Combine(childHome, "Virtual_Radionic_Instrument"))
        Dim script As String = Path.Combine(childHome, "exit.sh")
        IO.File.WriteAllText(script, String.Join(vbLf, {
            "mono """ & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VirtualInstrument.exe") & """ &",
            "w=$(xdotool search --sync --name 'The Virtual Radionic Instrument' | head -1)",
            "sleep 4",
            "xdotool mousemove --window $w 51 13 click 1",
            "sleep 1",
            "xdotool mousemove --window $w 63 " & itemY & " click 1",
            "m=$(xdotool search --sync --name '" & prompt & "' | head -1)",
            "sleep 1",
            "xdotool windowfocus $m key Return",
            "wait $!"}.Concat(after)) & vbLf)
        Dim run As New ProcessStartInfo("timeout", "120 xvfb-run -a -s ""-screen 0 1280x800x24 -noreset"" bash """ & script & """") With {.UseShellExecute = False}
        run.EnvironmentVariables("HOME") = childHome
        run.EnvironmentVariables("XDG_DATA_HOME") = Path.Combine(childHome, ".local", "share")
        Process.Start(run).WaitForExit()
        Assert.True(IO.File.Exists(Path.Combine(childHome, "Virtual_Radionic_Instrument", "Picture", "Autosave.trm")))
        Return childHome
    End Function

    <Fact>
    Public Sub Exit_OK_saves_the_settings_writes_Autosave_and_ends_the_program()
        Dim childHome As String = RunFileMenu(117, "Shut down")
        Dim config As String = Directory.GetFiles(Path.Combine(childHome, ".local"), "user.config", SearchOption.AllDirectories).Single()
        Assert.Contains("<value>english</value>", IO.File.ReadAllText(config))
        Directory.Delete(childHome, True)
    End Sub

    ''' <summary>The old process ends, with Autosave written, and a new one opens its window.</summary>
    <Fact>
    Public Sub Reset_Yes_writes_Autosave_and_starts_a_new_process_in_place_of_the_old_one()
        Dim childHome As String = RunFileMenu(88, "^Reset$",
            "xdotool search --sync --name 'The Virtual Radionic Instrument' > /dev/null",
            "n=$(pgrep -nf VirtualInstrument.exe)",
            "echo $n > ""$HOME/restarted""",
            "kill $n")
        Assert.Matches("^[0-9]+$", IO.File.ReadAllText(Path.Combine(childHome, "restarted")).Trim())
        Directory.Delete(childHome, True)
    End Sub
End Class
