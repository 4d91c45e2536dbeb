' Stand-in for SpreadsheetGear's workbook model, which can't be had here: only the members that
' Allwells and Managewells call. Cells hold what was set; a range counts its rows and columns from
' its top-left cell. Column widths and alignment are kept for the view; orientation and number
' format are taken and not shown.
Namespace SpreadsheetGear

    Public Enum HAlign
        Left
        Center
        Right
    End Enum

    Public Interface IWorkbook
        ReadOnly Property Worksheets As IWorksheets
    End Interface

    Public Interface IWorksheets
        Default ReadOnly Property Item(ByVal index As Integer) As IWorksheet
    End Interface

    Public Interface IWorksheet
        ReadOnly Property Cells As IRange
    End Interface

    Public Interface IRange
        Default ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer) As IRange
        Default ReadOnly Property Item(ByVal address As String) As IRange
        Property Formula As String
        Property Value As Object
        ''' <summary>
        ''' This and HorizontalAlignment are write-only in this stub, while SpreadsheetGear's IRange
        ''' lets both be read as well.
        ''' </summary>
        WriteOnly Property ColumnWidth As Double
        WriteOnly Property Orientation As Integer
        WriteOnly Property NumberFormat As String
        WriteOnly Property HorizontalAlignment As HAlign
    End Interface

    Friend Class Workbook
        Implements IWorkbook, IWorksheets

        Friend ReadOnly Sheets As New List(Of Worksheet)

        Public ReadOnly Property Worksheets As IWorksheets Implements IWorkbook.Worksheets
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Item(ByVal index As Integer) As IWorksheet Implements IWorksheets.Item
            Get
                Return Sheets(index)
            End Get
        End Property
    End Class

    Friend Class Worksheet
        Implements IWorksheet

        Friend ReadOnly Values As New Dictionary(Of Point, Object)
        Friend ReadOnly Widths As New Dictionary(Of Integer, Double)
        Friend ReadOnly Alignments As New Dictionary(Of Integer, HAlign)

        Public ReadOnly Property Cells As IRange Implements IWorksheet.Cells
            Get
                Return New Range(Me, 0, 0, 1048575, 16383)
            End Get
        End Property

        ''' <summary>The cell's text, "" when it is empty.</summary>
        Friend Function Text(ByVal row As Integer, ByVal column As Integer) As String
            Dim v As Object = Nothing
            If Values.TryGetValue(New Point(column, row), v) AndAlso v IsNot Nothing Then Return CStr(v)
            Return ""
        End Function

        Friend Sub SetValue(ByVal row As Integer, ByVal column As Integer, ByVal value As Object)
            Dim key As New Point(column, row)
            If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                Values.Remove(key)
            Else
                Values(key) = value
            End If
        End Sub
    End Class

    Friend Class Range
        Implements IRange

        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row1, _col1, _row2, _col2 As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer)
            _sheet = sheet
            _row1 = row1 : _col1 = col1 : _row2 = row2 : _col2 = col2
        End Sub

        Public ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer) As IRange Implements IRange.Item
            Get
                Return New Range(_sheet, _row1 + row, _col1 + column, _row1 + row, _col1 + column)
            End Get
        End Property

        ''' <summary>An address such as "a:a", "c:k" or "a1:j500", relative to this range.</summary>
        Public ReadOnly Property Item(ByVal address As String) As IRange Implements IRange.Item
            Get
                Dim corners() As String = address.ToUpperInvariant().Split(":"c)
                Dim r1, c1, r2, c2 As Integer
                ParseCell(corners(0), r1, c1, 0)
                ParseCell(corners(corners.Length - 1), r2, c2, 1048575)
                Return New Range(_sheet, _row1 + r1, _col1 + c1, _row1 + r2, _col1 + c2)
            End Get
        End Property

        Private Shared Sub ParseCell(ByVal cell As String, ByRef row As Integer, ByRef column As Integer, ByVal wholeColumnRow As Integer)
            Dim letters As Integer = 0
            column = 0
            Do While letters < cell.Length AndAlso Char.IsLetter(cell(letters))
                column = column * 26 + (AscW(cell(letters)) - AscW("A"c) + 1)
                letters += 1
            Loop
            column -= 1
            If letters < cell.Length Then row = CInt(cell.Substring(letters)) - 1 Else row = wholeColumnRow
        End Sub

        Public Property Formula As String Implements IRange.Formula
            Get
                Return _sheet.Text(_row1, _col1)
            End Get
            Set(ByVal value As String)
                Fill(value)
            End Set
        End Property

        Public Property Value As Object Implements IRange.Value
            Get
                ' It gives back exactly what was set, so a formula set through Formula returns its
                ' own text, while SpreadsheetGear calculates the formula and returns the result.
                Dim v As Object = Nothing
                _sheet.Values.TryGetValue(New Point(_col1, _row1), v)
                Return v
            End Get
            Set(ByVal value As Object)
                Fill(value)
            End Set
        End Property

        Private Sub Fill(ByVal value As Object)
            For r As Integer = _row1 To _row2
                For c As Integer = _col1 To _col2
                    _sheet.SetValue(r, c, value)
                Next
            Next
        End Sub

        Public WriteOnly Property ColumnWidth As Double Implements IRange.ColumnWidth
            Set(ByVal value As Double)
                ForColumns(_sheet.Widths, value)
            End Set
        End Property

        ''' <summary>
        ''' The value is dropped here, while SpreadsheetGear keeps the orientation on the cells.
        ''' </summary>
        Public WriteOnly Property Orientation As Integer Implements IRange.Orientation
            Set(ByVal value As Integer)
            End Set
        End Property

        ''' <summary>
        ''' The value is dropped here, while SpreadsheetGear stores the number format and formats
        ''' the cell's text with it.
        ''' </summary>
        Public WriteOnly Property NumberFormat As String Implements IRange.NumberFormat
            Set(ByVal value As String)
            End Set
        End Property

        Public WriteOnly Property HorizontalAlignment As HAlign Implements IRange.HorizontalAlignment
            Set(ByVal value As HAlign)
                ForColumns(_sheet.Alignments, value)
            End Set
        End Property

        ''' <summary>Sets a column format for each column of the range.</summary>
        Private Sub ForColumns(Of T)(ByVal formats As Dictionary(Of Integer, T), ByVal value As T)
            For c As Integer = _col1 To _col2
                formats(c) = value
            Next
        End Sub
    End Class

End Namespace
