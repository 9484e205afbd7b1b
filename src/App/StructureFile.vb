Option Strict On
Option Explicit On

Imports CydeDor
Imports System.IO
Imports System.Xml

Namespace Global.App
    ''' <summary>
    ''' List files: the XML list of name structures (frmNameStructure), delimited text files read
    ''' into a ListView (frmNewNamesFromFile) and the delimited export of frmFileList.
    ''' </summary>
    Friend Module StructureFile

        ''' <summary>Element of one row in the XML list.</summary>
        Private Const XML_ROW As String = "Item"
        ''' <summary>Attribute of the root element that holds the value separator of the rows.</summary>
        Private Const XML_SEPARATOR As String = "separator"

        ''' <summary>
        ''' Writes the rows of lv to path as XML: a root element named root, whose attribute
        ''' "separator" holds valueSeparator, with one "Item" element per row holding the row's texts
        ''' (item text and sub-items) joined by valueSeparator.
        ''' </summary>
        Public Sub ExportListView(ByVal path As String, ByVal lv As ListView, ByVal root As String, ByVal valueSeparator As String)
            Dim document As New XmlDocument()
            Dim rootElement As XmlElement = document.CreateElement(XmlConvert.EncodeName(root))
            rootElement.SetAttribute(XML_SEPARATOR, valueSeparator)
            document.AppendChild(document.CreateXmlDeclaration("1.0", "utf-8", Nothing))
            document.AppendChild(rootElement)
            For Each item As ListViewItem In lv.Items
                Dim values As New List(Of String)
                For Each subItem As ListViewItem.ListViewSubItem In item.SubItems
                    values.Add(subItem.Text)
                Next
                rootElement.AppendChild(document.CreateElement(XML_ROW)).InnerText = String.Join(valueSeparator, values)
            Next
            document.Save(path)
        End Sub

        ''' <summary>
        ''' Reads a list written by ExportListView into lv, one item per row with the values as
        ''' item text and sub-items. The list is cleared first unless append is set. valueSeparator ""
        ''' takes the separator stored in the file. A missing file leaves the list empty.
        ''' </summary>
        Public Sub ImportListView(ByVal path As String, ByVal append As Boolean, ByVal lv As ListView, ByVal valueSeparator As String)
            If Not append Then lv.Items.Clear()
            If Not File.Exists(path) Then Exit Sub
            Dim document As New XmlDocument()
            document.Load(path)
            If valueSeparator = "" Then valueSeparator = document.DocumentElement.GetAttribute(XML_SEPARATOR)
            For Each row As XmlNode In document.DocumentElement.SelectNodes(XML_ROW)
                Dim values() As String = If(valueSeparator = "", New String() {row.InnerText}, row.InnerText.Split(New String() {valueSeparator}, StringSplitOptions.None))
                lv.Items.Add(New ListViewItem(values))
            Next
        End Sub

        ''' <summary>
        ''' The separator of a delimited file: whichever of "|", Tab and "," its first line holds most
        ''' often ("" when none).
        ''' </summary>
        Public Function GetSeparator(ByVal path As String) As String
            Dim firstLine As String
            Dim best As String = ""
            Dim bestCount As Integer = 0
            Using reader As New StreamReader(path, True)
                firstLine = reader.ReadLine()
            End Using
            If firstLine Is Nothing Then Return ""
            For Each candidate As String In New String() {"|", vbTab, ","}
                Dim count As Integer = firstLine.Split(candidate(0)).Length - 1
                If count > bestCount Then
                    best = candidate
                    bestCount = count
                End If
            Next
            Return best
        End Function

        ''' <summary>
        ''' Reads a delimited file into lv: one item per line, the fields (split at separator, quoted
        ''' fields allowed) as item text and sub-items; row 0 is the header line. separator "" keeps
        ''' each line as one field. The list is cleared first when clear is set.
        ''' </summary>
        Public Sub GetDelimitedFileContents(ByVal path As String, ByVal clear As Boolean, ByVal lv As ListView, ByVal separator As String)
            If clear Then lv.Items.Clear()
            If Not File.Exists(path) Then Exit Sub
            Using parser As New FileIO.TextFieldParser(path, Text.Encoding.UTF8, True)
                parser.TrimWhiteSpace = False
                If separator = "" Then
                    parser.TextFieldType = FileIO.FieldType.FixedWidth
                    parser.SetFieldWidths(-1)
                Else
                    parser.SetDelimiters(separator)
                    parser.HasFieldsEnclosedInQuotes = True
                End If
                Do Until parser.EndOfData
                    lv.Items.Add(New ListViewItem(parser.ReadFields()))
                Loop
            End Using
        End Sub

        ''' <summary>
        ''' Writes data (field, row) to path as delimited text: the header line first, then one line
        ''' per row. Nothing cells are written empty; fields holding the separator, a quote or a line
        ''' break are quoted.
        ''' </summary>
        Public Sub exportArray2CSVFile(ByVal path As String, ByVal data(,) As String, ByVal header() As String, ByVal separator As String)
            Using writer As New StreamWriter(path, False, Text.Encoding.UTF8)
                writer.WriteLine(String.Join(separator, Array.ConvertAll(header, Function(field) CsvField(field, separator))))
                For row As Integer = 0 To data.GetUpperBound(1)
                    Dim fields As New List(Of String)
                    For field As Integer = 0 To data.GetUpperBound(0)
                        fields.Add(CsvField(data(field, row), separator))
                    Next
                    writer.WriteLine(String.Join(separator, fields))
                Next
            End Using
        End Sub

        Private Function CsvField(ByVal value As String, ByVal separator As String) As String
            If value Is Nothing Then Return ""
            If (separator <> "" AndAlso value.Contains(separator)) OrElse value.Contains("""") OrElse value.Contains(vbCr) OrElse value.Contains(vbLf) Then
                Return """" & value.Replace("""", """""") & """"
            End If
            Return value
        End Function

    End Module
End Namespace
