''' <summary>
''' Shows the Treatments table in seven worksheets, one for each well from 1 to 7, lets the user
''' edit them in the Wellstable view, and writes the edits back. On load, init_wellstable formats
''' the columns of every sheet and then calls fill_wellstable. fill_wellstable writes headers in the
''' chosen language into row 0 and copies each Treatments row into the sheet of its well, recording
''' in shown_rows which rows it used. write_back, run by the OK button, rebuilds Treatments from the
''' sheets and passes the old array and shown_rows to Keep_unshown_rows. Each routine works on the
''' workbook between GetLock and ReleaseLock.
''' </summary>
Public Class Managewells
    ''' <summary>The table rows that fill_wellstable put into a sheet; write_back keeps the others.</summary>
    Private shown_rows(10000) As Boolean

    Private Sub Managewells_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackgroundImage = Backwood
        ' init_wellstable both formats and fills the sheets, so the grid holds Treatments data as
        ' soon as the form opens.
        init_wellstable()
    End Sub

    Public Sub init_wellstable()
        Dim iwNr As Integer
        Dim irngtmp1 As SpreadsheetGear.IRange
        Dim irngtmp2 As SpreadsheetGear.IRange
        Dim irngtmp3 As SpreadsheetGear.IRange
        Dim irngtmp4 As SpreadsheetGear.IRange   '"d:d"
        Dim irngtmp5 As SpreadsheetGear.IRange
        Dim irngtmp6 As SpreadsheetGear.IRange
        Dim irngtmp7 As SpreadsheetGear.IRange
        Dim irngtmp8 As SpreadsheetGear.IRange
        Dim irngtmp9 As SpreadsheetGear.IRange
        Dim irngtmp10 As SpreadsheetGear.IRange
        Wellstable.GetLock()
        Dim iwb As SpreadsheetGear.IWorkbook = Wellstable.ActiveWorkbook
        Dim iwstab As SpreadsheetGear.IWorksheets = iwb.Worksheets

        ' Worksheets 0 to 6 stand for wells 1 to 7; each is made active in turn so that Cells
        ' addresses that sheet.
        For iwNr = 0 To 6
            Wellstable.ActiveWorksheet = iwstab(iwNr)

            irngtmp1 = Wellstable.ActiveWorksheet.Cells("a:a")
            irngtmp2 = Wellstable.ActiveWorksheet.Cells("b:b")
            irngtmp3 = Wellstable.ActiveWorksheet.Cells("c:c")
            irngtmp4 = Wellstable.ActiveWorksheet.Cells("d:d")
            irngtmp5 = Wellstable.ActiveWorksheet.Cells("e:e")
            irngtmp6 = Wellstable.ActiveWorksheet.Cells("f:f")
            irngtmp7 = Wellstable.ActiveWorksheet.Cells("g:g")
            irngtmp8 = Wellstable.ActiveWorksheet.Cells("h:h")
            irngtmp9 = Wellstable.ActiveWorksheet.Cells("i:i")
            irngtmp10 = Wellstable.ActiveWorksheet.Cells("j:j")
            Dim irngtmp11 As SpreadsheetGear.IRange = Wellstable.ActiveWorksheet.Cells("k:k")

            ' The english and deutsch branches set identical widths and alignments; for any other
            ' language value the columns keep their defaults, and only the column k format below
            ' applies.
            If language = "english" Then
                irngtmp1.ColumnWidth = 5 : irngtmp1.Orientation = 2
                irngtmp2.ColumnWidth = 18 : irngtmp2.Orientation = 2
                irngtmp3.ColumnWidth = 10 : irngtmp3.Orientation = 2 : irngtmp3.NumberFormat = "dd.mm.yyyy"
                irngtmp4.ColumnWidth = 5 : irngtmp4.HorizontalAlignment = SpreadsheetGear.HAlign.Center
                irngtmp5.ColumnWidth = 26 : irngtmp5.HorizontalAlignment = SpreadsheetGear.HAlign.Right
                irngtmp6.ColumnWidth = 23 : irngtmp6.HorizontalAlignment = SpreadsheetGear.HAlign.Center
                irngtmp7.ColumnWidth = 15 : irngtmp7.HorizontalAlignment = SpreadsheetGear.HAlign.Left
                irngtmp8.ColumnWidth = 7 : irngtmp8.HorizontalAlignment = SpreadsheetGear.HAlign.Center
                irngtmp9.ColumnWidth = 10 : irngtmp9.HorizontalAlignment = SpreadsheetGear.HAlign.Center
                irngtmp10.ColumnWidth = 7 : irngtmp10.HorizontalAlignment = SpreadsheetGear.HAlign.Center
                irngtmp11.ColumnWidth = 20 : irngtmp11.HorizontalAlignment = SpreadsheetGear.HAlign.Center
            End If

            If language = "deutsch" Then
                irngtmp1.ColumnWidth = 5 : irngtmp1.Orientation = 2
                irngtmp2.ColumnWidth = 18 : irngtmp2.Orientation = 2
                irngtmp3.ColumnWidth = 10 : irngtmp3.Orientation = 2 : irngtmp3.NumberFormat = "dd.mm.yyyy"
                irngtmp4.ColumnWidth = 5 : irngtmp4.HorizontalAlignment = SpreadsheetGear.HAlign.Center
                irngtmp5.ColumnWidth = 26 : irngtmp5.HorizontalAlignment = SpreadsheetGear.HAlign.Right
                irngtmp6.ColumnWidth = 23 : irngtmp6.HorizontalAlignment = SpreadsheetGear.HAlign.Center
                irngtmp7.ColumnWidth = 15 : irngtmp7.HorizontalAlignment = SpreadsheetGear.HAlign.Left
                irngtmp8.ColumnWidth = 7 : irngtmp8.HorizontalAlignment = SpreadsheetGear.HAlign.Center
                irngtmp9.ColumnWidth = 10 : irngtmp9.HorizontalAlignment = SpreadsheetGear.HAlign.Center
                irngtmp10.ColumnWidth = 7 : irngtmp10.HorizontalAlignment = SpreadsheetGear.HAlign.Center
                irngtmp11.ColumnWidth = 20 : irngtmp11.HorizontalAlignment = SpreadsheetGear.HAlign.Center
            End If

            ' Column k gets a date-and-time format in every language, matching the value
            ' fill_wellstable writes there from field 10.
            irngtmp11.NumberFormat = "dd.mm.yyyy hh:mm:ss"
        Next iwNr

        ' The lock is released before fill_wellstable, which takes the lock itself, and is taken
        ' again afterwards to pick the visible sheet.
        Wellstable.ReleaseLock()

        fill_wellstable()

        Wellstable.GetLock()
        ' Picks the tab of the current well, so well = 3 opens worksheet index 2; 0 or any value
        ' above 7 falls back to the first tab.
        If well > 0 And well < 8 Then
            Wellstable.ActiveWorksheet = iwstab(well - 1)
        Else
            Wellstable.ActiveWorksheet = iwstab(0)
        End If
        Wellstable.ReleaseLock()

        ' Button captions are set last; a language not handled there leaves the designer texts.
        Set_language_managewells()

    End Sub

    Public Sub fill_wellstable()
        Dim iwNr As Integer
        Dim iRangeNr As Integer
        Dim iWtmpNr As Integer

        Dim iwstables() As SpreadsheetGear.IRange
        Wellstable.GetLock()
        Dim iwb As SpreadsheetGear.IWorkbook = Wellstable.ActiveWorkbook
        Dim iwstab As SpreadsheetGear.IWorksheets = iwb.Worksheets

        ' Eight slots, of which only 0 to 6 hold a sheet range.
        ReDim iwstables(7)

        For iwNr = 0 To 6
            Wellstable.ActiveWorksheet = iwstab(iwNr)
            iwstables(iwNr) = Wellstable.ActiveWorksheet.Cells("a1:j500")

            ' Row 0 of each sheet is the header row and data rows start at 1. Columns 4, 5, 6 and
            ' 9 get no header, and a language not listed here leaves the headers unchanged.
            If language = "english" Then
                iwstables(iwNr)(0, 0).Formula = "Well"
                iwstables(iwNr)(0, 1).Formula = "Name"
                iwstables(iwNr)(0, 2).Formula = "Date"
                iwstables(iwNr)(0, 3).Formula = "Base"
                iwstables(iwNr)(0, 7).Formula = "Colour"
                iwstables(iwNr)(0, 8).Formula = "Repetition"
                iwstables(iwNr)(0, 10).Formula = "next time"
            End If
            If language = "deutsch" Then
                iwstables(iwNr)(0, 0).Formula = "Nr."
                iwstables(iwNr)(0, 1).Formula = "Name"
                iwstables(iwNr)(0, 2).Formula = "Datum"
                iwstables(iwNr)(0, 3).Formula = "Basis"
                iwstables(iwNr)(0, 7).Formula = "Farbe"
                iwstables(iwNr)(0, 8).Formula = "Widerholung"
                iwstables(iwNr)(0, 10).Formula = "nächste"
            End If
            If language = "espanol" Then
                iwstables(iwNr)(0, 0).Formula = "No."
                iwstables(iwNr)(0, 1).Formula = "Nombre"
                iwstables(iwNr)(0, 2).Formula = "Fecha"
                iwstables(iwNr)(0, 3).Formula = "Base"
                iwstables(iwNr)(0, 7).Formula = "Color"
                iwstables(iwNr)(0, 8).Formula = "Repetición"
                iwstables(iwNr)(0, 10).Formula = "próxima"
            End If
            If language = "italian" Then
                iwstables(iwNr)(0, 0).Formula = "No."
                iwstables(iwNr)(0, 1).Formula = "Nome"
                iwstables(iwNr)(0, 2).Formula = "Data"
                iwstables(iwNr)(0, 3).Formula = "Base"
                iwstables(iwNr)(0, 7).Formula = "Colore"
                iwstables(iwNr)(0, 8).Formula = "Ripetizioni"
                iwstables(iwNr)(0, 10).Formula = "prossima volta"
            End If
            If language = "french" Then
                iwstables(iwNr)(0, 0).Formula = "No."
                iwstables(iwNr)(0, 1).Formula = "Nom"
                iwstables(iwNr)(0, 2).Formula = "Date"
                iwstables(iwNr)(0, 3).Formula = "Base"
                iwstables(iwNr)(0, 7).Formula = "Couleur"
                iwstables(iwNr)(0, 8).Formula = "Répétitions"
                iwstables(iwNr)(0, 10).Formula = "prochaine fois"
            End If
        Next iwNr

        ' Clearing the flags means a refill marks only the rows it shows now; without this, rows
        ' shown by an earlier fill would still count as shown.
        ReDim shown_rows(10000)
        For iwNr = 0 To 6
            ' iRangeNr is the next free sheet row for this well, starting under the header, while
            ' iWtmpNr walks Treatments.
            iRangeNr = 1
            iWtmpNr = 1
            ' Scans all Treatments rows, 1 to 10000, the first of which has index 1, and keeps the
            ' rows whose well number (field 15) equals this tab's well, in their original order.
            Do Until iWtmpNr > 10000
                ' ========= fill table from treatments field ===============
                If Treatments(iWtmpNr, 15) = iwNr + 1 Then
                    ' In Visual Basic a string equals Nothing when it is empty, so empty fields
                    ' leave their cell untouched. Sheet columns 0 to 10 take fields 15, 14, 0, 9,
                    ' 1, 2, 5, 6, 7, 8 and 10 in that order; fields 0 and 10 go through Value, the
                    ' rest through Formula.
                    If Treatments(iWtmpNr, 15) <> Nothing Then iwstables(iwNr)(iRangeNr, 0).Formula = Treatments(iWtmpNr, 15)
                    If Treatments(iWtmpNr, 14) <> Nothing Then iwstables(iwNr)(iRangeNr, 1).Formula = Treatments(iWtmpNr, 14)
                    If Treatments(iWtmpNr, 0) <> Nothing Then iwstables(iwNr)(iRangeNr, 2).Value = Treatments(iWtmpNr, 0)
                    If Treatments(iWtmpNr, 9) <> Nothing Then iwstables(iwNr)(iRangeNr, 3).Formula = Treatments(iWtmpNr, 9)
                    If Treatments(iWtmpNr, 1) <> Nothing Then iwstables(iwNr)(iRangeNr, 4).Formula = Treatments(iWtmpNr, 1)
                    If Treatments(iWtmpNr, 2) <> Nothing Then iwstables(iwNr)(iRangeNr, 5).Formula = Treatments(iWtmpNr, 2)
                    If Treatments(iWtmpNr, 5) <> Nothing Then iwstables(iwNr)(iRangeNr, 6).Formula = Treatments(iWtmpNr, 5)
                    If Treatments(iWtmpNr, 6) <> Nothing Then iwstables(iwNr)(iRangeNr, 7).Formula = Treatments(iWtmpNr, 6)
                    If Treatments(iWtmpNr, 7) <> Nothing Then iwstables(iwNr)(iRangeNr, 8).Formula = Treatments(iWtmpNr, 7)
                    If Treatments(iWtmpNr, 8) <> Nothing Then iwstables(iwNr)(iRangeNr, 9).Formula = Treatments(iWtmpNr, 8)
                    If Treatments(iWtmpNr, 10) <> Nothing Then iwstables(iwNr)(iRangeNr, 10).Value = Treatments(iWtmpNr, 10)
                    ' Marks the Treatments row as shown. For example, if well 2 holds Treatments
                    ' rows 4 and 9, they land in sheet rows 1 and 2 of tab index 1 and both are
                    ' flagged.
                    shown_rows(iWtmpNr) = True

                    iRangeNr = iRangeNr + 1
                End If
                iWtmpNr = iWtmpNr + 1
            Loop
        Next iwNr

        Wellstable.ReleaseLock()
    End Sub

    ''' <summary>
    ''' Rebuilds Treatments from what the user left in the seven sheets, in sheet order: all rows of
    ''' well 1's tab, then well 2's, and so on, so the original interleaving of wells in Treatments
    ''' is not kept.
    ''' </summary>
    Public Sub write_back()
        Dim iwNr As Integer
        Dim iRangeNr As Integer
        Dim iWtmpNr As Integer

        Dim iwstables() As SpreadsheetGear.IRange
        Wellstable.GetLock()
        Dim iwb As SpreadsheetGear.IWorkbook = Wellstable.ActiveWorkbook
        Dim iwstab As SpreadsheetGear.IWorksheets = iwb.Worksheets

        ReDim iwstables(7)

        For iwNr = 0 To 6
            Wellstable.ActiveWorksheet = iwstab(iwNr)
            iwstables(iwNr) = Wellstable.ActiveWorksheet.Cells("a1:j500")
        Next iwNr

        ' Treatments is rebuilt from the seven sheets, each read as far as fill_wellstable can fill
        ' it, and the rows that no sheet showed, with a well outside 1 to 7, follow them unchanged.
        ' Row 0 stays empty and entries start at row 1.
        Dim before(,) As String = Treatments
        Erase Treatments
        ReDim Treatments(10000, 15)
        ' iWtmpNr is the next Treatments row to write and runs on across all seven sheets, unlike
        ' iRangeNr, which restarts at 1 for each sheet.
        iWtmpNr = 1
        For iwNr = 0 To 6
            iRangeNr = 1
            Do Until iRangeNr > 10000
                ' ========= fill treatments field from table =======
                If iwstables(iwNr)(iRangeNr, 5).Formula <> "" Then
                    Treatments(iWtmpNr, 15) = iwstables(iwNr)(iRangeNr, 0).Formula
                    Try
                        ' A blank well cell gets the tab's number, so a row typed into the third
                        ' tab without one is stored with well 3.
                        If Treatments(iWtmpNr, 15) = "" Then Treatments(iWtmpNr, 15) = iwNr + 1
                    Catch : End Try
                    Treatments(iWtmpNr, 14) = iwstables(iwNr)(iRangeNr, 1).Formula
                    If Treatments(iWtmpNr, 14) = "" Then
                        ' A blank name inherits the name of the row written just before, but only
                        ' when both rows have the same well. For example, rows 4 and 5 both of
                        ' well 2, with a name only in row 4, give row 5 that name too. The first
                        ' row written compares with row 0, which the ReDim left empty, so it never
                        ' inherits.
                        If Treatments(iWtmpNr, 15) = Treatments(iWtmpNr - 1, 15) Then
                            Treatments(iWtmpNr, 14) = Treatments(iWtmpNr - 1, 14)
                        End If
                    End If
                    ' The reverse of fill_wellstable's mapping: fields 0 and 10 are read through
                    ' Value, as they were written, and the others through Formula.
                    Treatments(iWtmpNr, 0) = iwstables(iwNr)(iRangeNr, 2).Value
                    Treatments(iWtmpNr, 9) = iwstables(iwNr)(iRangeNr, 3).Formula
                    Treatments(iWtmpNr, 1) = iwstables(iwNr)(iRangeNr, 4).Formula
                    Treatments(iWtmpNr, 2) = iwstables(iwNr)(iRangeNr, 5).Formula
                    Treatments(iWtmpNr, 5) = iwstables(iwNr)(iRangeNr, 6).Formula
                    Treatments(iWtmpNr, 6) = iwstables(iwNr)(iRangeNr, 7).Formula
                    Treatments(iWtmpNr, 7) = iwstables(iwNr)(iRangeNr, 8).Formula
                    Treatments(iWtmpNr, 8) = iwstables(iwNr)(iRangeNr, 9).Formula
                    Treatments(iWtmpNr, 10) = iwstables(iwNr)(iRangeNr, 10).Value

                    iWtmpNr = iWtmpNr + 1
                End If
                iRangeNr = iRangeNr + 1
            Loop
        Next iwNr
        ' iWtmpNr is now the first Treatments row after the sheet rows; it goes to
        ' Keep_unshown_rows together with the old array and the flags from the last
        ' fill_wellstable.
        Keep_unshown_rows(before, shown_rows, iWtmpNr)
        Wellstable.ReleaseLock()
    End Sub

    ''' <summary>
    ''' Saves: the sheets are written back to Treatments before the form closes and the main window
    ''' is maximized.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        write_back()
        Me.Close()
        Delawarr.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Cancel closes without write_back, so edits in the sheets do not reach Treatments.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Delawarr.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Paste and Copy act on the Wellstable view, whose changes reach Treatments only through
        ' write_back.
        Wellstable.Paste()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Wellstable.Copy()
    End Sub

    ''' <summary>
    ''' Sets the four button captions for the current language; each branch is independent, so a
    ''' language value that matches none leaves the captions as designed.
    ''' </summary>
    Sub Set_language_managewells()
        If language = "deutsch" Then
            Button1.Text = "OK (speichern)"
            Button2.Text = "Abbruch"
            Button3.Text = "Einfügen vom Clipboard"
            Button4.Text = "Kopieren ins Clipboard"
        End If
        If language = "english" Then
            Button1.Text = "OK (Save changes)"
            Button2.Text = "Cancel"
            Button3.Text = "Paste from Clipboard"
            Button4.Text = "Copy to Clipboard"
        End If
        If language = "espanol" Then
            Button1.Text = "OK (guardar)"
            Button2.Text = "Cancelar"
            Button3.Text = "pegar de portapapeles"
            Button4.Text = "Copia a portapapeles"
        End If
        If language = "italian" Then
            Button1.Text = "OK (Salvare)"
            Button2.Text = "Annulla"
            Button3.Text = "pasta di appunti"
            Button4.Text = "Copia negli appunti"
        End If
        If language = "french" Then
            Button1.Text = "OK (enregistrer)"
            Button2.Text = "Annuler"
            Button3.Text = "Coller à partir du Presse-papiers"
            Button4.Text = "Copier du Presse-papiers"
        End If
    End Sub


End Class
