' Stand-in for SpreadsheetGear's WorkbookView control, which can't be had here: only the members
' that Allwells and Managewells call. It shows the active sheet as an editable grid with a tab per
' sheet; what is typed lands in the sheet's cells.
Namespace SpreadsheetGear.Windows.Forms

    Public Class WorkbookView
        Inherits System.Windows.Forms.UserControl

        Private Const ShownRows As Integer = 501
        Private Const ShownColumns As Integer = 11
        Private ReadOnly _tabs As New TabControl()
        Private ReadOnly _grid As New DataGridView()
        Private _workbook As New Workbook()
        Private _active As Worksheet
        Private _locks As Integer
        Private _showing As Boolean

        Public Sub New()
            _grid.Dock = DockStyle.Fill
            _grid.AllowUserToAddRows = False
            _grid.AllowUserToDeleteRows = False
            _grid.RowHeadersWidth = 50
            _grid.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
            _tabs.Dock = DockStyle.Bottom
            _tabs.Height = 24
            For c As Integer = 0 To ShownColumns - 1
                _grid.Columns.Add(ChrW(AscW("A"c) + c), ChrW(AscW("A"c) + c))
                _grid.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            Controls.Add(_grid)
            Controls.Add(_tabs)
            AddHandler _grid.CellValueChanged, AddressOf Grid_CellValueChanged
            AddHandler _tabs.SelectedIndexChanged, AddressOf Tabs_SelectedIndexChanged
        End Sub

        ''' <summary>The stand-in's own format: the names of the sheets, one a line.</summary>
        Public WriteOnly Property WorkbookSetState As String
            Set(ByVal value As String)
                _workbook = New Workbook()
                _tabs.TabPages.Clear()
                For Each name As String In value.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    _workbook.Sheets.Add(New Worksheet())
                    _tabs.TabPages.Add(name)
                Next
                _active = _workbook.Sheets(0)
                ShowSheet()
            End Set
        End Property

        Public ReadOnly Property ActiveWorkbook As IWorkbook
            Get
                Return _workbook
            End Get
        End Property

        Public Property ActiveWorksheet As IWorksheet
            Get
                Return _active
            End Get
            Set(ByVal value As IWorksheet)
                _active = CType(value, Worksheet)
                ShowSheet()
            End Set
        End Property

        Public Sub GetLock()
            If _locks = 0 Then _grid.EndEdit()
            _locks += 1
        End Sub

        Public Sub ReleaseLock()
            _locks -= 1
            ShowSheet()
        End Sub

        ''' <summary>The selected cells as tab-separated text.</summary>
        Public Sub Copy()
            _grid.EndEdit()
            If _grid.SelectedCells.Count = 0 Then Exit Sub
            Dim r1 As Integer = Integer.MaxValue, c1 As Integer = Integer.MaxValue, r2 As Integer = -1, c2 As Integer = -1
            For Each cell As DataGridViewCell In _grid.SelectedCells
                r1 = Math.Min(r1, cell.RowIndex) : r2 = Math.Max(r2, cell.RowIndex)
                c1 = Math.Min(c1, cell.ColumnIndex) : c2 = Math.Max(c2, cell.ColumnIndex)
            Next
            Dim lines As New List(Of String)
            For r As Integer = r1 To r2
                Dim fields As New List(Of String)
                For c As Integer = c1 To c2
                    fields.Add(_active.Text(r, c))
                Next
                lines.Add(String.Join(vbTab, fields))
            Next
            Clipboard.SetText(String.Join(vbCrLf, lines))
        End Sub

        ''' <summary>Tab-separated text from the clipboard, from the current cell on.</summary>
        Public Sub Paste()
            _grid.EndEdit()
            If _grid.CurrentCell Is Nothing OrElse Not Clipboard.ContainsText() Then Exit Sub
            Dim row As Integer = _grid.CurrentCell.RowIndex
            For Each line As String In Clipboard.GetText().Replace(vbCrLf, vbLf).TrimEnd(ControlChars.Lf).Split(ControlChars.Lf)
                Dim fields() As String = line.Split(ControlChars.Tab)
                For c As Integer = 0 To fields.Length - 1
                    _active.SetValue(row, _grid.CurrentCell.ColumnIndex + c, fields(c))
                Next
                row += 1
            Next
            ShowSheet()
        End Sub

        Private Sub ShowSheet()
            If _locks > 0 OrElse _active Is Nothing Then Exit Sub
            _showing = True
            _tabs.SelectedIndex = _workbook.Sheets.IndexOf(_active)
            ' At least ShownRows rows, and one empty row after the last filled one.
            Dim rows As Integer = Math.Max(ShownRows, _active.Values.Keys.Select(Function(p) p.Y + 2).DefaultIfEmpty(0).Max())
            If _grid.RowCount <> rows Then _grid.RowCount = rows
            For c As Integer = 0 To ShownColumns - 1
                Dim width As Double = 8.43
                _active.Widths.TryGetValue(c, width)
                _grid.Columns(c).Width = CInt(width * 7 + 5)
                Dim align As HAlign = HAlign.Left
                _active.Alignments.TryGetValue(c, align)
                _grid.Columns(c).DefaultCellStyle.Alignment = If(align = HAlign.Center, DataGridViewContentAlignment.MiddleCenter, If(align = HAlign.Right, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft))
            Next
            For r As Integer = 0 To rows - 1
                _grid.Rows(r).HeaderCell.Value = CStr(r + 1)
                For c As Integer = 0 To ShownColumns - 1
                    _grid(c, r).Value = _active.Text(r, c)
                Next
            Next
            _showing = False
        End Sub

        Private Sub Grid_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If _showing OrElse e.RowIndex < 0 Then Exit Sub
            _active.SetValue(e.RowIndex, e.ColumnIndex, CStr(_grid(e.ColumnIndex, e.RowIndex).Value))
        End Sub

        Private Sub Tabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _showing OrElse _tabs.SelectedIndex < 0 Then Exit Sub
            _grid.EndEdit()
            _active = _workbook.Sheets(_tabs.SelectedIndex)
            ShowSheet()
        End Sub
    End Class

End Namespace
