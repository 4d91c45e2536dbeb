''' <summary>Fills the treatment table for a test.</summary>
Friend Module Table
    ''' <summary>Empties the table and puts the given rows from row 1 on.</summary>
    Public Sub Rows(ByVal ParamArray rows()() As String)
        ReDim Treatments(10000, 15)
        For r As Integer = 0 To rows.Length - 1
            Put(r + 1, rows(r))
        Next
    End Sub

    ''' <summary>Empties the table and puts count rows of well 1, with the rates 1 to count.</summary>
    Public Sub Rows_of_well_1(ByVal count As Integer)
        Rows()
        For r As Integer = 1 To count
            Put(r, Row("1", "Anna", CStr(r)))
        Next
    End Sub

    ''' <summary>One row: well, name, rate, base, colour, repetitions, pause (h), next time.</summary>
    Public Function Row(ByVal well As String, ByVal name As String, ByVal rate As String, Optional ByVal base As String = "10", Optional ByVal colour As String = "", Optional ByVal repetitions As String = "", Optional ByVal pause As String = "", Optional ByVal nexttime As String = "") As String()
        Return {well, name, rate, base, colour, repetitions, pause, nexttime}
    End Function

    Public Sub Put(ByVal index As Integer, ByVal fields() As String)
        Treatments(index, 15) = fields(0)
        Treatments(index, 14) = fields(1)
        Treatments(index, 2) = fields(2)
        Treatments(index, 9) = fields(3)
        Treatments(index, 6) = fields(4)
        Treatments(index, 7) = fields(5)
        Treatments(index, 8) = fields(6)
        Treatments(index, 10) = fields(7)
    End Sub

    ''' <summary>The rates of the table from row 1 up to the first row without one.</summary>
    Public Function Rates() As String
        Dim found As New List(Of String)
        Dim r As Integer = 1
        Do While Treatments(r, 2) <> ""
            found.Add(Treatments(r, 2))
            r += 1
        Loop
        Return String.Join(" ", found)
    End Function
End Module
