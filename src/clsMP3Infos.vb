Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Text

''' <summary>
''' Tags and MPEG data of one MP3 file. Set FilePath, call getFileInfos (which first resets every
''' field, because one object serves many files), change the fields, then updateFileInfos writes
''' the ID3v1 (v1.1 with track) and ID3v2 tags. ID3v2 2.2 to 2.4 is read; a tag is written back in
''' its own version 2.3 or 2.4, keeping the frames this class does not handle (a new tag, or a 2.2
''' tag with only the handled frames, is written as 2.3). All text properties are "" when absent,
''' never Nothing.
''' </summary>
Public Class clsMP3Infos
    Implements IDisposable

    Public Enum ID3v2_Elements
        v2_Album
        v2_Artist
        v2_Comment
        v2_Composer
        v2_Copyright
        v2_Lyricist
        v2_OrgAlbum
        v2_OrgArtist
        v2_SongTitle
        v2_Track
        v2_Year
    End Enum

    ''' <summary>
    ''' A genre number: 0 to 148 are the standard ID3 genres, in the order of the genre combo items;
    ''' 255 means no genre.
    ''' </summary>
    Public Enum GenreConstants
        Unknown = 255
    End Enum

    ''' <summary>Frame IDs of the elements (2.3/2.4, and 2.2), in the order of ID3v2_Elements.</summary>
    Private Shared ReadOnly FrameIDs() As String = {"TALB", "TPE1", "COMM", "TCOM", "TCOP", "TEXT", "TOAL", "TOPE", "TIT2", "TRCK", "TYER"}
    Private Shared ReadOnly FrameIDs22() As String = {"TAL", "TP1", "COM", "TCM", "TCR", "TXT", "TOT", "TOA", "TT2", "TRK", "TYE"}
    Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Private _v2Major As Integer
    Private _v2(10) As String
    ''' <summary>Frames of the read tag that this class does not handle, kept as read.</summary>
    Private _v2Other As New List(Of Byte())

    Public Property FilePath As String = ""
    Public Property blnID3v1 As Boolean
    Public Property blnID3v2 As Boolean
    Public Property ID3_Album_v1 As String
    Public Property ID3_Artist_v1 As String
    Public Property ID3_Comment_v1 As String
    Public Property ID3_SongTitle_v1 As String
    ''' <summary>The v1.1 track, "" when none; its leading number is written when it is 1-255 ("3/12" gives 3).</summary>
    Public Property ID3_Track_v1 As String
    Public Property ID3_Year_v1 As String
    ''' <summary>The v1 genre number as text; "255" = none.</summary>
    Public Property ID3_Genre_v1 As String
    ''' <summary>The v2 genre: its number as text when it is a number, else its text; "" = none.</summary>
    Public Property ID3_Genre_v2 As String
    ''' <summary>Bytes of the whole file.</summary>
    Public Property FileSize As Long
    ''' <summary>Bytes of the audio data, without the tags.</summary>
    Public Property FileSizeRaw As Long
    ''' <summary>Hz.</summary>
    Public Property SamplingFrequency As Integer
    ''' <summary>Seconds.</summary>
    Public Property MP3_Length As Integer
    ''' <summary>kbit/s; the average for a VBR file.</summary>
    Public Property BitrateKB As Integer
    Public Property VersionText As String
    Public Property LayerText As String
    Public Property ChannelModeText As String
    Public Property EmphasisText As String
    Public Property BitrateVBR As Boolean
    Public Property Copyright As Boolean
    Public Property CRCProtected As Boolean

    Public Sub New()
        Reset()
    End Sub

    Private Sub Reset()
        blnID3v1 = False : blnID3v2 = False
        ID3_Album_v1 = "" : ID3_Artist_v1 = "" : ID3_Comment_v1 = "" : ID3_SongTitle_v1 = "" : ID3_Track_v1 = "" : ID3_Year_v1 = ""
        ID3_Genre_v1 = "255" : ID3_Genre_v2 = ""
        _v2Major = 0
        For i As Integer = 0 To _v2.Length - 1
            _v2(i) = ""
        Next
        _v2Other.Clear()
        FileSize = 0 : FileSizeRaw = 0 : SamplingFrequency = 0 : MP3_Length = 0 : BitrateKB = 0
        VersionText = "" : LayerText = "" : ChannelModeText = "" : EmphasisText = ""
        BitrateVBR = False : Copyright = False : CRCProtected = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reset()
    End Sub

    Public WriteOnly Property ID3_GenreID_v2() As GenreConstants
        Set(ByVal value As GenreConstants)
            ID3_Genre_v2 = If(value = GenreConstants.Unknown, "", CInt(value).ToString(CultureInfo.InvariantCulture))
        End Set
    End Property

    ''' <summary>The text of an ID3v2 frame; "" when absent. Setting "" removes the frame on write.</summary>
    Default Public Property ID3v2(ByVal e As ID3v2_Elements) As String
        Get
            Return _v2(CInt(e))
        End Get
        Set(ByVal value As String)
            _v2(CInt(e)) = value
        End Set
    End Property

#Region "Reading"
    ''' <summary>Reads the tags and the first MPEG frame of FilePath; False when the file cannot be read.</summary>
    Public Function getFileInfos() As Boolean
        Reset()
        Try
            Using fs As New IO.FileStream(FilePath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                Dim v1Size, v2Size As Integer
                FileSize = fs.Length

                If fs.Length >= 128 Then
                    Dim t(127) As Byte
                    fs.Seek(-128, IO.SeekOrigin.End)
                    fs.Read(t, 0, 128)
                    If t(0) = 84 AndAlso t(1) = 65 AndAlso t(2) = 71 Then   ' "TAG"
                        ParseV1(t)
                        v1Size = 128
                    End If
                End If

                fs.Seek(0, IO.SeekOrigin.Begin)
                Dim h(9) As Byte
                If fs.Read(h, 0, 10) = 10 AndAlso IsV2Header(h) Then
                    Dim body(SyncSafe(h, 6) - 1) As Byte
                    fs.Read(body, 0, body.Length)
                    v2Size = V2TagSize(h)
                    ParseV2(h(3), h(5), body)
                End If

                FileSizeRaw = Math.Max(0, FileSize - v1Size - v2Size)
                If FileSize > v2Size Then
                    fs.Seek(v2Size, IO.SeekOrigin.Begin)
                    Dim buf(CInt(Math.Min(65536, FileSize - v2Size)) - 1) As Byte
                    fs.Read(buf, 0, buf.Length)
                    ParseMpeg(buf)
                End If
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub ParseV1(ByVal t() As Byte)
        blnID3v1 = True
        ID3_SongTitle_v1 = V1Text(t, 3, 30)
        ID3_Artist_v1 = V1Text(t, 33, 30)
        ID3_Album_v1 = V1Text(t, 63, 30)
        ID3_Year_v1 = V1Text(t, 93, 4)
        If t(125) = 0 AndAlso t(126) <> 0 Then      ' v1.1: byte 126 holds the track
            ID3_Comment_v1 = V1Text(t, 97, 28)
            ID3_Track_v1 = t(126).ToString(CultureInfo.InvariantCulture)
        Else
            ID3_Comment_v1 = V1Text(t, 97, 30)
        End If
        ID3_Genre_v1 = t(127).ToString(CultureInfo.InvariantCulture)
    End Sub

    Private Shared Function V1Text(ByVal t() As Byte, ByVal offset As Integer, ByVal length As Integer) As String
        Return Decode(0, t, offset, length).TrimEnd(" "c)
    End Function

    Private Sub ParseV2(ByVal major As Integer, ByVal flags As Integer, ByVal body() As Byte)
        Dim pos, size, hdrLen As Integer
        Dim id As String
        Dim data() As Byte

        blnID3v2 = True
        _v2Major = major
        If (flags And &H80) <> 0 AndAlso major < 4 Then body = RemoveUnsync(body)
        If (flags And &H40) <> 0 AndAlso body.Length >= 4 Then  ' extended header
            pos = If(major = 3, 4 + BE32(body, 0), If(major = 4, SyncSafe(body, 0), 0))
        End If
        hdrLen = If(major = 2, 6, 10)

        Do While pos >= 0 AndAlso pos + hdrLen <= body.Length AndAlso body(pos) <> 0
            id = Latin1.GetString(body, pos, If(major = 2, 3, 4))
            size = If(major = 2, BE24(body, pos + 3), If(major = 3, BE32(body, pos + 4), SyncSafe(body, pos + 4)))
            If size < 0 OrElse pos + hdrLen + size > body.Length Then Exit Do
            data = New Byte(size - 1) {}
            Array.Copy(body, pos + hdrLen, data, 0, size)
            ' Compressed or encrypted frames are only kept.
            Dim plain As Boolean = major = 2 OrElse (major = 3 AndAlso (body(pos + 9) And &HC0) = 0) OrElse (major = 4 AndAlso (body(pos + 9) And &HC) = 0)
            If plain AndAlso major = 4 Then
                If (body(pos + 9) And &H2) <> 0 Then data = RemoveUnsync(data)
                If (body(pos + 9) And &H1) <> 0 AndAlso data.Length >= 4 Then data = data.Skip(4).ToArray()
            End If
            If Not (plain AndAlso ReadFrame(id, data, major)) AndAlso major > 2 Then
                Dim raw(hdrLen + size - 1) As Byte
                Array.Copy(body, pos, raw, 0, raw.Length)
                _v2Other.Add(raw)
            End If
            pos += hdrLen + size
        Loop
    End Sub

    ''' <summary>Takes a frame this class handles; False for any other frame.</summary>
    Private Function ReadFrame(ByVal id As String, ByVal data() As Byte, ByVal major As Integer) As Boolean
        Dim index As Integer = Array.IndexOf(If(major = 2, FrameIDs22, FrameIDs), id)
        Dim isGenre As Boolean = (id = "TCON" OrElse id = "TCO")
        If id = "TDRC" Then index = ID3v2_Elements.v2_Year
        If index < 0 AndAlso Not isGenre Then Return False
        If data.Length = 0 Then Return True
        If isGenre Then
            ID3_Genre_v2 = GenreNumber(Decode(data(0), data, 1, data.Length - 1))
            Return True
        End If
        If index = ID3v2_Elements.v2_Comment Then
            ' Only the comment without a description; others (e.g. player data) are kept as they are.
            Dim textStart As Integer = TextEnd(data(0), data, 4)
            If textStart > 4 AndAlso Decode(data(0), data, 4, textStart - 4) <> "" Then Return False
            _v2(index) = Decode(data(0), data, textStart, data.Length - textStart)
        ElseIf _v2(index) = "" Then
            _v2(index) = Decode(data(0), data, 1, data.Length - 1)
        End If
        Return True
    End Function

    ''' <summary>A genre text "(17)" (a name may follow) as "17"; any other text as it is.</summary>
    Private Shared Function GenreNumber(ByVal strGenre As String) As String
        Dim s As String = strGenre.Trim()
        If s.StartsWith("(") AndAlso s.IndexOf(")"c) > 1 AndAlso IsNumeric(s.Substring(1, s.IndexOf(")"c) - 1)) Then
            s = s.Substring(1, s.IndexOf(")"c) - 1)
        End If
        Return s
    End Function

    Private Sub ParseMpeg(ByVal buf() As Byte)
        Dim bitrates(,) As Integer = {
            {32, 64, 96, 128, 160, 192, 224, 256, 288, 320, 352, 384, 416, 448},
            {32, 48, 56, 64, 80, 96, 112, 128, 160, 192, 224, 256, 320, 384},
            {32, 40, 48, 56, 64, 80, 96, 112, 128, 160, 192, 224, 256, 320},
            {32, 48, 56, 64, 80, 96, 112, 128, 144, 160, 176, 192, 224, 256},
            {8, 16, 24, 32, 40, 48, 56, 64, 80, 96, 112, 128, 144, 160}}
        Dim rates() As Integer = {44100, 48000, 32000}

        For i As Integer = 0 To buf.Length - 4
            If buf(i) <> &HFF OrElse (buf(i + 1) And &HE0) <> &HE0 Then Continue For
            Dim ver As Integer = (buf(i + 1) >> 3) And 3        ' 3 = MPEG 1, 2 = MPEG 2, 0 = MPEG 2.5
            Dim layer As Integer = 4 - ((buf(i + 1) >> 1) And 3)
            Dim brIndex As Integer = buf(i + 2) >> 4
            Dim srIndex As Integer = (buf(i + 2) >> 2) And 3
            If ver = 1 OrElse layer = 4 OrElse brIndex = 0 OrElse brIndex = 15 OrElse srIndex = 3 Then Continue For

            Dim br As Integer = bitrates(If(ver = 3, layer - 1, If(layer = 1, 3, 4)), brIndex - 1)
            Dim sr As Integer = rates(srIndex) \ If(ver = 3, 1, If(ver = 2, 2, 4))
            Dim samples As Integer = If(layer = 1, 384, If(layer = 3 AndAlso ver <> 3, 576, 1152))
            Dim pad As Integer = (buf(i + 2) >> 1) And 1
            Dim frameLen As Integer = If(layer = 1, (12000 * br \ sr + pad) * 4, (samples \ 8) * 1000 * br \ sr + pad)
            ' The next frame must follow where this one ends.
            If i + frameLen + 1 < buf.Length AndAlso (buf(i + frameLen) <> &HFF OrElse (buf(i + frameLen + 1) And &HE0) <> &HE0) Then Continue For

            Dim mode As Integer = buf(i + 3) >> 6
            VersionText = If(ver = 3, "MPEG 1", If(ver = 2, "MPEG 2", "MPEG 2.5"))
            LayerText = "Layer " & New String("I"c, layer)
            ChannelModeText = New String() {"Stereo", "Joint Stereo", "Dual Channel", "Mono"}(mode)
            EmphasisText = New String() {"None", "50/15 ms", "Reserved", "CCIT J.17"}(buf(i + 3) And 3)
            Copyright = (buf(i + 3) And &H8) <> 0
            CRCProtected = (buf(i + 1) And 1) = 0
            SamplingFrequency = sr

            ' A Xing/Info header (after the side information) or a VBRI header gives the frame count.
            Dim frames As Long = 0
            Dim x As Integer = i + 4 + If(ver = 3, If(mode = 3, 17, 32), If(mode = 3, 9, 17))
            Dim tag As String = If(x + 12 <= buf.Length, Latin1.GetString(buf, x, 4), "")
            If (tag = "Xing" OrElse tag = "Info") AndAlso (BE32(buf, x + 4) And 1) <> 0 Then
                frames = BE32(buf, x + 8)
                BitrateVBR = (tag = "Xing")
            ElseIf i + 36 + 18 <= buf.Length AndAlso Latin1.GetString(buf, i + 36, 4) = "VBRI" Then
                frames = BE32(buf, i + 36 + 14)
                BitrateVBR = True
            End If

            Dim seconds As Double = If(frames > 0, frames * samples / sr, FileSizeRaw * 8 / (br * 1000.0))
            MP3_Length = CInt(Math.Round(seconds))
            BitrateKB = If(BitrateVBR AndAlso seconds > 0, CInt(Math.Round(FileSizeRaw * 8 / seconds / 1000)), br)
            Exit For
        Next
    End Sub
#End Region

#Region "Writing"
    ''' <summary>
    ''' Writes the ID3v1 tag when blnV1 is True and removes it when False; the same for the ID3v2
    ''' tag with blnV2. The audio data stays as it is.
    ''' </summary>
    Public Sub updateFileInfos(ByVal blnV1 As Boolean, ByVal blnV2 As Boolean)
        Dim data() As Byte = IO.File.ReadAllBytes(FilePath)
        Dim audioStart As Integer = 0
        Dim audioEnd As Integer = data.Length

        If data.Length >= 10 AndAlso IsV2Header(data) Then audioStart = CInt(Math.Min(V2TagSize(data), data.Length))
        If data.Length - audioStart >= 128 AndAlso data(data.Length - 128) = 84 AndAlso data(data.Length - 127) = 65 AndAlso data(data.Length - 126) = 71 Then
            audioEnd = data.Length - 128
        End If

        Using ms As New IO.MemoryStream()
            If blnV2 Then WriteBytes(ms, BuildV2())
            ms.Write(data, audioStart, audioEnd - audioStart)
            If blnV1 Then WriteBytes(ms, BuildV1())
            ' Written beside the file first, so a failed write leaves the file as it was.
            Dim strTemp As String = FilePath & ".tmp"
            IO.File.WriteAllBytes(strTemp, ms.ToArray())
            IO.File.Delete(FilePath)
            IO.File.Move(strTemp, FilePath)
        End Using
        blnID3v1 = blnV1
        blnID3v2 = blnV2
    End Sub

    Private Function BuildV1() As Byte()
        Dim t(127) As Byte
        Dim genre As Integer
        Dim track As Double = Int(Val(ID3_Track_v1))
        t(0) = 84 : t(1) = 65 : t(2) = 71
        PutV1Text(t, 3, 30, ID3_SongTitle_v1)
        PutV1Text(t, 33, 30, ID3_Artist_v1)
        PutV1Text(t, 63, 30, ID3_Album_v1)
        PutV1Text(t, 93, 4, ID3_Year_v1)
        If track >= 1 AndAlso track <= 255 Then
            PutV1Text(t, 97, 28, ID3_Comment_v1)
            t(126) = CByte(track)
        Else
            PutV1Text(t, 97, 30, ID3_Comment_v1)
        End If
        If Not Integer.TryParse(ID3_Genre_v1.Trim(), genre) OrElse genre < 0 OrElse genre > 255 Then genre = 255
        t(127) = CByte(genre)
        Return t
    End Function

    Private Shared Sub PutV1Text(ByVal t() As Byte, ByVal offset As Integer, ByVal length As Integer, ByVal text As String)
        Dim b() As Byte = Latin1.GetBytes(text)
        Array.Copy(b, 0, t, offset, Math.Min(b.Length, length))
    End Sub

    Private Function BuildV2() As Byte()
        Dim major As Integer = If(_v2Major = 4, 4, 3)
        Using ms As New IO.MemoryStream()
            ms.Write(New Byte(9) {}, 0, 10)
            For Each raw As Byte() In _v2Other
                WriteBytes(ms, raw)
            Next
            For i As Integer = 0 To _v2.Length - 1
                If _v2(i) = "" Then Continue For
                If i = ID3v2_Elements.v2_Comment Then
                    ' Encoding, language "eng", an empty description, the text.
                    Dim enc As Byte = TextEncoding(_v2(i), major)
                    Dim head() As Byte = {enc, 101, 110, 103}
                    WriteFrame(ms, major, "COMM", head.Concat(Encode(enc, Chr(0))).Concat(Encode(enc, _v2(i))).ToArray())
                Else
                    WriteFrame(ms, major, If(i = ID3v2_Elements.v2_Year AndAlso major = 4, "TDRC", FrameIDs(i)), TextFrame(_v2(i), major))
                End If
            Next
            If ID3_Genre_v2 <> "" AndAlso ID3_Genre_v2 <> "255" Then
                WriteFrame(ms, major, "TCON", TextFrame(If(IsNumeric(ID3_Genre_v2) AndAlso major = 3, "(" & ID3_Genre_v2 & ")", ID3_Genre_v2), major))
            End If
            ms.Write(New Byte(255) {}, 0, 256)     ' padding

            Dim tag() As Byte = ms.ToArray()
            Dim size As Integer = tag.Length - 10
            tag(0) = 73 : tag(1) = 68 : tag(2) = 51 : tag(3) = CByte(major)
            For i As Integer = 0 To 3
                tag(6 + i) = CByte((size >> (7 * (3 - i))) And &H7F)
            Next
            Return tag
        End Using
    End Function

    Private Shared Sub WriteFrame(ByVal ms As IO.MemoryStream, ByVal major As Integer, ByVal id As String, ByVal data() As Byte)
        Dim h(9) As Byte
        Latin1.GetBytes(id, 0, 4, h, 0)
        For i As Integer = 0 To 3
            h(4 + i) = CByte(If(major = 4, (data.Length >> (7 * (3 - i))) And &H7F, (data.Length >> (8 * (3 - i))) And &HFF))
        Next
        WriteBytes(ms, h)
        WriteBytes(ms, data)
    End Sub

    Private Shared Function TextFrame(ByVal text As String, ByVal major As Integer) As Byte()
        Dim enc As Byte = TextEncoding(text, major)
        Return New Byte() {enc}.Concat(Encode(enc, text)).ToArray()
    End Function

    ''' <summary>ISO-8859-1 when every character fits, else UTF-16 (2.3) or UTF-8 (2.4).</summary>
    Private Shared Function TextEncoding(ByVal text As String, ByVal major As Integer) As Byte
        If text.All(Function(c) AscW(c) < 256) Then Return 0
        Return CByte(If(major = 4, 3, 1))
    End Function

    ''' <summary>The text in the frame encoding.</summary>
    Private Shared Function Encode(ByVal enc As Byte, ByVal text As String) As Byte()
        Select Case enc
            Case 1
                Return New Byte() {&HFF, &HFE}.Concat(Encoding.Unicode.GetBytes(text)).ToArray()
            Case 3
                Return Encoding.UTF8.GetBytes(text)
            Case Else
                Return Latin1.GetBytes(text)
        End Select
    End Function
#End Region

#Region "Byte helpers"
    Private Shared Sub WriteBytes(ByVal ms As IO.Stream, ByVal b() As Byte)
        ms.Write(b, 0, b.Length)
    End Sub

    Private Shared Function IsV2Header(ByVal h() As Byte) As Boolean
        Return h(0) = 73 AndAlso h(1) = 68 AndAlso h(2) = 51 AndAlso h(3) >= 2 AndAlso h(3) <= 4 AndAlso ((h(6) Or h(7) Or h(8) Or h(9)) And &H80) = 0
    End Function

    ''' <summary>Bytes of the whole tag: header, body and a 2.4 footer.</summary>
    Private Shared Function V2TagSize(ByVal h() As Byte) As Integer
        Return 10 + SyncSafe(h, 6) + If(h(3) = 4 AndAlso (h(5) And &H10) <> 0, 10, 0)
    End Function

    Private Shared Function SyncSafe(ByVal b() As Byte, ByVal offset As Integer) As Integer
        Return (CInt(b(offset) And &H7F) << 21) Or (CInt(b(offset + 1) And &H7F) << 14) Or (CInt(b(offset + 2) And &H7F) << 7) Or CInt(b(offset + 3) And &H7F)
    End Function

    Private Shared Function BE32(ByVal b() As Byte, ByVal offset As Integer) As Integer
        Return (CInt(b(offset)) << 24) Or (CInt(b(offset + 1)) << 16) Or (CInt(b(offset + 2)) << 8) Or CInt(b(offset + 3))
    End Function

    Private Shared Function BE24(ByVal b() As Byte, ByVal offset As Integer) As Integer
        Return (CInt(b(offset)) << 16) Or (CInt(b(offset + 1)) << 8) Or CInt(b(offset + 2))
    End Function

    ''' <summary>Undoes the unsynchronisation: drops each 00 that follows an FF.</summary>
    Private Shared Function RemoveUnsync(ByVal b() As Byte) As Byte()
        Dim result As New List(Of Byte)(b.Length)
        For i As Integer = 0 To b.Length - 1
            If Not (b(i) = 0 AndAlso i > 0 AndAlso b(i - 1) = &HFF) Then result.Add(b(i))
        Next
        Return result.ToArray()
    End Function

    ''' <summary>The position after the null that ends the text starting at offset.</summary>
    Private Shared Function TextEnd(ByVal enc As Byte, ByVal b() As Byte, ByVal offset As Integer) As Integer
        Dim i As Integer = offset
        If enc = 1 OrElse enc = 2 Then
            Do While i + 1 < b.Length
                If b(i) = 0 AndAlso b(i + 1) = 0 Then Return i + 2
                i += 2
            Loop
        Else
            Do While i < b.Length
                If b(i) = 0 Then Return i + 1
                i += 1
            Loop
        End If
        Return b.Length
    End Function

    ''' <summary>Decodes frame text up to its first null.</summary>
    Private Shared Function Decode(ByVal enc As Byte, ByVal b() As Byte, ByVal offset As Integer, ByVal count As Integer) As String
        Dim s As String
        If count <= 0 Then Return ""
        Select Case enc
            Case 1, 2
                If count >= 2 AndAlso b(offset) = &HFE AndAlso b(offset + 1) = &HFF Then
                    s = Encoding.BigEndianUnicode.GetString(b, offset + 2, count - 2)
                ElseIf count >= 2 AndAlso b(offset) = &HFF AndAlso b(offset + 1) = &HFE Then
                    s = Encoding.Unicode.GetString(b, offset + 2, count - 2)
                Else
                    s = If(enc = 2, Encoding.BigEndianUnicode, Encoding.Unicode).GetString(b, offset, count)
                End If
            Case 3
                s = Encoding.UTF8.GetString(b, offset, count)
            Case Else
                s = Latin1.GetString(b, offset, count)
        End Select
        If s.IndexOf(Chr(0)) >= 0 Then s = s.Substring(0, s.IndexOf(Chr(0)))
        Return s
    End Function
#End Region

End Class
