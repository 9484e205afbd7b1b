Option Strict On
Option Explicit On

Imports System.Globalization

''' <summary>
''' EXIF data of one JPEG or TIFF picture, read once from the file's TIFF structure (IFD0, the EXIF
''' and the GPS directory). Every property is text and "" when the picture lacks the field;
''' isLoaded is False when the file is no JPEG or TIFF or cannot be read. The property names are the
''' ones the language file lists for the EXIF export.
''' </summary>
''' <remarks>
''' System.Drawing's PropertyItems is not used: under Mono it is empty for a picture read from a
''' stream and keeps the file's byte order.
''' </remarks>
Public Class clsEXIF
    Implements IDisposable

    ''' <summary>
    ''' Text entries (TIFF type 2) keyed by tag number alone, so a tag met again in a later
    ''' directory replaces the earlier value.
    ''' </summary>
    Private _texts As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Numeric entries keyed by tag number, each holding up to 16 values, so a three-part GPS
    ''' coordinate keeps all its parts. Only GetDegrees reads past element 0.
    ''' </summary>
    Private _numbers As New Dictionary(Of Integer, Double())
    ''' <summary>
    ''' Set from the JPEG frame header when one is found, else from the size tags after parsing.
    ''' Stays "" when neither exists.
    ''' </summary>
    Private _width As String = ""
    Private _height As String = ""
    Private _isLoaded As Boolean

    ''' <summary>
    ''' Reads the first four bytes to tell JPEG from TIFF, collects the TIFF block, then parses it.
    ''' A short file or unknown signature leaves through Exit Sub before isLoaded is set. Any
    ''' exception from a malformed structure is caught, so in both cases isLoaded stays False.
    ''' </summary>
    Public Sub New(ByVal strPath As String)
        Dim b(3) As Byte
        Dim tiff() As Byte = Nothing
        Try
            Using fs As New IO.FileStream(strPath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                ' Exit Sub inside Using still closes the stream; _isLoaded keeps its default
                ' False.
                If fs.Read(b, 0, 4) < 4 Then Exit Sub
                If b(0) = &HFF AndAlso b(1) = &HD8 Then
                    ' JPEG: walk the segments up to the frame header (size) or the scan.
                    fs.Seek(2, IO.SeekOrigin.Begin)
                    ' Each pass reads a marker byte pair and its big-endian length, which counts
                    ' the two length bytes. A first byte other than FF ends the walk.
                    Do While fs.Read(b, 0, 4) = 4 AndAlso b(0) = &HFF
                        Dim marker As Integer = b(1)
                        Dim length As Integer = (CInt(b(2)) << 8) Or b(3)
                        ' Start of scan or end of image ends the header area. A length below 2
                        ' could not even cover its own length field and would give a negative
                        ' array bound.
                        If marker = &HDA OrElse marker = &HD9 OrElse length < 2 Then Exit Do
                        ' The upper bound length-3 gives length-2 bytes, the payload after the
                        ' length field. For example, length 16 gives 14 bytes.
                        Dim seg(length - 3) As Byte
                        If fs.Read(seg, 0, seg.Length) < seg.Length Then Exit Do
                        ' Only the first APP1 segment starting with "Exif" and two nulls is kept.
                        ' Its 6-byte identifier is dropped so that tiff starts at the byte-order
                        ' mark, which every IFD offset is counted from.
                        If marker = &HE1 AndAlso tiff Is Nothing AndAlso seg.Length > 14 AndAlso Text.Encoding.ASCII.GetString(seg, 0, 6) = "Exif" & Chr(0) & Chr(0) Then
                            tiff = seg.Skip(6).ToArray()
                        ElseIf marker >= &HC0 AndAlso marker <= &HCF AndAlso marker <> &HC4 AndAlso marker <> &HC8 AndAlso marker <> &HCC AndAlso seg.Length >= 5 Then
                            ' Precision byte first, then height and width, each big-endian. For
                            ' example, bytes 08 01 E0 02 80 give height 480 and width 640.
                            _height = ((CInt(seg(1)) << 8) Or seg(2)).ToString(CultureInfo.InvariantCulture)
                            _width = ((CInt(seg(3)) << 8) Or seg(4)).ToString(CultureInfo.InvariantCulture)
                            ' Stops once the size is known, so EXIF is only looked for in segments
                            ' before the frame header.
                            Exit Do
                        End If
                    Loop
                ElseIf (b(0) = &H49 AndAlso b(1) = &H49) OrElse (b(0) = &H4D AndAlso b(1) = &H4D) Then
                    ' TIFF: the whole file is the structure.
                    tiff = New Byte(CInt(fs.Length) - 1) {}
                    ' For TIFF the file offsets equal array indexes, since the array starts at
                    ' byte 0.
                    fs.Seek(0, IO.SeekOrigin.Begin)
                    fs.Read(tiff, 0, tiff.Length)
                Else
                    Exit Sub
                End If
            End Using
            ' Fewer than 8 bytes cannot hold the byte-order mark, the magic number and the first
            ' IFD offset.
            If tiff IsNot Nothing AndAlso tiff.Length >= 8 Then
                ' Only the first byte is tested. "II" means little-endian; anything else is read
                ' big-endian.
                Dim le As Boolean = (tiff(0) = &H49)
                ' Bytes 4 to 7 point at IFD0. Only this call follows the EXIF and GPS pointers, so
                ' no deeper nesting is read.
                ReadIFD(tiff, CInt(U32(tiff, 4, le)), le, True)
            End If
            ' The inner GetNumber result is the outer default: tag A002 wins over tag 100, and the
            ' frame header size wins over both.
            If _width = "" Then _width = GetNumber(&HA002, GetNumber(&H100, ""))
            If _height = "" Then _height = GetNumber(&HA003, GetNumber(&H101, ""))
            ' Also reached when no EXIF block was found, leaving every property "" except perhaps
            ' the size.
            _isLoaded = True
        Catch ex As Exception
            _isLoaded = False
        End Try
    End Sub

    Public ReadOnly Property isLoaded() As Boolean
        Get
            Return _isLoaded
        End Get
    End Property

    ''' <summary>
    ''' Empties only the dictionaries: tag-based properties then return "", while Width and Height
    ''' keep their strings.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _texts.Clear()
        _numbers.Clear()
    End Sub

