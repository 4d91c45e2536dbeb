''' <summary>
''' Drives the main form's treatment-file menu items against the shared Treatments table. Each test
''' fills the table with Rows, queues the dialog answers with Answer, clicks a menu item, and then
''' reads back the written file or the table. The answers are queued before the click that opens the
''' dialog, and the table is set up again before each save or load.
''' </summary>
Public Class ProgramMenuTests
    <Fact>
    Public Sub Treatment_file_saves_as_csv_with_the_header_and_loads_back()
        Ui(Sub()
               Dim file As String = Path.Combine(Data, "Treatments", "plan.csv")
               Rows(Row("1", "Anna", "123", colour:="red"), Row("4", "Ben", "456"))
               Answer(file)
               Forms.Radionics.SaveTreatmentFileToolStripMenuItem1.PerformClick()
               Dim lines() As String = IO.File.ReadAllLines(file)
               Assert.Equal(Systemmeldung(8), lines(0))
               ' The saved columns follow the header order: well, name, an empty date, base, an
               ' empty intention, rate, an empty intention, colour. So a well 1 row with rate 123
               ' and colour red starts "1,Anna,,10,,123,,red,".
               Assert.StartsWith("1,Anna,,10,,123,,red,", lines(1))
               Rows(Row("7", "Carl", "789"))
               Answer(file)
               Forms.Radionics.LoadTreatmentFileToolStripMenuItem1.PerformClick()
               ' Loading replaces the table rather than appending to it, so the row with rate 789
               ' put in just before is gone.
               Assert.Equal("123 456", Rates())
               ' Colour comes back into column 6 and the well into column 15, the same slots that
               ' Put fills.
               Assert.Equal("red", Treatments(1, 6))
               Assert.Equal("4", Treatments(2, 15))
           End Sub)
    End Sub

    <Fact>
    Public Sub Treatment_file_takes_the_separator_from_the_header_and_refuses_a_short_line()
        Ui(Sub()
               Dim file As String = Path.Combine(Data, "Treatments", "semicolons.csv")
               ' With a semicolon header the loader splits on semicolons, so rate 55 lands in
               ' column 2 and repetitions 3 in column 7.
               IO.File.WriteAllText(file, "Well;Name;Date;Base;Intention;Rate;Intention;Colour;Repetitions;Pause;Time" & vbLf & "2;Dora;;10;;55;;blue;3;1;" & vbLf)
               Answer(file)
               Forms.Radionics.LoadTreatmentFileToolStripMenuItem1.PerformClick()
               Assert.Equal("55", Rates())
               Assert.Equal("3", Treatments(1, 7))
               ' The header has commas but the data line has only four fields, so the loader
               ' refuses it with a single message.
               IO.File.WriteAllText(file, Systemmeldung(8) & vbLf & "2,Dora,,10" & vbLf)
               Messages.Clear()
               ' OK is queued as well, for the message that the refusal shows.
               Answer(file, DialogResult.OK)
               Forms.Radionics.LoadTreatmentFileToolStripMenuItem1.PerformClick()
               Assert.Equal({Systemmeldung(7)}, Messages)
           End Sub)
    End Sub

    <Fact>
    Public Sub USB_transfer_file_saves_into_the_chosen_folder_and_appends_on_load()
        Ui(Sub()
               Dim folder As String = Directory.CreateDirectory(Path.Combine(Home, "usb")).FullName
               Rows(Row("1", "Anna", "123"), Row("2", "Ben", "456"))
               Answer(folder)
               Forms.Radionics.SaveTreatmentTableOnUSBToolStripMenuItem.PerformClick()
               Assert.True(IO.File.Exists(Path.Combine(folder, "VRI.out")))
               ' A cancelled folder choice writes nothing, not even into the folder chosen before.
               IO.File.Copy(Path.Combine(folder, "VRI.out"), Path.Combine(Home, "VRI.out"), True)
               ' The file is kept in Home for the load further down, and it is removed from the
               ' folder so that any later write there would show.
               IO.File.Delete(Path.Combine(folder, "VRI.out"))
               Answer(DialogResult.Cancel)
               Forms.Radionics.SaveTreatmentTableOnUSBToolStripMenuItem.PerformClick()
               Assert.False(IO.File.Exists(Path.Combine(folder, "VRI.out")))
               Rows(Row("3", "Carl", "789"))
               ' A cancelled file choice appends nothing and reports no success.
               Messages.Clear()
               Answer(DialogResult.Cancel)
               Forms.Radionics.LoadTreatmentsFromUSBToolStripMenuItem.PerformClick()
               ' InStr looks for the success text inside every message, so a message that merely
               ' contains it would also fail the check.
               Assert.DoesNotContain(Messages, Function(m) InStr(m, Systemmeldung(16)) > 0)
               Answer(Path.Combine(Home, "VRI.out"), DialogResult.OK)
               Forms.Radionics.LoadTreatmentsFromUSBToolStripMenuItem.PerformClick()
               ' The loaded rows are appended after the existing row in file order: 789 first,
               ' then 123 and 456.
               Assert.Equal("789 123 456", Rates())
               ' The name in the third row shows that appended rows keep their other fields, not
               ' only their rates.
               Assert.Equal("Ben", Treatments(3, 14))
           End Sub)
    End Sub
End Class
