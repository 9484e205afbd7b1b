Imports System.Text.RegularExpressions

<Collection("Program")>
Public Class PictureIndexTests
    ''' <summary>
    ''' Opens the picture index through its menu entry, lets setup fill in the dialog, and answers
    ''' the save dialog with target (Nothing: no save dialog expected).
    ''' </summary>
    Private Sub RunDialog(setup As Action(Of frmPictureIndex), Optional target As String = Nothing)
        If target IsNot Nothing Then Ui.Answer(Ui.FileDialogAnswer(target))
        Ui.OnDialog(Of frmPictureIndex)(Sub(d)
                                            setup(d)
                                            If d.Visible Then d.Close()
                                        End Sub)
        Try
            Ui.Run(Sub() App.AppState.MainForm.mnuPictureIndex.PerformClick())
        Finally
            Ui.ClearAnswers()
        End Try
    End Sub

    Private Shared Function Count(text As String, pattern As String) As Integer
        Return Regex.Matches(text, pattern).Count
    End Function

    <Fact>
    Public Sub OkWritesOneCellPerImageFootersAndIndex()
        Dim dir = Ui.NewFolder("broken.jpg")
        For Each n In {"a.jpg", "b.png", "c.jpg"}
            Using bmp As New Bitmap(400, 300)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.SteelBlue)
                End Using
                bmp.Save(Path.Combine(dir, n), If(n.EndsWith(".png"), Imaging.ImageFormat.Png, Imaging.ImageFormat.Jpeg))
            End Using
        Next
        Ui.LoadIntoList(dir)
        Ui.Run(Sub() App.AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 0)
        Dim target = Path.Combine(dir, "out.pdf")
        ' Cells under 10 mm are refused before any file is asked for; then 1 x 2 cells a page.
        RunDialog(Sub(d)
                      d.nudPicsVertical.Value = 12
                      d.nudMinDistanceY.Value = 30
                      d.cmdOK.PerformClick()
                      Assert.True(d.Visible)
                      d.nudPicsHorizontal.Value = 1
                      d.nudPicsVertical.Value = 2
                      d.nudMinDistanceY.Value = 10
                      d.cmdOK.PerformClick()
                  End Sub, target)

        Dim pdf = File.ReadAllText(target, Text.Encoding.GetEncoding(28591))
        Assert.StartsWith("%PDF-1.4", pdf)
        ' Three readable images on two picture pages, then the index page.
        Assert.Equal(3, Count(pdf, "/Type /Page\b(?!s)"))
        Assert.Equal(3, Count(pdf, "/Subtype /Image"))
        Assert.Contains("/Count 3", pdf)
        Assert.Contains("/MediaBox [0 0 595.276 841.89]", pdf) ' A4 in points
        ' Numbers under the pictures, a footer on every page, the index lines without the broken file.
        Dim files = Ui.Column(1).Zip(Ui.Column(2), Function(f, n) f & n).Where(Function(p) Not p.EndsWith("broken.jpg")).ToArray()
        For n = 1 To 3
            Assert.Contains("(" & n & ") Tj", pdf)
            Assert.Matches("\(.* - .* " & n & "\) Tj", pdf)
            Assert.Contains("(" & n & ": " & files(n - 1) & ") Tj", pdf)
        Next
        Assert.DoesNotContain("(4: ", pdf)
        Assert.Equal(target, App.IniFile.fstrGetProfileString("frmPictureIndex", "LastPdfFile", App.AppState.SettingsFile))
    End Sub

    <Fact>
    Public Sub ProfilesAreAddedEditedAndDeletedInTheStore()
        Dim store = App.AppState.SettingsFolder & App.PROFILE_DIR & App.PICS_PROF_SUBDIR
        If File.Exists(store) Then File.Delete(store)
        ' Add: Letter, landscape, 3 across.
        RunDialog(Sub(d)
                      d.btnProfileAdd.PerformClick()
                      d.txtProfileName.Text = "Mine"
                      d.cmbPaperFormat.SelectedIndex = d.cmbPaperFormat.Items.Cast(Of clsListWithItemData).ToList.FindIndex(Function(i) i.ItemData = clsPDF.pdfPaperSizes.pdfLetter)
                      d.optLandscape.Checked = True
                      d.nudPicsHorizontal.Value = 3
                      d.cmdEditOK.PerformClick()
                  End Sub)
        ' A new dialog reads it back from the store file, then renames it.
        Assert.True(File.Exists(store))
        RunDialog(Sub(d)
                      Assert.Equal(2, d.cmbProfile.Items.Count)
                      d.cmbProfile.SelectedIndex = 1
                      Assert.Equal("Mine", d.cmbProfile.Text)
                      Assert.Equal({279D, 216D, 3D}, {d.nudPaperWidth.Value, d.nudPaperHeight.Value, d.nudPicsHorizontal.Value})
                      Assert.True(d.optLandscape.Checked)
                      d.btnProfileEdit.PerformClick()
                      d.txtProfileName.Text = "Renamed"
                      d.cmdEditOK.PerformClick()
                  End Sub)
        RunDialog(Sub(d)
                      d.cmbProfile.SelectedIndex = 1
                      Assert.Equal("Renamed", d.cmbProfile.Text)
                      d.btnProfileDel.PerformClick()
                  End Sub)
        RunDialog(Sub(d) Assert.Equal(1, d.cmbProfile.Items.Count))
    End Sub
End Class
