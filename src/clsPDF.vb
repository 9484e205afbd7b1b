Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Text

''' <summary>
''' Writes a PDF file page by page: text in the standard Helvetica fonts (WinAnsi) and JPEG images.
''' Positions are in PDFUnit and measured from the top left corner of the page; PageWidth and
''' PageHeight are in points. Objects go to the file as they are made; the page tree, catalog,
''' info, xref and trailer follow in endDoc.
''' </summary>
Public Class clsPDF
    Implements IDisposable

    Public Enum PDFUnits
        UNIT_PT = 0
        UNIT_MM = 1
    End Enum
    ''' <summary>
    ''' The values are the codes that the paper list and the picture profiles hold. pdfUser is a
    ''' size typed by the user; -1 is also what a missing profile value reads as.
    ''' </summary>
    Public Enum pdfPaperSizes
        pdfUser = -1
        pdfA3 = 3
        pdfA4 = 4
        pdfA5 = 5
        pdfLetter = 10
        pdfLegal = 11
    End Enum
    Public Enum pdfOrientations
        pdfPortrait = 0
    End Enum
    Public Enum pdfFontNames
        FONT_ARIAL = 0
    End Enum
    Public Enum pdfFontStyles
        FONT_NORMAL = 0
        FONT_BOLD = 1
    End Enum

    Public Property PDFFileName As String = ""
    Public Property PDFTitle As String = ""
    Public Property PDFAuthor As String = ""
    Public Property PDFCreator As String = ""
    Public Property PDFSubject As String = ""
    ''' <summary>
    ''' Page size in points. Set directly it is a user size; PaperSize loads it from the table.
    ''' </summary>
    Public Property PageWidth As Double
    Public Property PageHeight As Double
    Public Property Orientation As pdfOrientations = pdfOrientations.pdfPortrait

    Private m_enmUnit As PDFUnits = PDFUnits.UNIT_PT
    Private m_dblConvFactor As Double = 1
    Private m_enmPaperSize As pdfPaperSizes

    Private m_objFile As FileStream
    ''' <summary>
    ''' File offset of each object, indexed by object number. 1 is the catalog and 2 the page tree;
    ''' both are written last.
    ''' </summary>
    Private m_lngOffsets As New List(Of Long)
    Private m_intPageObjects As New List(Of Integer)
    Private m_intPageCount As Integer
    ''' <summary>
    ''' Content and image resources of the open page; Nothing while no page is open.
    ''' </summary>
    Private m_sbContent As StringBuilder
    Private m_sbImages As StringBuilder
    Private m_dblOpenPageHeight As Double
    Private m_dblOpenPageWidth As Double
    Private m_intImageCount As Integer
    ''' <summary>
    ''' Font object per style, 0 until it is written.
    ''' </summary>
    Private m_intFontObjects(1) As Integer
    Private m_enmFontStyle As pdfFontStyles = pdfFontStyles.FONT_NORMAL
    Private m_dblFontSize As Double = 10

    Public Sub New()
        PaperSize = pdfPaperSizes.pdfA4
    End Sub

    Public Property PDFUnit As PDFUnits
        Get
            Return m_enmUnit
        End Get
        Set(ByVal value As PDFUnits)
            m_enmUnit = value
            m_dblConvFactor = If(value = PDFUnits.UNIT_MM, 72 / 25.4, 1)
        End Set
    End Property
    ''' <summary>
    ''' Points per PDFUnit.
    ''' </summary>
    Public ReadOnly Property PDFConvFactor As Double
        Get
            Return m_dblConvFactor
        End Get
    End Property

    Public Property PaperSize As pdfPaperSizes
        Get
            Return m_enmPaperSize
        End Get
        Set(ByVal value As pdfPaperSizes)
            Dim dblW, dblH As Double ' mm
            m_enmPaperSize = value
            Select Case value
                Case pdfPaperSizes.pdfA3 : dblW = 297 : dblH = 420
                Case pdfPaperSizes.pdfA4 : dblW = 210 : dblH = 297
                Case pdfPaperSizes.pdfA5 : dblW = 148 : dblH = 210
                Case pdfPaperSizes.pdfLetter : dblW = 215.9 : dblH = 279.4
                Case pdfPaperSizes.pdfLegal : dblW = 215.9 : dblH = 355.6
                Case Else : Return ' pdfUser keeps the sizes set by the caller
            End Select
            PageWidth = dblW * 72 / 25.4
            PageHeight = dblH * 72 / 25.4
        End Set
    End Property

    ''' <summary>
    ''' Pages begun so far, the open one included.
    ''' </summary>
    Public ReadOnly Property PageCount As Integer
        Get
            Return m_intPageCount
        End Get
    End Property

    ''' <summary>
    ''' Creates PDFFileName and opens page 1.
    ''' </summary>
    Public Sub beginDoc()
        m_objFile = New FileStream(PDFFileName, FileMode.Create, FileAccess.Write)
        m_lngOffsets.AddRange(New Long() {0, 0, 0}) ' object 0 (free), catalog and page tree
        writeText("%PDF-1.4" & vbLf & "%")
        writeBytes(New Byte() {&HE2, &HE3, &HCF, &HD3, &HA})
        beginPage()
    End Sub

    ''' <summary>
    ''' Opens a new page with the current PageWidth and PageHeight.
    ''' </summary>
    Public Sub beginPage()
        m_sbContent = New StringBuilder
        m_sbImages = New StringBuilder
        m_dblOpenPageWidth = PageWidth
        m_dblOpenPageHeight = PageHeight
        m_intPageCount += 1
    End Sub

    Public Sub endPage()
        Dim strFonts As String = ""
        For i As Integer = 0 To m_intFontObjects.Length - 1
            If m_intFontObjects(i) <> 0 Then strFonts &= "/F" & (i + 1).ToString & " " & m_intFontObjects(i).ToString & " 0 R "
        Next
        Dim intContent As Integer = writeObject(0, "", Encoding.ASCII.GetBytes(m_sbContent.ToString))
        m_intPageObjects.Add(writeObject(0, "/Type /Page /Parent 2 0 R /MediaBox [0 0 " & num(m_dblOpenPageWidth) & " " & num(m_dblOpenPageHeight) & "]" &
            " /Resources << /ProcSet [/PDF /Text /ImageB /ImageC] /Font << " & strFonts & ">> /XObject << " & m_sbImages.ToString & ">> >>" &
            " /Contents " & intContent.ToString & " 0 R"))
        m_sbContent = Nothing
        m_sbImages = Nothing
    End Sub

    ''' <summary>
    ''' Closes the open page, writes the page tree, catalog, info, xref and trailer, and closes the
    ''' file.
    ''' </summary>
    Public Sub endDoc()
        endPage()
        Dim strKids As New StringBuilder
        For Each intPage As Integer In m_intPageObjects
            strKids.Append(intPage.ToString).Append(" 0 R ")
        Next
        writeObject(2, "/Type /Pages /Kids [" & strKids.ToString & "] /Count " & m_intPageObjects.Count.ToString)
        writeObject(1, "/Type /Catalog /Pages 2 0 R")
        Dim intInfo As Integer = writeObject(0, "/Title " & textString(PDFTitle) & " /Author " & textString(PDFAuthor) &
            " /Creator " & textString(PDFCreator) & " /Subject " & textString(PDFSubject) &
            " /CreationDate (D:" & Now.ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture) & ")")

        Dim lngXref As Long = m_objFile.Position
        Dim sbXref As New StringBuilder
        sbXref.Append("xref" & vbLf & "0 " & m_lngOffsets.Count.ToString & vbLf & "0000000000 65535 f " & vbLf)
        For i As Integer = 1 To m_lngOffsets.Count - 1
            sbXref.Append(m_lngOffsets(i).ToString("0000000000", CultureInfo.InvariantCulture) & " 00000 n " & vbLf)
        Next
        sbXref.Append("trailer" & vbLf & "<< /Size " & m_lngOffsets.Count.ToString & " /Root 1 0 R /Info " & intInfo.ToString & " 0 R >>" & vbLf)
        sbXref.Append("startxref" & vbLf & lngXref.ToString & vbLf & "%%EOF" & vbLf)
        writeText(sbXref.ToString)
        Dispose()
    End Sub

    ''' <summary>
    ''' Selects the font for the following printText calls; size in points.
    ''' </summary>
    Public Sub setPDFFont(ByVal fontName As pdfFontNames, ByVal size As Double, ByVal style As pdfFontStyles)
        m_enmFontStyle = style
        m_dblFontSize = size
    End Sub

    ''' <summary>
    ''' Prints one line with its baseline at y, measured from the top of the page.
    ''' </summary>
    Public Sub printText(ByVal text As String, ByVal x As Double, ByVal y As Double)
        Dim intStyle As Integer = CInt(m_enmFontStyle)
        If m_intFontObjects(intStyle) = 0 Then
            m_intFontObjects(intStyle) = writeObject(0, "/Type /Font /Subtype /Type1 /BaseFont /" &
                If(m_enmFontStyle = pdfFontStyles.FONT_BOLD, "Helvetica-Bold", "Helvetica") & " /Encoding /WinAnsiEncoding")
        End If
        m_sbContent.Append("BT /F" & (intStyle + 1).ToString & " " & num(m_dblFontSize) & " Tf " &
            num(x * m_dblConvFactor) & " " & num(m_dblOpenPageHeight - y * m_dblConvFactor) & " Td (")
        For Each bytChar As Byte In Encoding.GetEncoding(1252).GetBytes(text)
            If bytChar < 32 Or bytChar > 126 Then
                m_sbContent.Append("\" & Convert.ToString(bytChar, 8).PadLeft(3, "0"c))
            ElseIf bytChar = 40 Or bytChar = 41 Or bytChar = 92 Then ' ( ) \
                m_sbContent.Append("\" & ChrW(bytChar))
            Else
                m_sbContent.Append(ChrW(bytChar))
            End If
        Next
        m_sbContent.Append(") Tj ET" & vbLf)
    End Sub

    ''' <summary>
    ''' Places the JPEG in ms (an RGB picture) at its pixel size at 300 dpi, with its top left
    ''' corner at x, y. The caller passes no size (0, 0) and no name.
    ''' </summary>
    Public Sub printImage(ByVal ms As MemoryStream, ByVal x As Double, ByVal y As Double, ByVal width As Double, ByVal height As Double, ByVal name As String)
        Dim bytJpeg() As Byte = ms.ToArray()
        Dim intPxWidth, intPxHeight As Integer
        Using objImage As Image = Image.FromStream(New MemoryStream(bytJpeg))
            intPxWidth = objImage.Width
            intPxHeight = objImage.Height
        End Using
        Dim dblWidth As Double = intPxWidth * 72 / 300
        Dim dblHeight As Double = intPxHeight * 72 / 300

        m_intImageCount += 1
        Dim strName As String = "I" & m_intImageCount.ToString
        Dim intImage As Integer = writeObject(0, "/Type /XObject /Subtype /Image /Width " & intPxWidth.ToString & " /Height " & intPxHeight.ToString &
            " /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode", bytJpeg)
        m_sbImages.Append("/" & strName & " " & intImage.ToString & " 0 R ")
        m_sbContent.Append("q " & num(dblWidth) & " 0 0 " & num(dblHeight) & " " & num(x * m_dblConvFactor) & " " &
            num(m_dblOpenPageHeight - y * m_dblConvFactor - dblHeight) & " cm /" & strName & " Do Q" & vbLf)
    End Sub

    ''' <summary>
    ''' Closes the file if it is still open; a second call does nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If m_objFile IsNot Nothing Then
            m_objFile.Dispose()
            m_objFile = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Writes object number intObj (0 = the next free number) with the dictionary entries and, if
    ''' given, the stream data. Returns the number.
    ''' </summary>
    Private Function writeObject(ByVal intObj As Integer, ByVal strEntries As String, Optional ByVal bytStream() As Byte = Nothing) As Integer
        If intObj = 0 Then
            m_lngOffsets.Add(0)
            intObj = m_lngOffsets.Count - 1
        End If
        m_lngOffsets(intObj) = m_objFile.Position
        If bytStream Is Nothing Then
            writeText(intObj.ToString & " 0 obj" & vbLf & "<< " & strEntries & " >>" & vbLf & "endobj" & vbLf)
        Else
            writeText(intObj.ToString & " 0 obj" & vbLf & "<< " & strEntries & " /Length " & bytStream.Length.ToString & " >>" & vbLf & "stream" & vbLf)
            writeBytes(bytStream)
            writeText(vbLf & "endstream" & vbLf & "endobj" & vbLf)
        End If
        Return intObj
    End Function

    Private Sub writeText(ByVal strText As String)
        writeBytes(Encoding.ASCII.GetBytes(strText))
    End Sub
    Private Sub writeBytes(ByVal bytData() As Byte)
        m_objFile.Write(bytData, 0, bytData.Length)
    End Sub

    Private Shared Function num(ByVal dblValue As Double) As String
        Return dblValue.ToString("0.###", CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' A PDF text string in UTF-16BE hex, so any character survives.
    ''' </summary>
    Private Shared Function textString(ByVal strText As String) As String
        Dim sb As New StringBuilder("<FEFF")
        For Each c As Char In strText
            sb.Append(AscW(c).ToString("X4"))
        Next
        Return sb.Append(">").ToString
    End Function
End Class
