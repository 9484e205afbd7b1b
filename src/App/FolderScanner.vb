Option Strict On
Option Explicit On

Imports CydeDor
Imports System.IO

Namespace Global.App
    Friend Module FolderScanner

        ''' <summary>
        ''' Creates list and fills it with the files under root that match pattern, keyed by their
        ''' path relative to root (the same form for any root), descending into subfolders on
        ''' request. Keys ignore case only where the disk does. The count is shown in status; the
        ''' scan stops when cancel is set, and folders that cannot be read are skipped.
        ''' </summary>
        Public Sub GetDirInfo(ByRef list As SortedList(Of String, FileInfo), ByVal root As String, ByVal subfolders As Boolean, ByVal pattern As String, ByVal status As ToolStripItem, ByRef cancel As Boolean)
            list = New SortedList(Of String, FileInfo)(If(Path.DirectorySeparatorChar = "\"c, StringComparer.OrdinalIgnoreCase, StringComparer.Ordinal))
            Dim rootDir As String = Path.GetFullPath(root).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim folders As New Stack(Of String)
            folders.Push(rootDir)
            Do While folders.Count > 0
                Dim folder As String = folders.Pop()
                Try
                    For Each filePath As String In Directory.GetFiles(folder, pattern)
                        list(filePath.Substring(rootDir.Length)) = New FileInfo(filePath)
                        If list.Count Mod 100 = 0 Then
                            status.Text = CStr(list.Count)
                            Application.DoEvents()
                            If cancel Then Exit Sub
                        End If
                    Next
                    If subfolders Then
                        For Each subfolder As String In Directory.GetDirectories(folder)
                            ' Linked folders are not followed, so a link loop cannot hold the scan.
                            If (File.GetAttributes(subfolder) And FileAttributes.ReparsePoint) = 0 Then folders.Push(subfolder)
                        Next
                    End If
                Catch ex As UnauthorizedAccessException
                Catch ex As IOException
                End Try
                status.Text = CStr(list.Count)
                Application.DoEvents()
                If cancel Then Exit Sub
            Loop
        End Sub

    End Module
End Namespace
