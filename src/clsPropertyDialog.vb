Imports App

''' <summary>
''' Stands in for the shell's file Properties dialog, which is a Windows host: a message box that
''' shows the file's own properties. The captions are the main list's column headers.
''' </summary>
Public NotInheritable Class clsPropertyDialog

    Public Shared Sub displayFileProperties(ByVal path As String, ByVal hwnd As IntPtr)
        Dim objFile As New IO.FileInfo(path)
        Dim strText As String

        With AppState.MainForm.lstFiles
            strText = .Columns(2).Text & ": " & objFile.Name & vbNewLine & _
                      .Columns(1).Text & ": " & objFile.DirectoryName & vbNewLine & _
                      .Columns(7).Text & ": " & Format(objFile.Length, "#,##0") & vbNewLine & _
                      .Columns(4).Text & ": " & objFile.CreationTime.ToString & vbNewLine & _
                      .Columns(5).Text & ": " & objFile.LastWriteTime.ToString & vbNewLine & _
                      objFile.Attributes.ToString
        End With
        MessageBox.Show(Control.FromHandle(hwnd), strText, objFile.Name, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
