''' <summary>
''' Global state shared across the program's forms lives here. It holds folder paths, the Treatments
''' table and its helper tables, arrays of picture boxes, text boxes and timers for the device
''' panels, UI flags, and OpenOffice message constants with late-bound automation objects.
''' Keep_unshown_rows is its only routine. It writes back into Treatments the rows of an earlier
''' copy of the table that a wells grid did not show, so that those rows survive the grid's OK.
''' </summary>
Module Module1
    Public pfad As String
    Public schaltzeichenpfad As String
    Public Bilderpfad As String
    Public Manualpfad As String
    Public Patientspfad As String
    Public Treatmentspfad As String
    Public Knobpfad As String
    Public Skinpfad As String
    Public Sanjeevinipfad As String
    Public Homepfad As String
    ''' <summary>
    ''' VB arrays are declared by upper bound, so this holds 23 messages, indexed 0 to 22.
    ''' </summary>
    Public Systemmeldung(22) As String
    Public i, j, k, l, m, n, well As Integer
    Public helptimercounter As Integer
    Public RadRate(20) As String
    Public R As String
    Public well1loaded, well2loaded, well3loaded, well4loaded, well5loaded, well6loaded, well7loaded As Integer
    Public laufzeit1, laufzeit2, laufzeit3, laufzeit4, laufzeit5, laufzeit6, laufzeit7 As Integer
    Public properspiral, properpatchcolour, properpatchsymbol As String
    Public i1, i2, i3, i4, i5, i6, i7 As Integer
    Public wellloaded(9) As Integer
    Public laufzeit(9) As Integer
    Public ii(9) As Integer
    Public Autorates(100, 10) As String
    ''' <summary>
    ''' This table has 10001 rows (0 to 10000) and 16 columns (0 to 15). Keep_unshown_rows copies
    ''' all 16 columns of a row and takes column 2 as the rate. Writing past row 10000 raises an
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Treatments(10000, 15) As String
    Public Tasklist(1000, 5) As Object
    Public Analysisresults(5, 100) As Object
    Public timers_plash As Integer
    Public Entertrue As Integer
    Public Entervalid As Integer
    Public Analyscount As Integer
    Public Farben(10) As String
    Public potentizer_lock As Boolean
    Public wellchoice As Integer
    ''' <summary>
    ''' It has no As clause, so each element is an Object, unlike the String table Treatments.
    ''' </summary>
    Public Treatments_help(1000, 15)
    Public Program_interrupted As Boolean
    Public nonerasewell As Boolean = False
    Public Devicepattern_wellconnector(10) As PictureBox
    Public Devicepattern_well(10) As PictureBox
    Public Devicepattern_Timer(10) As Timer
    Public Devicepattern_dial(12) As PictureBox
    Public Delawarr_dial(12) As PictureBox
    Public Backleather As Image
    Public Backwood As Image
    Public BackIvory As Image
    Public wittnesplatte As Image
    Public D00 As String
    Public R00 As String
    Public logogold As String
    Public language As String = "english"
    Public potentizer_LED_off As String
    Public potentizer_LED_on As String
    Public potentizer_Lock_off As String
    Public potentizer_lock_on As String
    Public violetflash_out As String
    Public violetflash_on As String
    Public Delawarr_well(10) As TextBox
    Public Welllight(10) As PictureBox
    Public complexity As Integer
    Public real_complexity As Integer
    Public treatmentscounter As Integer
    Public Sanjeevini_on As Boolean

    Public back_flag As Boolean
    Public exit_flag As Boolean
    ''' <summary>Set before Application.Restart, so that closing asks nothing and does not End.</summary>
    Public restarting As Boolean
    Public next_flag As Boolean
    Public SSC(100, 100) As String
    Public newAnalysis As Boolean = False

    Public Const OOo_serviceKO As String = "Impossible to create service : "
    Public Const OOo_connectKO As String = "OpenOffice connection is impossible"
    Public Const OOo_structureKO As String = "Unknown structure name : "
    Public Const OOo_inspectionKO As String = "Object cannot be inspected"
    Public Const OOo_nbrArgsKO As String = "Incorrect number of arguments"
    Public Const OOo_argRank As String = "Argument of rank "
    Public Const OOo_notString As String = " (starting from 0) should be a String"
    Public Const OOo_convertToURLKO As String = "ConvertToURL impossible"
    Public Const OOo_convertFromURLKO As String = "ConvertFromURL impossible"
    Public Const OOoMess001 As String = "Connected to OpenOffice"
    Public Const OOoMess002 As String = "Disconnected from OpenOffice"
    Public Const OOoMess105 As String = "The document will close"
    Public Const OOoMess107 As String = "Table not yet sorted"
    Public Const OOoMess108 As String = "Table is sorted now !"
    Public Const OOoMess111 As String = "Hello World"
    Public Const OOoMess112 As String = "written with "
    Public Const OOoMess113 As String = "OpenOffice.org "
    ''' <summary>
    ''' These are declared As Object, so every call on them is late-bound and is checked only at run
    ''' time.
    ''' </summary>
    Public OpenOffice As Object
    Public StarDesktop As Object
    Public OOoIntrospection As Object
    Public OOoDisp As Object
    Public Const OOoErrorN As Integer = 2000

    ''' <summary>
    ''' Appends to Treatments, from row target on, the rows of the table from before a wells grid's
    ''' write-back that the grid did not show, so that its OK keeps them. Rows without a rate are
    ''' left out, as the grid leaves them out.
    ''' </summary>
    Public Sub Keep_unshown_rows(ByVal before(,) As String, ByVal shown() As Boolean, ByVal target As Integer)
        ' Rows start at 1, so row 0 of before is never copied. shown must reach index
        ' UBound(before, 1), or the lookup below throws.
        For row As Integer = 1 To UBound(before, 1)
            ' VB's And evaluates both sides, so shown(row) is read for every row. A rate that is
            ' Nothing compares equal to "" in VB, so such rows are skipped too. For example, if
            ' shown(1) is True, shown(2) is False with rate "5", and shown(3) is False with rate
            ' "", then only row 2 is copied, to Treatments(target).
            If Not shown(row) And before(row, 2) <> "" Then
                ' before must have at least 16 columns (upper bound 15), or reading before(row,
                ' col) throws.
                For col As Integer = 0 To 15
                    Treatments(target, col) = before(row, col)
                Next
                ' target is passed ByVal, so the caller's variable does not move. The caller
                ' cannot learn from it where the appended rows end.
                target = target + 1
            End If
        Next
    End Sub

End Module
