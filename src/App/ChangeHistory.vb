Option Strict On
Option Explicit On

Imports CydeDor
Imports System.IO

Namespace Global.App
    Friend Module ChangeHistory

        ''' <summary>
        ''' Renames on disk every pending row (column 3 differs from column 2) of the main list, or
        ''' only the row at index; -1 means all rows. A renamed row gets the new name in column 2 and
        ''' the new full path as its key. With "check existence" on, a rename onto an existing file
        ''' is refused; with "log renames" on, each rename is appended to History.txt in the form
        ''' frmHistory reads. Failures are listed in frmNotRenamed. The caller refreshes the list.
        ''' </summary>
        Public Sub Commit(ByVal index As Integer)
            Dim lstFiles As ListView = AppState.MainForm.lstFiles
            Dim failed As New List(Of String())
            Dim renamed As New List(Of String)
            Dim first As Integer = If(index = -1, 0, index)
            Dim last As Integer = If(index = -1, lstFiles.Items.Count - 1, index)

            For i As Integer = first To last
                With lstFiles.Items(i)
                    Dim folder As String = .SubItems(1).Text
                    Dim oldName As String = .SubItems(2).Text
                    Dim newName As String = .SubItems(3).Text
                    If oldName = newName Then Continue For
                    Dim source As String = folder & oldName
                    Dim target As String = folder & newName
                    Try
                        ' A change of case only names the same file on a case-insensitive disk.
                        If AppState.CheckTargetExists AndAlso Not String.Equals(source, target, StringComparison.OrdinalIgnoreCase) AndAlso (File.Exists(target) OrElse Directory.Exists(target)) Then
                            failed.Add(New String() {source, DialogHelper.GetText("Messages", "Error: Target file already exists.")})
                            Continue For
                        End If
                        File.Move(source, target)
                    Catch ex As Exception
                        failed.Add(New String() {source, ex.Message})
                        Continue For
                    End Try

                    .SubItems(2).Text = newName
                    .Name = target
                    renamed.Add(target)

                    If AppState.LogRenames Then
                        Try
                            ' One line per rename: raw timestamp, folder, original name, new name,
                            ' written as frmHistory writes and reads the file.
                            Dim intFile As Integer = FreeFile()
                            FileOpen(intFile, AppState.SettingsFolder & "History.txt", OpenMode.Append)
                            PrintLine(intFile, Now.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & vbTab & folder & vbTab & oldName & vbTab & newName)
                            FileClose(intFile)
                        Catch ex As Exception
                            failed.Add(New String() {AppState.SettingsFolder & "History.txt", ex.Message})
                        End Try
                    End If
                End With
            Next i

            If failed.Count > 0 Then
                Dim frm As New frmNotRenamed
                For Each entry As String() In failed
                    frm.lstNotRenamed.Items.Add(entry(0)).SubItems.Add(entry(1))
                Next
                For Each key As String In renamed
                    frm.lstRenamed.Items.Add(key)
                Next
                frm.ShowDialog()
                frm.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' Drops the pending name of one row: column 3 takes column 2 again.
        ''' </summary>
        Public Sub rejectChanges(ByVal index As Integer)
            With AppState.MainForm.lstFiles.Items(index)
                .SubItems(3).Text = .SubItems(2).Text
            End With
        End Sub

    End Module
End Namespace
