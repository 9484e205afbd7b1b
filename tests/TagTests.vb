''' <summary>
''' MP3 tags, the file list and the MP3 table (area H), on MP3 files built here: MPEG-1 Layer III
''' frames (128 kbit/s, 44.1 kHz, joint stereo) and an ID3v1.1 tag.
''' </summary>
<Collection("Program")>
Public Class TagTests

    <Fact>
    Public Sub Mp3TableHoldsTheCheckedElementsOfEveryFile()
        Dim dir = Mp3Folder()
        Dim csv = Path.Combine(dir, "table.csv")
        Dim wanted = {"FileFileName", "<ID3_SongTitle_v1>", "<ID3_Track_v1>", "<BitrateKB>", "<VersionText>", "<ChannelModeText>"}
        Ui.OnDialog(Of frmFileList)(Sub(d)
                                        For Each i As ListViewItem In d.lstElements.Items
                                            i.Checked = wanted.Contains(i.Name)
                                        Next
                                        d.cmbSeparator.SelectedIndex = 1    ' ";"
                                        d.cmdOK.PerformClick()
                                    End Sub)
        Ui.Answer(Ui.FileDialogAnswer(csv))
        Menu(Sub(m) m.mnuMP3List_Click(m.mnuMP3List, EventArgs.Empty))

        Dim lines = File.ReadAllLines(csv)
        Assert.Equal(String.Join(";", wanted), lines(0))
        Assert.Equal({"Band - Song1.mp3;Title1;1;128;MPEG 1;Joint Stereo", "Band - Song2.mp3;Title2;2;128;MPEG 1;Joint Stereo"}, lines.Skip(1).OrderBy(Function(l) l).ToArray())
    End Sub

    <Fact>
    Public Sub FileListGoesToTheClipboardPlainAndFormatted()
        Dim dir = Ui.NewFolder("a.txt", "sub/b{1}.txt", "c.txt")
        Ui.LoadIntoList(dir, True)
        For Each rtf In {False, True}
            Ui.OnDialog(Of frmFileList)(Sub(d)
                                            d.optOutputPathOnce.Checked = True
                                            d.optFormatFormattedText.Checked = rtf
                                            d.optFormatPlainText.Checked = Not rtf
                                            d.cmdOK.PerformClick()
                                        End Sub)
            Menu(Sub(m) m.mnuFileList_Click(m.mnuFileList, EventArgs.Empty))
            If rtf Then
                Dim text = Ui.Run(Function() Clipboard.GetText(TextDataFormat.Rtf))
                Assert.StartsWith("{\rtf1", text)
                Assert.Contains("\par     b\{1\}.txt", text)
            Else
                ' Each folder once, its files below it.
                Dim text = Ui.Run(Function() Clipboard.GetText())
                Dim sep = Path.DirectorySeparatorChar
                Assert.Contains(dir & sep & vbLf & "    a.txt" & vbLf & "    c.txt" & vbLf & vbLf & dir & sep & "sub" & sep & vbLf & "    b{1}.txt", text.Replace(vbCrLf, vbLf))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The batch template's fields, set as a user does: a select-entry button's menu puts a name
    ''' part (frmSelNamePart) into its own field and "delete" into another; the dialog has its width.
    ''' </summary>
    <Fact>
    Public Sub BatchTemplateTakesNamePartAndDelete()
        Mp3Folder()
        Dim fields As String() = Nothing
        Ui.OnDialog(Of frmID3Data)(Sub(d)
                                       Dim keep = d.txtArtist_2.Text
                                       NamePartAndDelete(d)
                                       fields = {d.Width.ToString(), d.txtSongTitle_1.Text, d.txtArtist_1.Text, keep, d.txtArtist_2.Text}
                                       d.cmdCancel.PerformClick()
                                   End Sub)
        Menu(Sub(m) m.mnuID3Data2_Click(m.mnuID3Data2, EventArgs.Empty))

        Assert.True(CInt(fields(0)) >= 800)
        Assert.Equal("/S= -  /P=2 /C=0", fields(1))
        Assert.Equal(fields(3), fields(2))          ' untouched fields keep
        Assert.NotEqual(fields(3), fields(4))       ' delete is not keep
    End Sub

    ''' <summary>
    ''' Sets the batch template through the select-entry buttons' menu: the v1 title takes name part 2
    ''' at " - " (frmSelNamePart), the v2 artist is deleted.
    ''' </summary>
    Private Shared Sub NamePartAndDelete(d As frmID3Data)
        Ui.OnDialog(Of frmSelNamePart)(Sub(s)
                                           s.txtSeparator.Text = " - "
                                           s.cmbPartCount.SelectedIndex = 1
                                           s.cmdOK.PerformClick()
                                       End Sub)
        d.cmdSelectEntry_3.PerformClick()
        d.mnuNamePart.PerformClick()
        d.cmdSelectEntry_8.PerformClick()
        d.mnuDelete.PerformClick()
        d.mnuContextButtons.Close()
    End Sub

    ''' <summary>A folder with "Band - Song1.mp3" and "Band - Song2.mp3", loaded into the list.</summary>
    Private Shared Function Mp3Folder() As String
        Dim dir = Ui.NewFolder()
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90 : frame(3) = &H44
        For n = 1 To 2
            Dim tag(127) As Byte
            Text.Encoding.ASCII.GetBytes("TAG" & "Title" & n).CopyTo(tag, 0)
            Text.Encoding.ASCII.GetBytes("Artist" & n).CopyTo(tag, 33)
            tag(126) = CByte(n) : tag(127) = 17
            Using fs = File.Create(Path.Combine(dir, "Band - Song" & n & ".mp3"))
                For i = 1 To 20 : fs.Write(frame, 0, frame.Length) : Next
                fs.Write(tag, 0, tag.Length)
            End Using
        Next
        Ui.LoadIntoList(dir)
        Return dir
    End Function

    ''' <summary>Runs a main-window menu handler, then drops the answers left registered.</summary>
    Private Shared Sub Menu(handler As Action(Of frmMain))
        Try
            Ui.Run(Sub() handler(App.AppState.MainForm))
        Finally
            Ui.ClearAnswers()
        End Try
    End Sub
End Class
