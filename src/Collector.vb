' Scans folder trees for their subfolders and files, and reads treatment rows from an office
' spreadsheet into a fixed two-dimensional array. GetDirectories turns any failure into a message
' box in the language held by the shared language setting and then returns Nothing, while GetFiles
' lets exceptions reach its caller. Treatments_from_Sheet connects to OpenOffice, opens the
' workbook hidden, copies each unmarked row, marks it, then saves and closes the workbook before
' returning the array.
Imports SpreadsheetGear
Imports System.IO

Public Class Collector

    Private Sub Collector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Shared Function GetDirectories(ByVal path As String, _
 ByVal searchPattern As String, _
 ByVal searchOption As SearchOption) As String()
        ' With AllDirectories one unreadable subfolder makes the whole search fail, so no partial
        ' list comes back; execution falls out of the Try and the function returns Nothing.
        Try
            Return Directory.GetDirectories(path, searchPattern, searchOption)
        Catch
            Dim Messagetext1 As String
            If language = "english" Then Messagetext1 = "not sufficient user rights to access all folders in chosen path!"
            If language = "deutsch" Then Messagetext1 = "Keine ausreichenden Zugriffsrechte auf alle Verzeichnisse für diesem Pfad!"
            If language = "espanol" Then Messagetext1 = "derechos de usuario no son suficiente para acceder a todas las catálogos!"
            If language = "italian" Then Messagetext1 = "non diritti utente sufficienti per accedere a tutte le cartelle nel percorso scelto!"
            If language = "french" Then Messagetext1 = "pas des droits d'utilisateur suffisants pour accéder à tous les dossiers dans le chemin choisi!"
            MsgBox(Messagetext1, MsgBoxStyle.Critical, "Error")
        End Try


    End Function
    Public Shared Function GetFiles(ByVal path As String, _
 ByVal searchPattern As String, _
 ByVal searchOption As SearchOption) As String()
        ' Without a Try here, access errors go to the caller instead of a message box.
        Return Directory.GetFiles(path, searchPattern, searchOption)
    End Function
    Public Const INVALID_HANDLE_VALUE = -1
    Public Const FILE_ATTRIBUTE_DIRECTORY = 16

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim intCounter As Integer = 1
        Dim variable1
        ' The same recursive scan runs ten times; each pass overwrites variable1, so only the last
        ' file list remains.
        Do While intCounter <= 10 ' Loop while counter is at most 10.
            variable1 = GetDirectories("Z:\Literaturarchiv\Radionik\Radionik-Ausbildung\Klienten-Kartei\", "*.*", SearchOption.AllDirectories)

            variable1 = GetFiles("Z:\Literaturarchiv\Radionik\Radionik-Ausbildung\Klienten-Kartei\", "*.*", SearchOption.AllDirectories)


            intCounter = intCounter + 1 ' Increment counter.
        Loop

    End Sub
    ''' <summary>
    ''' The result is a 1001 x 16 array filled from row 0 up, with unused rows left Nothing. Slots
    ''' 3, 4, 12 and 13 are never set. Any exception closes the document and returns whatever was
    ''' filled so far.
    ''' </summary>
    Function Treatments_from_Sheet(ByVal sheet_path As String, ByVal store As Integer)
        Dim studierenBehandlungen(1000, 15)
        Dim args1(2)
        Dim args2(1)
        Dim oDocument
        Dim oSheettreat
        Dim i As Integer
        OOoTools.ConnectOpenOffice()
        ' state is the mark written to column 10 of each row taken. With the check mark, marked
        ' rows are skipped and new ones get marked, so a second call returns only rows added
        ' since. With store = 3 the mark is empty: only rows carrying some mark are taken, and
        ' their mark is cleared.
        Dim state As String = "√"
        If store = 3 Then state = ""
        Dim anzahl As Integer
        ' Rnd lies in [0, 1), so 7 * Rnd + 1 lies in [1, 8) and Int gives 1 to 7, e.g. Rnd = 0.5
        ' gives 4. It is drawn once, so every row with an empty column 0 in this call gets the
        ' same number.
        anzahl = Int(7 * Rnd() + 1)
        Try
            args1(0) = OpenOffice.Bridge_GetStruct("com.sun.star.beans.PropertyValue")
            args1(0).name = "Hidden"
            args1(0).value = True

            args1(1) = OpenOffice.Bridge_GetStruct("com.sun.star.beans.PropertyValue")
            args1(1).name = "readonly"
            args1(1).value = False

            args1(2) = OpenOffice.Bridge_GetStruct("com.sun.star.beans.PropertyValue")
            args1(2).name = "UpdateDocMode"
            args1(2).value = 3

            args2(0) = OpenOffice.Bridge_GetStruct("com.sun.star.beans.PropertyValue")
            args2(0).name = "overwrite"
            args2(0).value = True

            args2(1) = OpenOffice.Bridge_GetStruct("com.sun.star.beans.PropertyValue")
            args2(1).name = "FilterName"
            args2(1).value = "calc8"


            oDocument = StarDesktop.loadComponentFromURL(sheet_path, "_blank", 0, args1)


            Dim sheetFound As Boolean = True
            ' The English sheet name wins when both exist; with neither, nothing is read and the
            ' unmodified document is just closed.
            If oDocument.sheets.hasbyname("Treatments") Then
                oSheettreat = oDocument.sheets.getbyName("Treatments")
            ElseIf oDocument.sheets.hasbyname("Balancierungen") Then
                oSheettreat = oDocument.sheets.getbyName("Balancierungen")
            Else
                sheetFound = False
            End If
            If sheetFound Then
                ' Any header other than Name in cell B1 leaves the array empty.
                If oSheettreat.getcellbyposition(1, 0).string <> "Name" Then

                Else
                    i = 0
                    ' Li starts at 1 to skip the header row; at most 1000 rows are taken, which
                    ' fits the 1001 slots of the first dimension.
                    For Li As Integer = 1 To 1000
                        If oSheettreat.getcellbyposition(5, Li).string <> "" And oSheettreat.getcellbyposition(10, Li).string <> state Then
                            studierenBehandlungen(i, 0) = oSheettreat.getcellbyposition(2, Li).string
                            studierenBehandlungen(i, 1) = oSheettreat.getcellbyposition(4, Li).string
                            studierenBehandlungen(i, 2) = oSheettreat.getcellbyposition(5, Li).string
                            studierenBehandlungen(i, 5) = oSheettreat.getcellbyposition(6, Li).string
                            studierenBehandlungen(i, 6) = oSheettreat.getcellbyposition(7, Li).string
                            studierenBehandlungen(i, 7) = oSheettreat.getcellbyposition(8, Li).string
                            studierenBehandlungen(i, 8) = oSheettreat.getcellbyposition(9, Li).string
                            studierenBehandlungen(i, 9) = oSheettreat.getcellbyposition(3, Li).string

                            studierenBehandlungen(i, 10) = "" 'Joker 1
                            studierenBehandlungen(i, 11) = "" 'Joker 2
                            studierenBehandlungen(i, 14) = oSheettreat.getcellbyposition(1, Li).string

                            studierenBehandlungen(i, 15) = oSheettreat.getcellbyposition(0, Li).string
                            If studierenBehandlungen(i, 15) = "" Then studierenBehandlungen(i, 15) = anzahl
                            i = i + 1
                            ' Marking the row sets the document's modified flag, which triggers
                            ' the store below.
                            oSheettreat.getcellbyposition(10, Li).string() = state
                        End If
                        ' Reading stops once the six rows after the current one all have an empty
                        ' column 5, so a gap of up to five empty rows is stepped over.
                        If oSheettreat.getcellbyposition(5, Li + 1).string = "" And oSheettreat.getcellbyposition(5, Li + 2).string = "" And oSheettreat.getcellbyposition(5, Li + 3).string = "" And oSheettreat.getcellbyposition(5, Li + 4).string = "" And oSheettreat.getcellbyposition(5, Li + 5).string = "" And oSheettreat.getcellbyposition(5, Li + 6).string = "" Then Exit For

                    Next

                End If
            End If
            ' Storing only when modified leaves the file untouched when no row was taken.
            If oDocument.ismodified Then oDocument.store()
            oDocument.close(True)

            Treatments_from_Sheet = studierenBehandlungen

        Catch
            ' A loaded document is closed here too, so that it does not stay open, hidden, in the
            ' office process.
            Try : oDocument.close(True) : Catch : End Try
            Treatments_from_Sheet = studierenBehandlungen
        End Try
    End Function
End Class
