Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.InteropServices
Imports System.Xml.Linq

' A plain stand-in for the office suite's service manager, a host program that can't be had here.
' CreateObject("com.sun.star.ServiceManager") finds it by its ProgId. It has only the members that
' the program reaches late bound: it opens a real .ods file, reads and writes the text of its
' cells, and stores the changed cells back into the same file.
Namespace OfficeSuite

    <ProgId("com.sun.star.ServiceManager")>
    Public Class ServiceManager
        Public Function Bridge_GetStruct(ByVal name As String) As Object
            ' Always a PropertyValue, whatever name is asked for, where the suite's bridge builds
            ' the struct type that the name gives.
            Return New PropertyValue()
        End Function

        Public Function createInstance(ByVal name As String) As Object
            ' Always a Desktop, whatever service name is passed, while the suite's service manager
            ' creates the service that is named.
            Return New Desktop()
        End Function
    End Class

    Public Class PropertyValue
        Public Name As String
        Public Value As Object
    End Class

    Public Class Desktop
        ''' <summary>Opens the .ods file at a URL of the form "file:///" and the path.</summary>
        Public Function loadComponentFromURL(ByVal url As String, ByVal target As String, ByVal flags As Integer, ByVal args As Object) As Object
            ' The target, flags and args are ignored, and the rest of the URL is taken as a path
            ' without decoding escapes such as %20, unlike the suite, which decodes the URL and
            ' can open other document types.
            Return New SpreadsheetDocument(url.Substring("file:///".Length))
        End Function
    End Class

    Public Class SpreadsheetDocument
        Friend Shared ReadOnly Office As XNamespace = "urn:oasis:names:tc:opendocument:xmlns:office:1.0"
        Friend Shared ReadOnly Table As XNamespace = "urn:oasis:names:tc:opendocument:xmlns:table:1.0"
        Friend Shared ReadOnly Text As XNamespace = "urn:oasis:names:tc:opendocument:xmlns:text:1.0"
        Private ReadOnly _path As String
        Private ReadOnly _content As XDocument
        Friend Modified As Boolean

        Friend Sub New(ByVal path As String)
            _path = path
            Using zip As ZipArchive = ZipFile.OpenRead(path), stream As Stream = zip.GetEntry("content.xml").Open()
                _content = XDocument.Load(stream)
            End Using
        End Sub

        Public ReadOnly Property Sheets As Object
            Get
                Return New SheetCollection(Me, _content.Descendants(Table + "table"))
            End Get
        End Property

        Public ReadOnly Property isModified As Boolean
            Get
                Return Modified
            End Get
        End Property

        ''' <summary>Writes the cells back into content.xml of the same file.</summary>
        Public Sub store()
            Using zip As ZipArchive = ZipFile.Open(_path, ZipArchiveMode.Update)
                zip.GetEntry("content.xml").Delete()
                Using stream As Stream = zip.CreateEntry("content.xml").Open()
                    _content.Save(stream)
                End Using
            End Using
            Modified = False
        End Sub

        ''' <summary>
        ''' The body is empty in this stub, while the suite's close closes the document.
        ''' </summary>
        Public Sub close(ByVal deliverOwnership As Boolean)
        End Sub
    End Class

    Public Class SheetCollection
        Private ReadOnly _document As SpreadsheetDocument
        Private ReadOnly _tables As IEnumerable(Of XElement)

        Friend Sub New(ByVal document As SpreadsheetDocument, ByVal tables As IEnumerable(Of XElement))
            _document = document
            _tables = tables
        End Sub

        Public Function hasByName(ByVal name As String) As Boolean
            Return Find(name) IsNot Nothing
        End Function

        Public Function getByName(ByVal name As String) As Object
            Dim table As XElement = Find(name)
            ' The suite throws NoSuchElementException for an unknown sheet name, not an
            ' ArgumentException.
            If table Is Nothing Then Throw New ArgumentException("No sheet " & name)
            Return New Sheet(_document, table)
        End Function

        Private Function Find(ByVal name As String) As XElement
            For Each table As XElement In _tables
                If CStr(table.Attribute(SpreadsheetDocument.Table + "name")) = name Then Return table
            Next
            Return Nothing
        End Function
    End Class

    Public Class Sheet
        Private ReadOnly _document As SpreadsheetDocument
        Private ReadOnly _table As XElement

        Friend Sub New(ByVal document As SpreadsheetDocument, ByVal table As XElement)
            _document = document
            _table = table
        End Sub

        Public Function getCellByPosition(ByVal column As Integer, ByVal row As Integer) As Object
            Return New Cell(Me, column, row)
        End Function

        ''' <summary>
        ''' The element that stands for the given row or cell, counting repeated ones as the rows or
        ''' cells that they stand for. With split, a repeated element is split so that the one
        ''' asked for stands alone, and missing ones are added; without it, Nothing when missing.
        ''' </summary>
        Friend Shared Function Locate(ByVal parent As XElement, ByVal names() As XName, ByVal repeat As XName, ByVal index As Integer, ByVal split As Boolean) As XElement
            Dim first As Integer = 0
            For Each item As XElement In parent.Elements().Where(Function(x) names.Contains(x.Name)).ToList()
                Dim count As Integer = If(item.Attribute(repeat) Is Nothing, 1, CInt(item.Attribute(repeat).Value))
                If index < first + count Then
                    If Not split OrElse count = 1 Then Return item
                    Dim before As Integer = index - first, after As Integer = first + count - index - 1
                    If before > 0 Then item.AddBeforeSelf(Repeated(item, repeat, before))
                    If after > 0 Then item.AddAfterSelf(Repeated(item, repeat, after))
                    item.SetAttributeValue(repeat, Nothing)
                    Return item
                End If
                first += count
            Next
            If Not split Then Return Nothing
            Do While first <= index
                parent.Add(New XElement(names(0)))
                first += 1
            Loop
            Return parent.Elements(names(0)).Last()
        End Function

        Private Shared Function Repeated(ByVal item As XElement, ByVal repeat As XName, ByVal count As Integer) As XElement
            Dim copy As New XElement(item)
            copy.SetAttributeValue(repeat, If(count > 1, CStr(count), Nothing))
            Return copy
        End Function

        Friend Function CellElement(ByVal column As Integer, ByVal row As Integer, ByVal split As Boolean) As XElement
            Dim t As XNamespace = SpreadsheetDocument.Table
            Dim rowElement As XElement = Locate(_table, {t + "table-row"}, t + "number-rows-repeated", row, split)
            If rowElement Is Nothing Then Return Nothing
            Return Locate(rowElement, {t + "table-cell", t + "covered-table-cell"}, t + "number-columns-repeated", column, split)
        End Function

        Friend Sub Changed()
            _document.Modified = True
        End Sub
    End Class

    Public Class Cell
        Private ReadOnly _sheet As Sheet
        Private ReadOnly _column, _row As Integer

        Friend Sub New(ByVal sheet As Sheet, ByVal column As Integer, ByVal row As Integer)
            _sheet = sheet
            _column = column
            _row = row
        End Sub

        ''' <summary>The cell's text, its paragraphs one a line.</summary>
        Public Property [String] As String
            Get
                Dim element As XElement = _sheet.CellElement(_column, _row, False)
                If element Is Nothing Then Return ""
                ' Spaces written as text:s elements, tabs and line breaks inside a paragraph are
                ' lost here, while the suite's getString renders them.
                Return String.Join(vbLf, element.Elements(SpreadsheetDocument.Text + "p").Select(Function(p) p.Value))
            End Get
            Set(ByVal value As String)
                Dim element As XElement = _sheet.CellElement(_column, _row, True)
                Dim office As XNamespace = SpreadsheetDocument.Office
                element.Nodes().Remove()
                element.Attributes().Where(Function(a) a.Name.LocalName.StartsWith("value") OrElse a.Name.LocalName.EndsWith("value")).Remove()
                If value <> "" Then
                    element.SetAttributeValue(office + "value-type", "string")
                    element.Add(New XElement(SpreadsheetDocument.Text + "p", value))
                End If
                _sheet.Changed()
            End Set
        End Property
    End Class

End Namespace