#Region "Fields"
    Public ReadOnly Property Make() As String
        Get
            Return GetText(&H10F)
        End Get
    End Property

    Public ReadOnly Property Model() As String
        Get
            Return GetText(&H110)
        End Get
    End Property

    Public ReadOnly Property Software() As String
        Get
            Return GetText(&H131)
        End Get
    End Property

    ''' <summary>Date of the last change, "yyyy:MM:dd HH:mm:ss".</summary>
    Public ReadOnly Property DateTime() As String
        Get
            Return GetText(&H132)
        End Get
    End Property

    ''' <summary>Date taken, as the EXIF text "yyyy:MM:dd HH:mm:ss".</summary>
    Public ReadOnly Property DateTimeOriginal() As String
        Get
            Return GetText(&H9003)
        End Get
    End Property

    ''' <summary>Seconds, as "1/125" below one second, else as a number.</summary>
    Public ReadOnly Property ExposureTime() As String
        Get
            ' A rational with a zero denominator is stored as 0 by ReadIFD, so it yields "" here
            ' too.
            If Not _numbers.ContainsKey(&H829A) OrElse _numbers(&H829A)(0) <= 0 Then Return ""
            Dim v As Double = _numbers(&H829A)(0)
            ' Below one second the reciprocal is rounded: 0.008 gives "1/125"; 2.5 seconds gives
            ' "2.5".
            If v < 1 Then Return "1/" & Math.Round(1 / v).ToString(CultureInfo.InvariantCulture)
            Return v.ToString("0.##", CultureInfo.InvariantCulture)
        End Get
    End Property

    Public ReadOnly Property FNumber() As String
        Get
            ' Rational 28/10 is formatted as "2.8"; at most two decimals are kept.
            Return GetNumber(&H829D, "")
        End Get
    End Property

    Public ReadOnly Property ISOSpeedRatings() As String
        Get
            Return GetNumber(&H8827, "")
        End Get
    End Property

    ''' <summary>Millimetres.</summary>
    Public ReadOnly Property FocalLength() As String
        Get
            Return GetNumber(&H920A, "")
        End Get
    End Property

    ''' <summary>The EXIF flash code (odd = fired).</summary>
    Public ReadOnly Property Flash() As String
        Get
            Return GetNumber(&H9209, "")
        End Get
    End Property

    ''' <summary>The EXIF orientation code 1-8.</summary>
    Public ReadOnly Property Orientation() As String
        Get
            Return GetNumber(&H112, "")
        End Get
    End Property

    ''' <summary>Pixels.</summary>
    Public ReadOnly Property Width() As String
        Get
            Return _width
        End Get
    End Property

    Public ReadOnly Property Height() As String
        Get
            Return _height
        End Get
    End Property

    ''' <summary>Decimal degrees, negative in the south, e.g. "48.858222".</summary>
    Public ReadOnly Property GPSLatitude() As String
        Get
            ' The reference tag is read as text, compared after ToUpperInvariant, so "s" also
            ' negates.
            Return GetDegrees(&H2, &H1, "S")
        End Get
    End Property

    ''' <summary>Decimal degrees, negative in the west.</summary>
    Public ReadOnly Property GPSLongitude() As String
        Get
            Return GetDegrees(&H4, &H3, "W")
        End Get
    End Property

    ''' <summary>Metres, negative below sea level.</summary>
    Public ReadOnly Property GPSAltitude() As String
        Get
            If Not _numbers.ContainsKey(&H6) Then Return ""
            Dim v As Double = _numbers(&H6)(0)
            ' A reference value of 1 flips the sign: 123.4 becomes "-123.4".
            If _numbers.ContainsKey(&H5) AndAlso _numbers(&H5)(0) = 1 Then v = -v
            Return v.ToString("0.##", CultureInfo.InvariantCulture)
        End Get
    End Property
