Option Strict On
Option Explicit On

Imports CydeDor
Imports System.IO

Namespace Global.App
    Friend Module FileCopier

        Public Enum Copy_IOType
            CopyFiles = 0
            MoveFiles = 1
        End Enum

        ''' <summary>
        ''' What moveFiles does when the target already exists: it asks.
        ''' </summary>
        Public Enum ExistAction
            Prompt = 0
        End Enum

        ''' <summary>
        ''' Copies or moves src(i) to dst(i) for each pair, showing the pair in the two labels and
        ''' the count on the bar. Pairs with a Nothing entry are skipped, and so is an existing
        ''' target unless overwrite is set. The loop stops when the cancel flag
        ''' (AppState.CancelFlag = 1) is raised. Failures are listed in one message at the end.
        ''' </summary>
        Public Sub Copy_Multiple_Files(ByVal src() As String, ByVal dst() As String, ByVal mode As Copy_IOType, ByVal overwrite As Boolean, ByVal bar As ProgressBar, ByVal lblSrc As Label, ByVal lblDst As Label)
            Dim errors As New List(Of String)
            bar.Minimum = 0
            bar.Maximum = Math.Max(src.Length, 1)
            bar.Value = 0
            For i As Integer = 0 To src.Length - 1
                Application.DoEvents()
                If AppState.CancelFlag = 1 Then Exit For
                bar.Value = i + 1
                If src(i) Is Nothing OrElse dst(i) Is Nothing Then Continue For
                lblSrc.Text = src(i)
                lblDst.Text = dst(i)
                lblSrc.Refresh()
                lblDst.Refresh()
                Try
                    If SamePath(src(i), dst(i)) Then Continue For
                    If File.Exists(dst(i)) Then
                        If Not overwrite Then Continue For
                        If mode = Copy_IOType.MoveFiles Then File.Delete(dst(i))
                    End If
                    If mode = Copy_IOType.MoveFiles Then
                        File.Move(src(i), dst(i))
                    Else
                        File.Copy(src(i), dst(i), True)
                    End If
                Catch ex As Exception
                    errors.Add(src(i) & vbTab & ex.Message)
                End Try
            Next i
            If errors.Count > 0 Then MsgBox(String.Join(vbCrLf, errors.ToArray()), MsgBoxStyle.Critical)
        End Sub

        ''' <summary>
        ''' Deletes the Apply-to files of the main list and removes the rows of the files that are
        ''' gone. recycleBin asks for the recycle bin; there is none here, so both delete for good.
        ''' </summary>
        Public Sub delFiles(ByVal recycleBin As Boolean)
            Dim lstFiles As ListView = AppState.MainForm.lstFiles
            Dim applyTo As Integer = AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex
            Dim rows As New List(Of ListViewItem)
            Dim paths As New List(Of String)
            For Each item As ListViewItem In lstFiles.Items
                If applyTo = 0 Or (applyTo = 1 And item.Selected) Or (applyTo = 2 And Not item.Selected) Then
                    rows.Add(item)
                    paths.Add(item.SubItems(1).Text & item.SubItems(2).Text)
                End If
            Next
            If rows.Count = 0 Then Exit Sub
            deleteFiles(paths.ToArray(), recycleBin)
            For i As Integer = 0 To rows.Count - 1
                If Not File.Exists(paths(i)) Then lstFiles.Items.Remove(rows(i))
            Next
            AppState.MainForm.refreshPreview()
        End Sub

        ''' <summary>
        ''' Deletes the files (Nothing entries are skipped). Returns True when every file was
        ''' deleted; failures are listed in one message.
        ''' </summary>
        Public Function deleteFiles(ByVal paths() As String, ByVal recycleBin As Boolean) As Boolean
            Dim errors As New List(Of String)
            For Each path As String In paths
                If path Is Nothing Then Continue For
                Try
                    File.Delete(path)
                Catch ex As Exception
                    errors.Add(path & vbTab & ex.Message)
                End Try
            Next
            If errors.Count > 0 Then MsgBox(String.Join(vbCrLf, errors.ToArray()), MsgBoxStyle.Critical)
            Return errors.Count = 0
        End Function

        ''' <summary>
        ''' Moves the files into folder, keeping their names (Nothing entries are skipped). For an
        ''' existing target it asks: Yes overwrites, No skips, Cancel stops. Returns True only when
        ''' every file was moved; failures are listed in one message.
        ''' </summary>
        Public Function moveFiles(ByVal paths() As String, ByVal folder As String, ByVal whenExists As ExistAction, ByVal silent As Boolean) As Boolean
            Dim errors As New List(Of String)
            Dim allMoved As Boolean = True
            For Each path As String In paths
                If path Is Nothing Then Continue For
                Dim target As String = IO.Path.Combine(folder, IO.Path.GetFileName(path))
                Try
                    If SamePath(path, target) Then Continue For
                    If File.Exists(target) Then
                        Select Case MsgBox(DialogHelper.GetText("Messages", "Error: Target file already exists.") & vbCrLf & target, MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel)
                            Case MsgBoxResult.No
                                allMoved = False
                                Continue For
                            Case MsgBoxResult.Cancel
                                Return False
                        End Select
                        File.Delete(target)
                    End If
                    File.Move(path, target)
                Catch ex As Exception
                    allMoved = False
                    errors.Add(path & vbTab & ex.Message)
                End Try
            Next
            If errors.Count > 0 Then MsgBox(String.Join(vbCrLf, errors.ToArray()), MsgBoxStyle.Critical)
            Return allMoved
        End Function

        ''' <summary>
        ''' Copies a text file, replacing the target.
        ''' </summary>
        Public Sub CopyReplacing(ByVal source As String, ByVal target As String)
            File.Copy(source, target, True)
        End Sub

        ''' <summary>
        ''' True when both paths name the same file; case is ignored only on Windows.
        ''' </summary>
        Private Function SamePath(ByVal path1 As String, ByVal path2 As String) As Boolean
            Dim comparison As StringComparison = If(Path.DirectorySeparatorChar = "\"c, StringComparison.OrdinalIgnoreCase, StringComparison.Ordinal)
            Return String.Equals(Path.GetFullPath(path1), Path.GetFullPath(path2), comparison)
        End Function

    End Module
End Namespace
