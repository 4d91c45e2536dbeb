Public Class HelpMenuTests
    ''' <summary>The documents handed to the desktop's opener by the given menu item.</summary>
    Private Function OpenedBy(ByVal item As ToolStripMenuItem) As String
        IO.File.Delete(Opened)
        item.PerformClick()
        Dim until As Date = Now.AddSeconds(3)
        Do While Not IO.File.Exists(Opened) AndAlso Now < until
            Pump(100)
        Loop
        Pump(200)
        Return If(IO.File.Exists(Opened), IO.File.ReadAllText(Opened).Trim(), "")
    End Function

    <Fact>
    Public Sub Manual_hands_the_handbook_of_the_language_to_the_opener_or_says_it_is_missing()
        Ui(Sub()
               Dim main As Radionics = Forms.Radionics
               Dim handbook As String = Path.Combine(Data, "Manuals", "Virtual Radionic Instrument Handbook.pdf")
               IO.File.Delete(handbook)
               Messages.Clear()
               Answer(DialogResult.OK)
               Assert.Equal("", OpenedBy(main.ManualToolStripMenuItem))
               Assert.Equal({"No Handbook found / Handbuch nicht gefunden"}, Messages)
               IO.File.WriteAllText(handbook, "")
               Assert.Equal(handbook, OpenedBy(main.ManualToolStripMenuItem))
           End Sub)
    End Sub

    <Fact>
    Public Sub Analysis_chart_opens_the_sheet_or_the_student_sheet_which_is_switched_off_when_missing()
        Ui(Sub()
               Dim main As Radionics = Forms.Radionics
               Dim sheet As String = Path.Combine(Data, "Patients", "Analysis-Document-english.ods")
               IO.File.WriteAllText(sheet, "")
               Settings.Studentanalysis = False
               Assert.Equal(sheet, OpenedBy(main.AnalysisChartToolStripMenuItem))
               Settings.Studentanalysis = True
               Messages.Clear()
               Answer(DialogResult.OK)
               Assert.Equal("", OpenedBy(main.AnalysisChartToolStripMenuItem))
               Assert.Equal({Systemmeldung(17)}, Messages)
               Assert.False(Settings.Studentanalysis)
           End Sub)
    End Sub

    <Fact>
    Public Sub Dowsing_chart_hands_the_chart_of_the_language_to_the_opener()
        Ui(Sub()
               Dim chart As String = Path.Combine(Data, "Manuals", "Dowsing_Chart_english.pdf")
               IO.File.WriteAllText(chart, "")
               Assert.Equal(chart, OpenedBy(Forms.Radionics.DowsingChartToolStripMenuItem))
           End Sub)
    End Sub

    <Fact>
    Public Sub About_shows_the_assembly_s_title_version_and_product()
        Ui(Sub()
               Forms.Radionics.AboutToolStripMenuItem.PerformClick()
               Dim about As About = Forms.About
               Assert.Equal("Info The Virtual Radionic Instrument", about.Text)
               Assert.Equal("Version 1.0.0.0", about.LabelVersion.Text)
               Assert.Equal("Virtual Radionic Instrument", about.LabelProductName.Text)
               Assert.StartsWith("Copyright", about.LabelCopyright.Text)
               Assert.StartsWith("A virtual radionic instrument", about.TextBoxDescription.Text)
               about.Close()
           End Sub)
    End Sub
End Class