#End Region

#Region "Reading"
    Private Function GetText(ByVal tag As Integer) As String
        Return If(_texts.ContainsKey(tag), _texts(tag), "")
    End Function

    Private Function GetNumber(ByVal tag As Integer, ByVal strDefault As String) As String
        If Not _numbers.ContainsKey(tag) Then Return strDefault
        ' Only the first value of a multi-value entry is shown.
        Return _numbers(tag)(0).ToString("0.##", CultureInfo.InvariantCulture)
    End Function

    Private Function GetDegrees(ByVal tag As Integer, ByVal refTag As Integer, ByVal negativeRef As String) As String
        If Not _numbers.ContainsKey(tag) Then Return ""
        Dim v() As Double = _numbers(tag)
        Dim value As Double = 0
        ' Up to three values are divided by 1, 60 and 3600: 48, 51, 29.6 give 48 + 0.85 +
        ' 0.0082222, rounded to "48.858222".
        For i As Integer = 0 To Math.Min(2, v.Length - 1)
            value += v(i) / Math.Pow(60, i)
        Next
        If GetText(refTag).ToUpperInvariant() = negativeRef Then value = -value
        Return Math.Round(value, 6).ToString("0.######", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Reads one TIFF directory; from IFD0 it follows the EXIF and GPS directories.</summary>
    Private Sub ReadIFD(ByVal t() As Byte, ByVal offset As Integer, ByVal le As Boolean, ByVal blnFollow As Boolean)
        ' Rejects a zero pointer or one inside the 8-byte header, and any directory whose entry
        ' count lies past the data.
        If offset < 8 OrElse offset + 2 > t.Length Then Exit Sub
        ' Byte size of each TIFF field type 1 to 10; index 0 is unused.
        Dim sizes() As Integer = {0, 1, 1, 2, 4, 8, 1, 1, 2, 4, 8}
        For i As Integer = 0 To CInt(U16(t, offset, le)) - 1
            Dim e As Integer = offset + 2 + i * 12
            ' A directory cut short by the end of the data ends the loop rather than reading past
            ' it.
            If e + 12 > t.Length Then Exit For
            Dim tag As Integer = U16(t, e, le)
            Dim type As Integer = U16(t, e + 2, le)
            Dim count As Long = U32(t, e + 4, le)
            ' Limiting count to 65535 keeps count times 8 well inside Integer range.
            If type < 1 OrElse type > 10 OrElse count < 1 OrElse count > 65535 Then Continue For
            Dim size As Integer = CInt(count) * sizes(type)
            ' Values of up to 4 bytes sit inline in the entry's value field; larger ones are at
            ' the offset stored there. One SHORT is inline, one RATIONAL uses an offset.
            Dim pos As Long = If(size <= 4, e + 8, U32(t, e + 8, le))
            If pos + size > t.Length Then Continue For

            If type = 2 Then
                ' Decoded as UTF-8 and cut at the first null, so trailing padding is dropped.
                Dim s As String = Text.Encoding.UTF8.GetString(t, CInt(pos), size)
                If s.IndexOf(Chr(0)) >= 0 Then s = s.Substring(0, s.IndexOf(Chr(0)))
                _texts(tag) = s.Trim()
            ElseIf count <= 16 AndAlso (type = 1 OrElse type = 3 OrElse type = 4 OrElse type = 5) Then
                ' The fields read here are bytes, shorts, longs and (unsigned) rationals.
                Dim v(CInt(count) - 1) As Double
                For k As Integer = 0 To v.Length - 1
                    Dim p As Integer = CInt(pos) + k * sizes(type)
                    Select Case type
                        Case 1 : v(k) = t(p)
                        Case 3 : v(k) = U16(t, p, le)
                        Case 4 : v(k) = U32(t, p, le)
                        Case 5
                            Dim d As Double = U32(t, p + 4, le)
                            ' Numerator over unsigned denominator: 1 and 125 give 0.008; a
                            ' denominator of 0 gives 0 instead of infinity.
                            v(k) = If(d = 0, 0, U32(t, p, le) / d)
                    End Select
                Next
                ' Other types, or counts above 16, are not stored at all.
                _numbers(tag) = v
            End If

            ' The pointer entries themselves are also stored as numbers above. Since offsets come
            ' from the value field, a SHORT pointer is read with U16.
            If blnFollow AndAlso (tag = &H8769 OrElse tag = &H8825) AndAlso (type = 4 OrElse type = 3) Then
                ' Passing False means a pointer inside the EXIF or GPS directory is never
                ' followed, so a directory pointing back cannot recurse.
                ReadIFD(t, CInt(If(type = 4, U32(t, e + 8, le), U16(t, e + 8, le))), le, False)
            End If
        Next
    End Sub

    Private Shared Function U16(ByVal t() As Byte, ByVal p As Integer, ByVal le As Boolean) As Integer
        ' Bytes 01 02 give 513 little-endian and 258 big-endian.
        Return If(le, CInt(t(p)) Or (CInt(t(p + 1)) << 8), (CInt(t(p)) << 8) Or CInt(t(p + 1)))
    End Function

    Private Shared Function U32(ByVal t() As Byte, ByVal p As Integer, ByVal le As Boolean) As Long
        ' Returns Long so that values of 2^31 and above stay positive.
        If le Then Return CLng(t(p)) Or (CLng(t(p + 1)) << 8) Or (CLng(t(p + 2)) << 16) Or (CLng(t(p + 3)) << 24)
        Return (CLng(t(p)) << 24) Or (CLng(t(p + 1)) << 16) Or (CLng(t(p + 2)) << 8) Or CLng(t(p + 3))
    End Function
#End Region

End Class
