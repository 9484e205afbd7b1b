Imports CydeDor
Imports System.IO
Imports System.Net
Namespace Global.App
    ''' <summary>
    ''' The update dialog's status line and download.
    ''' </summary>
    Friend Module StatusReporter
        ''' <summary>
        ''' Shows the text in the main window's status item.
        ''' </summary>
        Friend Sub setStatus(ByVal text As String)
            AppState.MainForm.stbMain.Items(StringTable.GetString(6457)).Text = text
            AppState.MainForm.stbMain.Refresh()
        End Sub

        ''' <summary>
        ''' Downloads url to target, replacing any file there, and moves the bar from 0 to 100 as
        ''' the bytes arrive (it stays at 0 when the size is not known). It returns when the
        ''' download has ended. On any failure the target is deleted, so no partial or old file is
        ''' left, and False is returned.
        ''' </summary>
        Friend Function downloadFile(ByVal url As String, ByVal target As String, ByVal bar As ProgressBar) As Boolean
            Dim buffer(65535) As Byte
            Dim lngTotal As Long
            Dim lngDone As Long = 0
            Dim intRead As Integer

            bar.Minimum = 0
            bar.Maximum = 100
            bar.Value = 0
            Try
                Using objResponse As WebResponse = WebRequest.Create(url).GetResponse()
                    lngTotal = objResponse.ContentLength
                    Using objIn As Stream = objResponse.GetResponseStream(), objOut As New FileStream(target, FileMode.Create, FileAccess.Write)
                        Do
                            intRead = objIn.Read(buffer, 0, buffer.Length)
                            If intRead <= 0 Then Exit Do
                            objOut.Write(buffer, 0, intRead)
                            lngDone += intRead
                            If lngTotal > 0 Then bar.Value = CInt(Math.Min(100, lngDone * 100 \ lngTotal))
                            bar.Refresh()
                        Loop
                    End Using
                End Using
                ' A stream that ends before its announced length is a failed download.
                If lngTotal > 0 And lngDone <> lngTotal Then Throw New IOException("The download ended early.")
                bar.Value = 100
                Return True
            Catch ex As Exception
                Try
                    File.Delete(target)
                Catch
                End Try
                bar.Value = 0
                Return False
            End Try
        End Function
    End Module
End Namespace
