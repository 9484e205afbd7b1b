Option Strict On
Option Explicit On

Imports CydeDor
Imports System.IO

Namespace Global.App
    Friend Module FileAttributeSettings

        ''' <summary>
        ''' Sets the attributes and dates of the Apply-to files of the main list.
        ''' ro (read-only), hidden, archive: 1 leave, 2 set, 3 clear (what the file system keeps; Hidden
        ''' and Archive do not exist on every system).
        ''' dates(1..4) are the rows creation, last access, last write and EXIF: OADate 0 leaves the
        ''' date; a small whole number k means the file's own date k of the cmbDate list (1 creation,
        ''' 2 last access, 3 last write, 4 EXIF, above that now) plus the offset; any other value is
        ''' an absolute date plus the offset. offsets(i).Text is "+YY:MM:DD:hh:mm:ss" or
        ''' "-YY:MM:DD:hh:mm:ss". The EXIF row only serves as a base: the EXIF date is not written.
        ''' </summary>
        Public Sub Apply(ByVal ro As Integer, ByVal hidden As Integer, ByVal archive As Integer, ByVal dates() As Date, ByVal offsets() As Label)
            Dim lstFiles As ListView = AppState.MainForm.lstFiles
            Dim applyTo As Integer = AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex
            Dim errors As New List(Of String)
            Dim currentTime As Date = Date.Now

            For Each item As ListViewItem In lstFiles.Items
                If Not (applyTo = 0 Or (applyTo = 1 And item.Selected) Or (applyTo = 2 And Not item.Selected)) Then Continue For
                Dim filePath As String = item.SubItems(1).Text & item.SubItems(2).Text
                Try
                    Dim info As New FileInfo(filePath)
                    ' The file's own dates, read before anything changes; index = cmbDate item.
                    Dim bases() As Date = {Nothing, info.CreationTime, info.LastAccessTime, info.LastWriteTime, Nothing}
                    If IsDate(item.SubItems(6).Text) Then bases(4) = CDate(item.SubItems(6).Text)

                    ' A read-only file may refuse new dates, so read-only is cleared before them.
                    If ro = 3 Then SetAttributes(info, ro, hidden, archive)
                    For row As Integer = 1 To 3
                        Dim oa As Double = dates(row).ToOADate()
                        If oa = 0 Then Continue For
                        Dim value As Date = dates(row)
                        If oa = Math.Floor(oa) AndAlso oa > 0 AndAlso oa < 100 Then
                            If oa < bases.Length Then value = bases(CInt(oa)) Else value = currentTime
                            ' A missing EXIF date leaves the file's date as it is.
                            If value = Nothing Then Continue For
                        End If
                        value = AddOffset(value, offsets(row).Text)
                        Select Case row
                            Case 1 : File.SetCreationTime(filePath, value)
                            Case 2 : File.SetLastAccessTime(filePath, value)
                            Case 3 : File.SetLastWriteTime(filePath, value)
                        End Select
                    Next row
                    If ro <> 3 Then SetAttributes(info, ro, hidden, archive)

                    info.Refresh()
                    item.SubItems(4).Text = Format(info.CreationTime, "yyyy-MM-dd HH:mm:ss")
                    item.SubItems(5).Text = Format(info.LastWriteTime, "yyyy-MM-dd HH:mm:ss")
                Catch ex As Exception
                    errors.Add(filePath & vbTab & ex.Message)
                End Try
            Next item

            If errors.Count > 0 Then MsgBox(String.Join(vbCrLf, errors.ToArray()), MsgBoxStyle.Critical)
            AppState.MainForm.refreshPreview()
        End Sub

        ''' <summary>
        ''' 1 leaves an attribute, 2 sets it, 3 clears it.
        ''' </summary>
        Private Sub SetAttributes(ByVal info As FileInfo, ByVal ro As Integer, ByVal hidden As Integer, ByVal archive As Integer)
            If ro = 1 And hidden = 1 And archive = 1 Then Exit Sub
            Dim attributes As FileAttributes = File.GetAttributes(info.FullName)
            attributes = Toggle(attributes, FileAttributes.ReadOnly, ro)
            attributes = Toggle(attributes, FileAttributes.Hidden, hidden)
            attributes = Toggle(attributes, FileAttributes.Archive, archive)
            File.SetAttributes(info.FullName, attributes)
        End Sub

        Private Function Toggle(ByVal attributes As FileAttributes, ByVal flag As FileAttributes, ByVal mode As Integer) As FileAttributes
            Select Case mode
                Case 2 : Return attributes Or flag
                Case 3 : Return attributes And Not flag
                Case Else : Return attributes
            End Select
        End Function

        ''' <summary>
        ''' Adds an offset "+YY:MM:DD:hh:mm:ss" (or with "-" in front, subtracts it).
        ''' </summary>
        Private Function AddOffset(ByVal value As Date, ByVal offset As String) As Date
            Dim parts() As String = offset.Split(":"c)
            Dim sign As Integer = If(offset.StartsWith("-"), -1, 1)
            Dim n(5) As Integer
            For i As Integer = 0 To 5
                n(i) = CInt(Math.Abs(Val(parts(i))))
            Next
            Return value.AddYears(sign * n(0)).AddMonths(sign * n(1)).AddDays(sign * n(2)).AddHours(sign * n(3)).AddMinutes(sign * n(4)).AddSeconds(sign * n(5))
        End Function

    End Module
End Namespace
