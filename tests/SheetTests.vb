Imports System.IO.Compression

''' <summary>
''' Each test writes .ods workbooks with WriteOds and reads them through
''' Collector.Treatments_from_Sheet or the main form's sheet menu items. A read in mode 1 marks the
''' rows it returns, so reading the same workbook again gives nothing new.
''' </summary>
Public Class SheetTests
    <Fact>
    Public Sub A_treatment_sheet_gives_its_unmarked_rows_once_and_store_3_gives_back_the_marked_ones()
        Ui(Sub()
               Dim file As String = Path.Combine(Home, "sheets", "client.ods")
               ' The three rows are an unmarked row of well 1, a row already marked done, and a
               ' row without a well.
               WriteOds(file, "Treatments", Header, SheetRow("1", "Anna", "111", colour:="red", repetitions:="2"), SheetRow("2", "Ben", "222", mark:="√"), SheetRow("", "Carl", "333"))
               ' The result is zero-based but uses the Treatments column layout: 15 well, 14 name,
               ' 2 rate, 6 colour, 7 repetitions, 9 base.
               Dim rows As Object = Forms.Collector.Treatments_from_Sheet(Url(file), 1)
               Assert.Equal("111 333", RatesOf(rows))
               Assert.Equal({"1", "Anna", "red", "2", "10"}, {rows(0, 15), rows(0, 14), rows(0, 6), rows(0, 7), rows(0, 9)})
               ' A row without a well is given one between 1 and 7.
               Assert.InRange(CInt(rows(1, 15)), 1, 7)
               ' The first read marked the rows it returned, so a second read in mode 1 gives
               ' nothing.
               Assert.Equal("", RatesOf(Forms.Collector.Treatments_from_Sheet(Url(file), 1)))
               ' The rewritten workbook still has mimetype as its first zip entry.
               Using zip As ZipArchive = ZipFile.OpenRead(file)
                   Assert.Equal("mimetype", zip.Entries(0).FullName)
               End Using
               ' Mode 3 returns every row, marked or not, and clears the marks, so the mode 1 read
               ' that follows returns all three again.
               Assert.Equal("111 222 333", RatesOf(Forms.Collector.Treatments_from_Sheet(Url(file), 3)))
               Assert.Equal("111 222 333", RatesOf(Forms.Collector.Treatments_from_Sheet(Url(file), 1)))
           End Sub)
    End Sub

    <Fact>
    Public Sub A_sheet_without_the_Name_header_gives_nothing_and_a_Balancierungen_sheet_is_read()
        Ui(Sub()
               Dim file As String = Path.Combine(Home, "sheets", "other.ods")
               ' Without a Name column header the sheet yields no rows, even though a rate is
               ' present.
               WriteOds(file, "Treatments", {"Well", "Client"}, SheetRow("1", "Anna", "111"))
               Assert.Equal("", RatesOf(Forms.Collector.Treatments_from_Sheet(Url(file), 1)))
               ' The same data on a sheet named Balancierungen is read as well.
               WriteOds(file, "Balancierungen", Header, SheetRow("1", "Anna", "111"))
               Assert.Equal("111", RatesOf(Forms.Collector.Treatments_from_Sheet(Url(file), 1)))
           End Sub)
    End Sub

    ''' <summary>
    ''' Builds the clients folder afresh and points startpath at it. It holds one workbook at the
    ''' top with an unmarked and a marked row, and one in a subfolder, so the menu commands must
    ''' find workbooks in subfolders too.
    ''' </summary>
    Private Function Clients() As String
        Dim root As String = Path.Combine(Home, "clients")
        If Directory.Exists(root) Then Directory.Delete(root, True)
        WriteOds(Path.Combine(root, "anna.ods"), "Treatments", Header, SheetRow("1", "Anna", "111"), SheetRow("1", "Anna", "112", mark:="√"))
        WriteOds(Path.Combine(root, "more", "ben.ods"), "Treatments", Header, SheetRow("2", "Ben", "222"))
        Settings.startpath = root
        Return root
    End Function

    <Fact>
    Public Sub Load_from_sheets_appends_their_unmarked_rows_once()
        Ui(Sub()
               Clients()
               Rows(Row("5", "Old", "555"))
               Messages.Clear()
               Answer(DialogResult.OK)
               ' The unmarked rows of both workbooks are appended after the existing row, the
               ' marked 112 is skipped, and exactly one success message is raised.
               Forms.Radionics.AutoloadTreatmentsFromSheetsToolStripMenuItem.PerformClick()
               Assert.Equal({Systemmeldung(16)}, Messages)
               Assert.Equal("555 111 222", Rates())
               Assert.False(Forms.Collector.Visible)
               Answer(DialogResult.OK)
               ' The second load adds nothing, because the first marked what it loaded.
               Forms.Radionics.AutoloadTreatmentsFromSheetsToolStripMenuItem.PerformClick()
               Assert.Equal("555 111 222", Rates())
           End Sub)
    End Sub

    <Fact>
    Public Sub Mark_all_marks_without_loading_and_Unmark_clears_the_marks()
        Ui(Sub()
               Dim root As String = Clients()
               Rows()
               ' Marking loads nothing into the table but marks every row, so a direct read of the
               ' top workbook gives nothing.
               Forms.Radionics.MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.PerformClick()
               Assert.Equal("", Rates())
               Assert.Equal("", RatesOf(Forms.Collector.Treatments_from_Sheet(Url(Path.Combine(root, "anna.ods")), 1)))
               ' After unmarking, the row marked in the setup comes back too, giving 111 112 222.
               Forms.Radionics.UnmarkAllTreatmentsInSheetsToolStripMenuItem.PerformClick()
               Answer(DialogResult.OK)
               Forms.Radionics.AutoloadTreatmentsFromSheetsToolStripMenuItem.PerformClick()
               Assert.Equal("111 112 222", Rates())
           End Sub)
    End Sub

    <Fact>
    Public Sub Save_from_sheets_to_USB_writes_a_transfer_file_that_Load_from_USB_appends()
        Ui(Sub()
               Clients()
               Dim usb As String = Directory.CreateDirectory(Path.Combine(Home, "stick")).FullName
               ' A cancelled folder choice writes nothing and leaves the rows unmarked.
               Answer(DialogResult.Cancel)
               Forms.Radionics.SaveTreatmentsFromSheetsToUSBToolStripMenuItem.PerformClick()
               Assert.False(IO.File.Exists(Path.Combine(usb, "VRI.out")))
               ' With the folder chosen, the rows go to VRI.out there, and loading that file
               ' appends them after the existing row.
               Answer(usb)
               Forms.Radionics.SaveTreatmentsFromSheetsToUSBToolStripMenuItem.PerformClick()
               Rows(Row("5", "Old", "555"))
               Answer(Path.Combine(usb, "VRI.out"), DialogResult.OK)
               Forms.Radionics.LoadTreatmentsFromUSBToolStripMenuItem.PerformClick()
               Assert.Equal("555 111 222", Rates())
               Assert.Equal("Ben", Treatments(3, 14))
           End Sub)
    End Sub
End Class
