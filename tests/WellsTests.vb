''' <summary>
''' Exercises the two well editors through the DataGridView that Grid finds inside their workbook
''' view: Allwells for the whole table, and Managewells with one sheet per well. Each test opens an
''' editor from a menu item or a front-panel light, edits cells, presses a button, and checks how
''' the Treatments table was rebuilt.
''' </summary>
Public Class WellsTests
    ''' <summary>
    ''' Returns the first DataGridView among the view's child controls; the tests edit cells through
    ''' it.
    ''' </summary>
    Private Function Grid(ByVal view As SpreadsheetGear.Windows.Forms.WorkbookView) As DataGridView
        Return view.Controls.OfType(Of DataGridView).First()
    End Function

    <Fact>
    Public Sub Edit_treatment_file_shows_wells_1_to_7_and_OK_writes_the_typed_cell_back()
        Ui(Sub()
               ' The rows are of wells 1, 9 and 2, plus one row far past the grid's range; column
               ' 5 of the third row holds a value the grid must carry along.
               Rows(Row("1", "Anna", "123"), Row("9", "Area", "999"), Row("2", "Ben", "456"))
               Put(1001, Row("3", "Late", "1001"))
               Treatments(3, 5) = "calm"
               Forms.Radionics.EditTreatmentFileToolStripMenuItem1.PerformClick()
               Dim edit As Allwells = Forms.Allwells
               Dim cells As DataGridView = Grid(edit.Wellstable)
               ' Grid row 0 is the header. Only rows of wells 1 to 7 are shown, so the well 9 row
               ' is skipped and grid row 3 stays empty.
               Assert.Equal({"Well", "Anna", "Ben", ""}, Enumerable.Range(0, 4).Select(Function(r) CStr(cells(If(r = 0, 0, 1), r).Value)))
               Assert.Equal("456", cells(5, 2).Value)
               ' Grid column 5 holds the rate.
               cells(5, 2).Value = "4567"
               edit.Button1.PerformClick()
               ' The rows that the grid does not show, of well 9 or past row 1000, follow unchanged.
               Assert.Equal("123 4567 999 1001", Rates())
               ' The edited row moved from index 3 to 2 and kept its well and its column 5 value.
               Assert.Equal("2", Treatments(2, 15))
               Assert.Equal("calm", Treatments(2, 5))
               ' All of the grid's rows are written back, past row 500 too.
               Rows_of_well_1(600)
               Forms.Radionics.EditTreatmentFileToolStripMenuItem1.PerformClick()
               ' Pressing OK without edits still writes all 600 rows back.
               Forms.Allwells.Button1.PerformClick()
               Assert.Equal("600", Treatments(600, 2))
           End Sub)
    End Sub

    <Fact>
    Public Sub Edit_treatment_file_Cancel_keeps_the_table_and_Copy_Paste_copies_a_row()
        Ui(Sub()
               Rows(Row("1", "Anna", "123"))
               Forms.Radionics.EditTreatmentFileToolStripMenuItem1.PerformClick()
               Dim edit As Allwells = Forms.Allwells
               Dim cells As DataGridView = Grid(edit.Wellstable)
               cells(5, 1).Value = "999"
               ' Button2 cancels, so the edit to 999 is dropped.
               edit.Button2.PerformClick()
               Assert.Equal("123", Rates())
               Forms.Radionics.EditTreatmentFileToolStripMenuItem1.PerformClick()
               edit = Forms.Allwells
               cells = Grid(edit.Wellstable)
               cells.ClearSelection()
               ' Selecting all 11 cells of grid row 1 before Button4 copies the whole row; Button3
               ' then pastes it at the current cell's row.
               For c As Integer = 0 To 10
                   cells(c, 1).Selected = True
               Next
               edit.Button4.PerformClick()
               cells.CurrentCell = cells(0, 2)
               edit.Button3.PerformClick()
               Assert.Equal("Anna", cells(1, 2).Value)
               edit.Button1.PerformClick()
               Assert.Equal("123 123", Rates())
           End Sub)
    End Sub

    <Fact>
    Public Sub Manage_wells_puts_each_row_on_its_well_s_sheet_opens_at_the_well_clicked_on_the_front_panel_and_OK_rebuilds_the_table()
        Ui(Sub()
               Rows(Row("3", "Carl", "333"), Row("1", "Anna", "111"), Row("3", "Cora", "334"), Row("9", "Area", "999"))
               Put(1001, Row("3", "Late", "1001"))
               ' Clicking the well 3 light opens the editor with the third sheet active.
               Click(Forms.Delawarr.light3)
               Dim manage As Managewells = Forms.Managewells
               Dim book As SpreadsheetGear.IWorkbook = manage.Wellstable.ActiveWorkbook
               Assert.Same(book.Worksheets(2), manage.Wellstable.ActiveWorksheet)
               ' Data starts on each sheet's second row, and column 5 holds the rate.
               Assert.Equal("111", book.Worksheets(0).Cells("a1:j500")(1, 5).Formula)
               ' Rows of well 3 keep their table order on its sheet, the one past index 1000
               ' included.
               Assert.Equal({"333", "334", "1001", ""}, Enumerable.Range(1, 4).Select(Function(r) book.Worksheets(2).Cells("a1:j500")(r, 5).Formula))
               Dim cells As DataGridView = Grid(manage.Wellstable)
               Assert.Equal("Cora", cells(1, 2).Value)
               ' OK rebuilds the table well by well, then appends the row of well 9 unchanged.
               manage.Button1.PerformClick()
               ' Row 1001 is on its well's sheet; the row of well 9, on none, follows unchanged.
               Assert.Equal("111 333 334 1001 999", Rates())
               Assert.Equal("Cora", Treatments(3, 14))
               ' A sheet is written back past its row 500 too.
               Rows_of_well_1(600)
               Forms.Radionics.ManageWellsToolStripMenuItem.PerformClick()
               Forms.Managewells.Button1.PerformClick()
               Assert.Equal("600", Treatments(600, 2))
               ' Clears the shared well value so the next test does not start from it.
               well = 0
           End Sub)
    End Sub
End Class
