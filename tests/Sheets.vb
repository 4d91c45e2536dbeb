Imports System.IO.Compression
Imports System.Security

''' <summary>Writes small .ods workbooks, a zip with a content.xml, as the office suite stores them.</summary>
Friend Module Sheets
    ''' <summary>
    ''' There are eleven column titles, the last being the done mark; Treatments_from_Sheet needs
    ''' the Name title to read a sheet.
    ''' </summary>
    Public ReadOnly Header As String() = {"Well", "Name", "Date", "Base", "Intention", "Rate", "Intention", "Colour", "Repetitions", "Pause", "Done"}

    ''' <summary>A sheet row: well, name, base, rate, colour, repetitions, pause and the mark.</summary>
    Public Function SheetRow(ByVal well As String, ByVal name As String, ByVal rate As String, Optional ByVal mark As String = "", Optional ByVal colour As String = "", Optional ByVal repetitions As String = "", Optional ByVal base As String = "10") As String()
        ' Date, both intentions and the pause stay empty. For example, SheetRow("1", "Anna",
        ' "111") gives 1, Anna, "", 10, "", 111 and then five empty cells.
        Return {well, name, "", base, "", rate, "", colour, repetitions, "", mark}
    End Function

    ''' <summary>Writes a workbook with one sheet; runs of empty cells and rows are stored repeated.</summary>
    Public Sub WriteOds(ByVal file As String, ByVal sheetName As String, ByVal ParamArray rows()() As String)
        ' Declares the office, table and text namespaces that the cells written below use.
        Dim xml As New Text.StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?><office:document-content xmlns:office=""urn:oasis:names:tc:opendocument:xmlns:office:1.0"" xmlns:table=""urn:oasis:names:tc:opendocument:xmlns:table:1.0"" xmlns:text=""urn:oasis:names:tc:opendocument:xmlns:text:1.0""><office:body><office:spreadsheet>")
        xml.Append("<table:table table:name=""" & sheetName & """>")
        For Each cells As String() In rows
            xml.Append("<table:table-row>")
            Dim c As Integer = 0
            Do While c < cells.Length
                ' Consecutive empty cells collapse into one cell with a repeat count, so the five
                ' trailing blanks of a plain SheetRow become a single cell repeated 5 times.
                If cells(c) = "" Then
                    Dim run As Integer = 1
                    Do While c + run < cells.Length AndAlso cells(c + run) = ""
                        run += 1
                    Loop
                    xml.Append("<table:table-cell table:number-columns-repeated=""" & run & """/>")
                    c += run
                Else
                    ' Escape keeps ampersands, angle brackets and quotes in a value from breaking
                    ' the XML.
                    xml.Append("<table:table-cell office:value-type=""string""><text:p>" & SecurityElement.Escape(cells(c)) & "</text:p></table:table-cell>")
                    c += 1
                End If
            Loop
            ' Each row is padded with 1013 blank cells, and the sheet with 1048000 blank rows, so
            ' the reader meets the same long blank runs a saved workbook carries.
            xml.Append("<table:table-cell table:number-columns-repeated=""1013""/></table:table-row>")
        Next
        xml.Append("<table:table-row table:number-rows-repeated=""1048000""><table:table-cell table:number-columns-repeated=""1024""/></table:table-row>")
        xml.Append("</table:table></office:spreadsheet></office:body></office:document-content>")
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        ' ZipFile.Open in Create mode fails if the file exists, so any earlier workbook is removed
        ' first; Delete does nothing when the file is missing.
        IO.File.Delete(file)
        Using zip As ZipArchive = ZipFile.Open(file, ZipArchiveMode.Create)
            ' The mimetype entry is written first and stored uncompressed, as OpenDocument
            ' requires.
            Using w As New StreamWriter(zip.CreateEntry("mimetype", CompressionLevel.NoCompression).Open())
                w.Write("application/vnd.oasis.opendocument.spreadsheet")
            End Using
            Using w As New StreamWriter(zip.CreateEntry("content.xml").Open())
                w.Write(xml.ToString())
            End Using
        End Using
    End Sub

    Public Function Url(ByVal file As String) As String
        Return "file:///" & file.Replace("\", "/")
    End Function

    ''' <summary>The rates of the rows that Treatments_from_Sheet gives back, up to the first without one.</summary>
    Public Function RatesOf(ByVal table As Object) As String
        Dim found As New List(Of String)
        Dim r As Integer = 0
        ' Rows are read from 0 and the first empty rate ends the list. VB compares Nothing equal
        ' to an empty string, so a Nothing cell ends it too.
        Do While CStr(table(r, 2)) <> ""
            found.Add(CStr(table(r, 2)))
            r += 1
        Loop
        Return String.Join(" ", found)
    End Function
End Module
