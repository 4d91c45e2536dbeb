''' <summary>
''' Shows the wells table held in Treatments in a spreadsheet grid, lets the user edit, paste or
''' copy it, and on OK writes the grid back into Treatments. On load, the grid's columns are sized
''' and formatted. fill_wellstable then copies each table row whose well number is from 1 to 7 into
''' successive grid rows under a header row, and records in shown_rows which table rows it copied.
''' write_back later rebuilds Treatments from the grid and passes the old array and shown_rows to
''' Keep_unshown_rows, so fill_wellstable must run first for the flags to match the grid. Both
''' fill_wellstable and write_back work on the first worksheet between GetLock and ReleaseLock.
''' </summary>
Public Class Allwells
    ''' <summary>The table rows that fill_wellstable put into the grid; write_back keeps the others.</summary>
    Private shown_rows(10000) As Boolean
    ''' <summary>
    ''' Sets the background and formats the grid, which also fills it, then relabels the buttons for
    ''' the current language.
    ''' </summary>
    Private Sub Allwells_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImage = Backwood
        init_wellstable2()

        Set_language_allwells()

    End Sub
    ''' <summary>
    ''' Sets width and alignment for grid columns A to K in the same column order fill_wellstable
    ''' writes. C gets a date format because it receives Treatments(,0) by Value, and K gets a
    ''' date-and-time format for Treatments(,10).
    ''' </summary>
    Private Sub init_wellstable2()
        Dim wb As SpreadsheetGear.IWorkbook
        Dim cell_a As SpreadsheetGear.IRange
        Dim cell_b As SpreadsheetGear.IRange
        Dim cell_c As SpreadsheetGear.IRange
        Dim cell_d As SpreadsheetGear.IRange
        Dim cell_e As SpreadsheetGear.IRange
        Dim cell_f As SpreadsheetGear.IRange
        Dim cell_g As SpreadsheetGear.IRange
        Dim cell_h As SpreadsheetGear.IRange
        Dim cell_i As SpreadsheetGear.IRange
        Dim cell_j As SpreadsheetGear.IRange
        Dim cell_k As SpreadsheetGear.IRange

        Wellstable.GetLock()
        wb = Wellstable.ActiveWorkbook()

        ' Selects the first worksheet; fill_wellstable and write_back also use sheet 0, so all
        ' three work on the same sheet.
        With wb.Worksheets
            Wellstable.ActiveWorksheet = .Item(0)
        End With
        cell_a = Wellstable.ActiveWorksheet.Cells("a:a")
        cell_b = Wellstable.ActiveWorksheet.Cells("b:b")
        cell_c = Wellstable.ActiveWorksheet.Cells("c:c")
        cell_d = Wellstable.ActiveWorksheet.Cells("d:d")
        cell_e = Wellstable.ActiveWorksheet.Cells("e:e")
        cell_f = Wellstable.ActiveWorksheet.Cells("f:f")
        cell_g = Wellstable.ActiveWorksheet.Cells("g:g")
        cell_h = Wellstable.ActiveWorksheet.Cells("h:h")
        cell_i = Wellstable.ActiveWorksheet.Cells("i:i")
        cell_j = Wellstable.ActiveWorksheet.Cells("j:j")
        cell_k = Wellstable.ActiveWorksheet.Cells("k:k")

        cell_a.ColumnWidth = 5
        cell_a.Orientation = 2

        cell_b.ColumnWidth = 18
        cell_b.Orientation = 2
        cell_c.ColumnWidth = 10
        cell_c.Orientation = 2
        cell_c.NumberFormat = "dd.mm.yyyy"

        cell_d.ColumnWidth = 5
        cell_d.HorizontalAlignment = SpreadsheetGear.HAlign.Center
        cell_e.ColumnWidth = 26
        cell_e.HorizontalAlignment = SpreadsheetGear.HAlign.Right
        cell_f.ColumnWidth = 23
        cell_f.HorizontalAlignment = SpreadsheetGear.HAlign.Center
        cell_g.ColumnWidth = 15
        cell_g.HorizontalAlignment = SpreadsheetGear.HAlign.Left
        cell_h.ColumnWidth = 7
        cell_h.HorizontalAlignment = SpreadsheetGear.HAlign.Center
        cell_i.ColumnWidth = 10
        cell_i.HorizontalAlignment = SpreadsheetGear.HAlign.Center
        cell_j.ColumnWidth = 7
        cell_j.HorizontalAlignment = SpreadsheetGear.HAlign.Center
        cell_k.ColumnWidth = 20
        cell_k.HorizontalAlignment = SpreadsheetGear.HAlign.Center
        cell_k.NumberFormat = "dd.mm.yyyy hh:mm:ss"


        ' The lock is released before fill_wellstable, which takes and releases the lock by
        ' itself.
        Wellstable.ReleaseLock()
        fill_wellstable()
        Wellstable.GetLock()

        Wellstable.ReleaseLock()

    End Sub
    ''' <summary>
    ''' Writes header labels into grid row 0 for the current language, then copies table rows 1 to
    ''' 1000 into grid rows from 1 on, skipping rows whose well number Treatments(,15) is not
    ''' between 1 and 7. Grid rows are packed: if table rows 1, 4 and 9 qualify, they land in grid
    ''' rows 1, 2 and 3, and shown_rows(1), (4) and (9) are set. An empty table cell leaves its grid
    ''' cell as it was.
    ''' </summary>
    Public Sub fill_wellstable()
        Wellstable.GetLock()
        Dim i As Integer
        Dim i1 As Integer
        Dim wb As SpreadsheetGear.IWorkbook
        Dim ws As SpreadsheetGear.IWorksheets
        Dim cell(7) As SpreadsheetGear.IRange
        Dim wsheet As Integer = 0


        wb = Wellstable.ActiveWorkbook()
        ws = wb.Worksheets
        Wellstable.ActiveWorksheet = ws.Item(0)
        'za sega vse na en sheet
        cell(0) = Wellstable.ActiveWorksheet.Cells("a1:j1001")

        i1 = 1
        ' A fresh array clears every flag from an earlier fill, so only rows copied in this call
        ' count as shown.
        ReDim shown_rows(10000)
        '****************************************
        If language = "english" Then
            cell(wsheet)(0, 0).Formula = "Well"
            cell(wsheet)(0, 2).Formula = "Date"
            cell(wsheet)(0, 3).Formula = "Base"
            cell(wsheet)(0, 7).Formula = "Colour"
            cell(wsheet)(0, 8).Formula = "Repetition"
            cell(wsheet)(0, 10).Formula = "next time"
        End If
        '****************************************
        If language = "deutsch" Then
            cell(wsheet)(0, 0).Formula = "Nr."
            cell(wsheet)(0, 2).Formula = "Datum"
            cell(wsheet)(0, 3).Formula = "Base"
            cell(wsheet)(0, 7).Formula = "Farbe"
            cell(wsheet)(0, 8).Formula = "Widerholung"
            cell(wsheet)(0, 10).Formula = "nächste"
        End If
        '****************************************
        If language = "espanol" Then
            cell(wsheet)(0, 0).Formula = "No."
            cell(wsheet)(0, 2).Formula = "Fecha"
            cell(wsheet)(0, 3).Formula = "Base"
            cell(wsheet)(0, 7).Formula = "Color"
            cell(wsheet)(0, 8).Formula = "Repetición"
            cell(wsheet)(0, 10).Formula = "próxima"
        End If
        '****************************************
        If language = "italian" Then
            cell(wsheet)(0, 0).Formula = "No."
            cell(wsheet)(0, 2).Formula = "Data"
            cell(wsheet)(0, 3).Formula = "Base"
            cell(wsheet)(0, 7).Formula = "Colore"
            cell(wsheet)(0, 8).Formula = "Ripetizioni"
            cell(wsheet)(0, 10).Formula = "prossima volta"
        End If
        '****************************************
        If language = "french" Then
            cell(wsheet)(0, 0).Formula = "No."
            cell(wsheet)(0, 2).Formula = "Date"
            cell(wsheet)(0, 3).Formula = "Base"
            cell(wsheet)(0, 7).Formula = "Couleur"
            cell(wsheet)(0, 8).Formula = "Répétitions"
            cell(wsheet)(0, 10).Formula = "prochaine fois"
        End If

        i = 1

        Do Until i > 1000
            ' Rows for any other well stay in Treatments but are not put into the grid.
            If Treatments(i, 15) > 0 And Treatments(i, 15) < 8 Then
                If Treatments(i, 15) <> Nothing Then cell(wsheet)(i1, 0).Formula = Treatments(i, 15)
                If Treatments(i, 14) <> Nothing Then cell(wsheet)(i1, 1).Formula = Treatments(i, 14)
                If Treatments(i, 0) <> Nothing Then cell(wsheet)(i1, 2).Value = Treatments(i, 0)
                If Treatments(i, 9) <> Nothing Then cell(wsheet)(i1, 3).Formula = Treatments(i, 9)
                If Treatments(i, 1) <> Nothing Then cell(wsheet)(i1, 4).Formula = Treatments(i, 1)
                If Treatments(i, 2) <> Nothing Then cell(wsheet)(i1, 5).Formula = Treatments(i, 2)
                If Treatments(i, 5) <> Nothing Then cell(wsheet)(i1, 6).Formula = Treatments(i, 5)
                If Treatments(i, 6) <> Nothing Then cell(wsheet)(i1, 7).Formula = Treatments(i, 6)
                If Treatments(i, 7) <> Nothing Then cell(wsheet)(i1, 8).Formula = Treatments(i, 7)
                If Treatments(i, 8) <> Nothing Then cell(wsheet)(i1, 9).Formula = Treatments(i, 8)
                If Treatments(i, 10) <> Nothing Then cell(wsheet)(i1, 10).Value = Treatments(i, 10)
                ' Flags the table index i, not the grid row i1.
                shown_rows(i) = True
                i1 = i1 + 1
            End If
            i = i + 1
        Loop

        Wellstable.ReleaseLock()
    End Sub
    ''' <summary>
    ''' Rebuilds Treatments from grid rows 1 to 1000, keeping only rows whose column F is not empty
    ''' and packing them from index 1 in grid order. A row cleared in column F is therefore dropped,
    ''' and pasted rows become new table rows. i2 ends one past the last rebuilt row and is passed
    ''' to Keep_unshown_rows.
    ''' </summary>
    Public Sub write_back()
        Wellstable.GetLock()
        Dim i As Integer
        Dim i2 As Integer
        Dim wb As SpreadsheetGear.IWorkbook
        Dim ws As SpreadsheetGear.IWorksheets
        Dim cell(7) As SpreadsheetGear.IRange
        Dim wsh As Integer
        wb = Wellstable.ActiveWorkbook()


        ws = wb.Worksheets

        wsh = 0
        Wellstable.ActiveWorksheet = ws.Item(wsh)
        cell(wsh) = Wellstable.ActiveWorksheet.Cells("a1:j1001")
        ' The table is rebuilt from grid rows 1 to 1000, as many as fill_wellstable fills; the rows
        ' that it did not show, with a well outside 1 to 7 or past row 1000, follow them unchanged.
        Dim before(,) As String = Treatments
        Erase Treatments
        ' Same bounds as the fill uses, rows up to 10000 and columns 0 to 15; row 0 stays empty.
        ReDim Treatments(10000, 15)
        i2 = 1
        wsh = 0

        For i = 1 To 1000
            ' Column F decides whether a grid row counts; a row with other cells filled but F
            ' empty is skipped.
            If cell(wsh)(i, 5).Formula <> "" Then
                Treatments(i2, 15) = cell(wsh)(i, 0).Formula
                Try
                    ' A blank well number defaults to wsh + 1, which is 1 here because only sheet
                    ' 0 is read.
                    If Treatments(i2, 15) = "" Then Treatments(i2, 15) = wsh + 1
                Catch : End Try

                Treatments(i2, 14) = cell(wsh)(i, 1).Formula
                ' A blank column B takes the value from the previous rebuilt row when both rows
                ' have the same well. For example, a well-3 row with B "X" followed by a well-3
                ' row with B blank gives the second row "X" too. For the first row, i2 - 1 points
                ' at the empty row 0.
                If Treatments(i2, 14) = "" Then
                    If Treatments(i2, 15) = Treatments(i2 - 1, 15) Then
                        Treatments(i2, 14) = Treatments(i2 - 1, 14)
                    End If
                End If
                ' Value is read here and for column K, matching how fill_wellstable wrote these
                ' two cells.
                Treatments(i2, 0) = cell(wsh)(i, 2).Value
                Treatments(i2, 9) = cell(wsh)(i, 3).Formula
                Treatments(i2, 1) = cell(wsh)(i, 4).Formula

                Treatments(i2, 2) = cell(wsh)(i, 5).Formula
                ' Column G holds the second intention, Treatments(,5).
                Treatments(i2, 5) = cell(wsh)(i, 6).Formula
                Treatments(i2, 6) = cell(wsh)(i, 7).Formula
                Treatments(i2, 7) = cell(wsh)(i, 8).Formula
                Treatments(i2, 8) = cell(wsh)(i, 9).Formula
                Treatments(i2, 10) = cell(wsh)(i, 10).Value

                i2 = i2 + 1
            End If
        Next
        ' before holds the table as it was when fill_wellstable ran, and shown_rows marks which of
        ' its rows were put into the grid.
        Keep_unshown_rows(before, shown_rows, i2)
        Wellstable.ReleaseLock()
    End Sub
    ''' <summary>
    ''' Saves the grid into Treatments, closes the form and maximises Delawarr.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        write_back()
        Me.Close()
        Delawarr.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Closes without write_back, so grid edits never reach Treatments.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Delawarr.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Pasting changes only the grid; it reaches Treatments only when OK runs write_back.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Wellstable.Paste()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Wellstable.Copy()
    End Sub
    ''' <summary>
    ''' Relabels the four buttons for the current language; any other value of language leaves their
    ''' existing texts.
    ''' </summary>
    Sub Set_language_allwells()

        If language = "deutsch" Then

            'Main meniji
            Button1.Text = "OK (speichern)"
            Button2.Text = "Abbruch"
            Button3.Text = "Einfügen vom Clipboard"
            Button4.Text = "Kopieren ins Clipboard"
        End If


        If language = "english" Then

            'Main meniji
            Button1.Text = "OK (Save changes)"
            Button2.Text = "Cancel"
            Button3.Text = "Paste from Clipboard"
            Button4.Text = "Copy to Clipboard"
        End If
        If language = "espanol" Then
            'Main meniji
            Button1.Text = "OK (guardar)"
            Button2.Text = "Cancelar"
            Button3.Text = "pegar de portapapeles"
            Button4.Text = "Copia a portapapeles"
        End If
        If language = "italian" Then
            'Main meniji
            Button1.Text = "OK (salva)"
            Button2.Text = "Annulla"
            Button3.Text = "pegar de portapapeles"
            Button4.Text = "Copia a portapapeles"
        End If
        If language = "french" Then
            'Main meniji
            Button1.Text = "OK (enregistrer)"
            Button2.Text = "Annuller"
            Button3.Text = "Coller de presse-papiers"
            Button4.Text = "Copier à presse-papiers"
        End If

    End Sub
End Class
