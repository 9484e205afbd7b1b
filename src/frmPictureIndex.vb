' Lays out the pictures selected in the main window as a grid of scaled, numbered thumbnails on
' PDF pages, followed by an index of their file names, and keeps the layout settings as named
' profiles in ini-style files. Load converts the paper-format list, creates the PDF document,
' clears the initializing flag and selects the built-in defaults entry, whose selection handler
' fills every layout control. Any change to size, margin, count or gap recomputes the shared cell
' size, which the OK handler checks before it asks for a target file. The OK handler builds the
' PDF into a temp file, moves it to the chosen path and opens it. The PDF document object is
' shared by the paper-format handler, the size check and the build, and it is replaced after a
' failed move.
Imports System.IO
Imports System.Text.RegularExpressions
Imports App

Public Class frmPictureIndex
    Private m_strHelpFile As String = AppState.HelpPrefix & HELP_FILE
    ''' <summary>
    ''' Stays True until Load has created m_objPDFDoc, so cmbPaperFormat_SelectedIndexChanged does
    ''' not touch the document while the format list is being rebuilt.
    ''' </summary>
    Private m_bInitializing As Boolean = True
    Private m_strProfDir As String = AppState.SettingsFolder & PROFILE_DIR & PICS_PROF_SUBDIR
    ''' <summary>
    ''' Section names from the profile folder, in the same order as cmbProfile from index 1 on.
    ''' Index 0 of the combo is the static defaults entry.
    ''' </summary>
    Private m_strProfiles() As String
    ''' <summary>
    ''' Cell size in whole millimetres, set by PictureChanged. cmdOK_Click refuses to build when
    ''' either value is below 10.
    ''' </summary>
    Private m_intCellWidth As Integer = 0
    Private m_intCellHeight As Integer = 0
    ''' <summary>
    ''' Created in Load and again after a failed move. Its page size doubles as the reference for
    ''' the selected paper format.
    ''' </summary>
    Private m_objPDFDoc As clsPDF

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each designer item holds its display text and a paper-size number joined by ITEM_SEPARATOR.
    ''' Each item is replaced at the same index by an item with the number as ItemData, so order and
    ''' indices stay the same. An item without the separator would fail at arrItems(1).
    ''' </summary>
    Private Sub loadPaperFormats()
        Dim i As Integer
        Dim arrItems() As String
        For i = 0 To cmbPaperFormat.Items.Count - 1
            arrItems = Split(cmbPaperFormat.Items(i).ToString, ITEM_SEPARATOR)
            cmbPaperFormat.Items.RemoveAt(i)
            cmbPaperFormat.Items.Insert(i, New clsListWithItemData(arrItems(0), CInt(arrItems(1))))
        Next
    End Sub
    ''' <summary>
    ''' The document is always written to one temp file under the settings folder. cmdOK_Click moves
    ''' it to the user's target afterwards. Units are millimetres, and PDFConvFactor turns them into
    ''' page units.
    ''' </summary>
    Private Sub init_objPDFDoc()
        m_objPDFDoc = New clsPDF
        m_objPDFDoc.PDFFileName = AppState.SettingsFolder & PDF_TEMP_DIR & PDF_TEMP_FILE
        m_objPDFDoc.PDFTitle = PDF_TITLE_PREFIX & ": " & DialogHelper.GetText(Me.Name, "564")
        m_objPDFDoc.PDFAuthor = Environment.MachineName & " / " & Environment.UserName & " - " & SessionState.OutputFolder
        m_objPDFDoc.PDFCreator = "BraviNia PDF"
        m_objPDFDoc.PDFSubject = m_objPDFDoc.PDFTitle
        m_objPDFDoc.PDFUnit = clsPDF.PDFUnits.UNIT_MM
    End Sub
    ''' <summary>
    ''' Rebuilds the profile list and selects the entry whose section equals strSel, or the defaults
    ''' entry when none matches. Setting SelectedIndex raises cmbProfile_SelectedIndexChanged, which
    ''' loads that profile into the controls.
    ''' </summary>
    Private Sub loadProfiles(Optional ByVal strSel As String = "0")
        Dim i As Integer
        Dim strTmp As String

        m_strProfiles = IniFile.getProfileList(m_strProfDir)

        cmbProfile.Items.Clear()
        cmbProfile.Items.Add(New clsListWithItemData(DialogHelper.GetText(Me.Name, "581"), ITEM_TAG_STATIC))
        For i = 0 To m_strProfiles.Count - 1
            ' Prefers the label stored for the current language prefix and falls back to the plain
            ' name key when it is empty.
            strTmp = IniFile.fstrGetProfileString(m_strProfiles(i), KEY_XMLNAME & AppState.HelpPrefix, m_strProfDir)
            If strTmp = "" Then strTmp = IniFile.fstrGetProfileString(m_strProfiles(i), KEY_NAME, m_strProfDir)
            cmbProfile.Items.Add(New clsListWithItemData(strTmp, m_strProfiles(i)))
            ' For handling the default selection
            If strSel = m_strProfiles(i) Then cmbProfile.SelectedIndex = i + 1 ' Add one for the static entries
        Next
        If cmbProfile.SelectedIndex = -1 Then cmbProfile.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Swaps width and height when they contradict the orientation buttons. VB's And binds tighter
    ''' than Or, so each pair of conditions is tested on its own. Example: 210 x 297 with landscape
    ''' checked becomes 297 x 210. Equal sides are never swapped. The swap raises ValueChanged, so
    ''' the cell size is recomputed.
    ''' </summary>
    Private Sub checkOrientation()
        If nudPaperHeight.Value > nudPaperWidth.Value And optLandscape.Checked Or _
            nudPaperHeight.Value < nudPaperWidth.Value And optPortrait.Checked Then
            Dim dblTemp As Decimal = nudPaperHeight.Value
            nudPaperHeight.Value = nudPaperWidth.Value
            nudPaperWidth.Value = dblTemp
        End If
    End Sub

    ''' <summary>
    ''' Switches to the edit panel. The "NEW" tag makes cmdEditOK_Click append a new combo entry
    ''' instead of replacing the selected one.
    ''' </summary>
    Private Sub btnProfileAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfileAdd.Click
        panMain.Visible = False
        panEdit.Visible = True
        panEdit.Tag = "NEW"
        ' The timestamp becomes the section name, so it is unique per second. The leading letter
        ' makes it a valid XML name.
        txtProfileName.Tag = Format(Now, "\Pyyyy-MM-dd\THH-mm-ss")
        txtProfileName.Text = DialogHelper.GetText(Me.Name, "584") & " " & txtProfileName.Tag.ToString
    End Sub
    ''' <summary>
    ''' Clears the whole ini section, flushes it to disk and then drops the combo entry, asking
    ''' first with No as the default button.
    ''' </summary>
    Private Sub btnProfileDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfileDel.Click
        If MsgBox(DialogHelper.GetText("Messages", "587"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, DialogHelper.GetText("Messages", "588")) = MsgBoxResult.Yes Then
            ' The delete button is disabled on the static entry, so a saved profile is
            ' selected here. Reselecting index 0 restores the defaults.
            Dim objItm As clsListWithItemData = cmbProfile.SelectedItem
            IniFile.ClearProfileSection(objItm.ItemTag, m_strProfDir)
            IniFile.Flush(m_strProfDir)
            ' Moved off the entry first: removing the selected entry leaves no selection, and
            ' cmbProfile_SelectedIndexChanged would then read a missing item.
            cmbProfile.SelectedIndex = 0
            cmbProfile.Items.Remove(objItm)
        End If
    End Sub
    ''' <summary>
    ''' Keeps the selected section name in the tag so that saving overwrites the same section even
    ''' when the display name is changed.
    ''' </summary>
    Private Sub btnProfileEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfileEdit.Click
        panMain.Visible = False
        panEdit.Visible = True
        panEdit.Tag = "EDIT"
        txtProfileName.Tag = CType(cmbProfile.SelectedItem, clsListWithItemData).ItemTag
    End Sub
    ''' <summary>
    ''' Returns to the main panel without saving anything.
    ''' </summary>
    Private Sub cmdEditCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditCancel.Click
        panEdit.Visible = False
        panMain.Visible = True
        ' Reset the settings changed dialog
        cmbProfile_SelectedIndexChanged(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Writes every layout value to the profile section named by the tag, not by the typed name.
    ''' Renaming therefore keeps the section, and an empty or duplicate display name is stored as
    ''' typed.
    ''' </summary>
    Private Sub cmdEditOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditOK.Click
        Dim strProfSection As String
        panEdit.Visible = False
        panMain.Visible = True

        ' Removes every character that matches WRONG_XML_NAMECHAR, so the section name stays
        ' usable as an element name in the profile store.
        strProfSection = Regex.Replace(txtProfileName.Tag.ToString, WRONG_XML_NAMECHAR, "")
        IniFile.SaveValue(strProfSection, KEY_NAME, txtProfileName.Text, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_XMLNAME & AppState.HelpPrefix, txtProfileName.Text, m_strProfDir)
        ' The paper format is stored as its ItemData number. Width and height are stored as well,
        ' but they are read back only when that number matches no format.
        IniFile.SaveValue(strProfSection, KEY_RENMODE, CType(cmbPaperFormat.SelectedItem, clsListWithItemData).ItemData.ToString, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_RENMODE2, nudPaperWidth.Value.ToString, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_RENMODE3, nudPaperHeight.Value.ToString, m_strProfDir)
        ' Read back in cmbProfile_SelectedIndexChanged, where a value of 1 means landscape.
        IniFile.SaveValue(strProfSection, KEY_RENMODE4, IIf(optLandscape.Checked, VALUE_TRUE, VALUE_FALSE).ToString, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_RENMODE_P, nudMarginTop.Value.ToString, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_RENMODE_S, nudMarginBottom.Value.ToString, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_RENMODE2_P, nudMarginLeft.Value.ToString, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_RENMODE2_S, nudMarginRight.Value.ToString, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_PIC_NUMHORIZ, nudPicsHorizontal.Value.ToString, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_PIC_NUMVERT, nudPicsVertical.Value.ToString, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_PIC_MINDIST_X, nudMinDistanceX.Value.ToString, m_strProfDir)
        IniFile.SaveValue(strProfSection, KEY_PIC_MINDIST_Y, nudMinDistanceY.Value.ToString, m_strProfDir)
        ' The values above are only buffered until this Flush writes them out.
        IniFile.Flush(m_strProfDir)

        If panEdit.Tag.ToString = "NEW" Then
            cmbProfile.Items.Add(New clsListWithItemData(txtProfileName.Text, strProfSection))
            ' Selecting the new entry reloads the controls from the section just written.
            cmbProfile.SelectedIndex = cmbProfile.Items.Count - 1
        ElseIf panEdit.Tag.ToString = "EDIT" Then
            ' Only the display item is replaced; the section name stays the same.
            cmbProfile.Items(cmbProfile.SelectedIndex) = New clsListWithItemData(txtProfileName.Text, strProfSection)
        End If
    End Sub

    ''' <summary>
    ''' The static entry gets fixed defaults. For a saved profile, each value is read and applied
    ''' only if it lies within the control's Minimum and Maximum. A missing or out-of-range key
    ''' therefore leaves the control's current value in place.
    ''' </summary>
    Private Sub cmbProfile_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProfile.SelectedIndexChanged
        Dim strSection As String = CType(cmbProfile.SelectedItem, clsListWithItemData).ItemTag
        Dim intTmp As Integer
        txtProfileName.Text = cmbProfile.SelectedItem.ToString

        ' Deleting or editing the built-in entry is disabled.
        ControlHelper.SetEnabled(Not (strSection = ITEM_TAG_STATIC), btnProfileDel, btnProfileEdit)

        If strSection = ITEM_TAG_STATIC Then
            ' present values for rename mode == original when Static Item is selected
            Dim i As Integer
            For i = 0 To cmbPaperFormat.Items.Count - 1
                ' Selecting this item raises cmbPaperFormat_SelectedIndexChanged, which sets width
                ' and height from the PDF paper size.
                If CType(cmbPaperFormat.Items(i), clsListWithItemData).ItemData = 4 Then
                    cmbPaperFormat.SelectedIndex = i
                    Exit For
                End If
            Next
            optPortrait.Checked = True
            nudMarginBottom.Value = 20
            nudMarginLeft.Value = 20
            nudMarginRight.Value = 20
            nudMarginTop.Value = 20
            nudPicsHorizontal.Value = 2
            nudPicsVertical.Value = 4
            nudMinDistanceX.Value = 10
            nudMinDistanceY.Value = 10
        Else
            Dim intCount As Integer
            intTmp = IniFile.ReadIntKey(strSection, KEY_RENMODE, m_strProfDir)
            For intCount = 0 To cmbPaperFormat.Items.Count - 1
                If CType(cmbPaperFormat.Items(intCount), clsListWithItemData).ItemData = intTmp Then
                    cmbPaperFormat.SelectedItem = cmbPaperFormat.Items(intCount)
                    Exit For
                End If
            Next
            ' When the loop runs to its end without Exit For, intCount equals Items.Count, so this
            ' tests "no item matched". Only then are the stored width and height used; otherwise
            ' the format handler has already set them.
            If intTmp = -1 Or intCount = cmbPaperFormat.Items.Count Then ' User format
                intTmp = IniFile.ReadIntKey(strSection, KEY_RENMODE2, m_strProfDir)
                If intTmp >= nudPaperWidth.Minimum And intTmp <= nudPaperWidth.Maximum Then nudPaperWidth.Value = intTmp
                intTmp = IniFile.ReadIntKey(strSection, KEY_RENMODE3, m_strProfDir)
                If intTmp >= nudPaperHeight.Minimum And intTmp <= nudPaperHeight.Maximum Then nudPaperHeight.Value = intTmp
            End If

            intTmp = IniFile.ReadIntKey(strSection, KEY_RENMODE4, m_strProfDir)
            ' Orientation is set after the size, so its CheckedChanged handler swaps the
            ' dimensions if they disagree.
            If intTmp = 1 Then optLandscape.Checked = True Else optPortrait.Checked = True

            intTmp = IniFile.ReadIntKey(strSection, KEY_RENMODE_P, m_strProfDir)
            If intTmp >= nudMarginTop.Minimum And intTmp <= nudMarginTop.Maximum Then nudMarginTop.Value = intTmp
            intTmp = IniFile.ReadIntKey(strSection, KEY_RENMODE_S, m_strProfDir)
            If intTmp >= nudMarginBottom.Minimum And intTmp <= nudMarginBottom.Maximum Then nudMarginBottom.Value = intTmp
            intTmp = IniFile.ReadIntKey(strSection, KEY_RENMODE2_P, m_strProfDir)
            If intTmp >= nudMarginLeft.Minimum And intTmp <= nudMarginLeft.Maximum Then nudMarginLeft.Value = intTmp
            intTmp = IniFile.ReadIntKey(strSection, KEY_RENMODE2_S, m_strProfDir)
            If intTmp >= nudMarginRight.Minimum And intTmp <= nudMarginRight.Maximum Then nudMarginRight.Value = intTmp

            intTmp = IniFile.ReadIntKey(strSection, KEY_PIC_NUMHORIZ, m_strProfDir)
            If intTmp >= nudPicsHorizontal.Minimum And intTmp <= nudPicsHorizontal.Maximum Then nudPicsHorizontal.Value = intTmp
            intTmp = IniFile.ReadIntKey(strSection, KEY_PIC_NUMVERT, m_strProfDir)
            If intTmp >= nudPicsVertical.Minimum And intTmp <= nudPicsVertical.Maximum Then nudPicsVertical.Value = intTmp
            intTmp = IniFile.ReadIntKey(strSection, KEY_PIC_MINDIST_X, m_strProfDir)
            If intTmp >= nudMinDistanceX.Minimum And intTmp <= nudMinDistanceX.Maximum Then nudMinDistanceX.Value = intTmp
            intTmp = IniFile.ReadIntKey(strSection, KEY_PIC_MINDIST_Y, m_strProfDir)
            If intTmp >= nudMinDistanceY.Minimum And intTmp <= nudMinDistanceY.Maximum Then nudMinDistanceY.Value = intTmp
        End If

    End Sub
    ''' <summary>
    ''' Applies the chosen paper size to the document and reads its page size back in millimetres,
    ''' rounded by CLng. A user-defined size keeps the typed values. The catch skips a size the
    ''' numeric controls cannot hold, because setting a NumericUpDown beyond its range throws.
    ''' </summary>
    Private Sub cmbPaperFormat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPaperFormat.SelectedIndexChanged
        If Not m_bInitializing Then
            m_objPDFDoc.PaperSize = CType(CType(cmbPaperFormat.SelectedItem, clsListWithItemData).ItemData, clsPDF.pdfPaperSizes)
            If m_objPDFDoc.PaperSize <> clsPDF.pdfPaperSizes.pdfUser Then
                Try
                    nudPaperWidth.Value = CLng(m_objPDFDoc.PageWidth / m_objPDFDoc.PDFConvFactor)
                    nudPaperHeight.Value = CLng(m_objPDFDoc.PageHeight / m_objPDFDoc.PDFConvFactor)
                Catch ex As Exception
                    ' Nothing 
                End Try
            End If
            checkOrientation()
        End If
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.showHelp(Me, m_strHelpFile)
    End Sub

    ''' <summary>
    ''' Guards against tiny cells, asks for the target file, builds all thumbnail pages and the
    ''' index page into the temp PDF, and then moves the file into place.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If m_intCellWidth < 10 Or m_intCellHeight < 10 Then
            MsgBox(DialogHelper.GetText("Messages", "589", m_intCellWidth.ToString, m_intCellHeight.ToString), MsgBoxStyle.Exclamation, DialogHelper.GetText("Messages", "592"))
        Else
            ' Selection Window for the targetfile
            Dim strTempFile As String = IniFile.fstrGetProfileString(Me.Name, "LastPdfFile", AppState.SettingsFile)
            If strTempFile = "" Then strTempFile = "PictureIndex.pdf"

            With AppState.MainForm.dlgSave
                .Filter = "PDF (*.pdf)|*.pdf"
                .FileName = strTempFile
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    strTempFile = .FileName
                Else
                    ' Cancelling the dialog leaves the path empty, which ends the build below
                    ' before anything is written.
                    strTempFile = ""
                End If
            End With

            If strTempFile = "" Then
                MsgBox(DialogHelper.GetText("Messages", "595", PDF_FILE_EXT), MsgBoxStyle.Exclamation, DialogHelper.GetText("Messages", "592"))
                Return
            End If
            ' The form stays disabled while building, since DoEvents in the loop below would otherwise let
            ' further clicks through.
            Me.Cursor = Cursors.WaitCursor
            Me.Enabled = False
            ' Thumbnails are scaled for 300 dpi output.
            Const RES_PDF_HIGH As Integer = 300

            Dim imgTemp As Drawing.Image
            Dim strtmpFiles() As String
            Dim intCellWidthPx As Integer
            Dim intCellHeightPx As Integer
            Dim sngPicWidth As Integer
            Dim sngPicHeight As Integer
            Dim sngMaxPicWidthNext_mm As Double
            Dim sngMaxHeightNext_mm As Double

            ' Millimetres to pixels at 300 dpi: 75 mm * 300 / 25.4 = 885.8, which the Integer
            ' assignment rounds to 886.
            intCellWidthPx = m_intCellWidth * RES_PDF_HIGH / 25.4
            intCellHeightPx = m_intCellHeight * RES_PDF_HIGH / 25.4
            ' The page is always set to portrait with the boxes' width and height. Landscape is
            ' expressed only by checkOrientation having made width the larger side.
            m_objPDFDoc.Orientation = clsPDF.pdfOrientations.pdfPortrait
            m_objPDFDoc.PageWidth = nudPaperWidth.Value * m_objPDFDoc.PDFConvFactor
            m_objPDFDoc.PageHeight = nudPaperHeight.Value * m_objPDFDoc.PDFConvFactor

            ' The temp folder must exist, because the document's file name points into it.
            Directory.CreateDirectory(AppState.SettingsFolder & PDF_TEMP_DIR)
            m_objPDFDoc.beginDoc()

            m_objPDFDoc.setPDFFont(clsPDF.pdfFontNames.FONT_ARIAL, 8, clsPDF.pdfFontStyles.FONT_NORMAL)
            Dim fntPDF As New System.Drawing.Font(FONT_USUAL, 8, Drawing.FontStyle.Regular)
            ' GetGdiTextWidth measures in screen pixels; this turns them into mm.
            Dim dblPixelToMm As Double
            Using objGraphics As Graphics = Me.CreateGraphics()
                dblPixelToMm = 25.4 / objGraphics.DpiX
            End Using
            ' Top-left corner of the current cell in millimetres, starting at the left and top
            ' margins.
            Dim dblMarginPageX As Double = CDbl(nudMarginLeft.Value)
            Dim dblMarginPageY As Double = CDbl(nudMarginTop.Value)
            Dim i, intPageCntPics, intPageCntRows As Integer
            intPageCntPics = 1 ' = Consecutive Number of Pics in the row
            intPageCntRows = 1 ' = Consecutive Number of Rows on the page
            Dim strFilename As String = DialogHelper.GetText(Me.Name, "596")
            Dim strLowResPdfName As String = ""

            ' The selected list is read with indices 1 to Count. strtmpFiles is sized Count + 1,
            ' so slot 0 stays unused and slot n holds the file printed as number n.
            AppState.MainForm.fillFilesSelected(-1)
            ReDim strtmpFiles(AppState.MainForm.aodFilesSelected.Count)
            i = 0

            ' Cycle thru all selected Files
            For cnt As Integer = 1 To AppState.MainForm.aodFilesSelected.Count
                AppState.MainForm.stbMain.Items(tsInfo).Text = ControlHelper.FormatText(AppState.ColumnTitles(6), cnt.ToString, AppState.MainForm.aodFilesSelected.Count.ToString)
                Application.DoEvents()
                ' i counts pictures actually placed. The catch below takes it back, so a failed
                ' file's slot is reused and the numbers under the pictures match the index page.
                i += 1
                strtmpFiles(i) = AppState.MainForm.lstFiles.Items(CInt(AppState.MainForm.aodFilesSelected(cnt))).Name

                Try
                    ' LoadImage and Resize it and access the needed exifdata
                    Using objFS As New System.IO.FileStream(strtmpFiles(i), IO.FileMode.Open, IO.FileAccess.Read), imgSource As Drawing.Image = System.Drawing.Image.FromStream(objFS)
                        ' Scales to fit the cell's pixel box while the stream is open. The actual
                        ' size comes back in sngPicWidth and sngPicHeight, in pixels.
                        imgTemp = ImageScaler.ScaleToFit(imgSource, intCellWidthPx, intCellHeightPx, sngPicWidth, sngPicHeight, True)
                    End Using

                    ' The scaled image is re-encoded as JPEG in memory and handed to printImage as
                    ' a stream.
                    Dim ms As New MemoryStream()
                    imgTemp.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                    imgTemp.Dispose()

                    ' Print the Image
                    sngMaxPicWidthNext_mm = dblMarginPageX + ((intCellWidthPx - sngPicWidth) / (2 * RES_PDF_HIGH)) * 25.4
                    sngMaxHeightNext_mm = dblMarginPageY + ((intCellHeightPx - sngPicHeight) / (2 * RES_PDF_HIGH)) * 25.4
                    m_objPDFDoc.printImage(ms, sngMaxPicWidthNext_mm, sngMaxHeightNext_mm, 0, 0, "")
                    ms.Dispose()

                    ' Print File-No under the picture
                    m_objPDFDoc.printText(i.ToString, sngMaxPicWidthNext_mm, sngMaxHeightNext_mm + sngPicHeight / RES_PDF_HIGH * 25.4 + 4)

                    ' Advances one cell to the right, wrapping to the next row after
                    ' nudPicsHorizontal pictures. After nudPicsVertical rows it writes the footer
                    ' and starts a new page. With 2 x 4, the ninth picture lands on page two.
                    intPageCntPics += 1 ' Ok, was printed
                    If intPageCntPics <= nudPicsHorizontal.Value Then ' still the same row
                        dblMarginPageX += m_intCellWidth + nudMinDistanceX.Value
                    Else
                        intPageCntPics = 1
                        dblMarginPageX = nudMarginLeft.Value
                        intPageCntRows = intPageCntRows + 1

                        If intPageCntRows <= nudPicsVertical.Value Then ' Switch the row
                            dblMarginPageY += m_intCellHeight + nudMinDistanceY.Value
                        Else
                            ' Footer for each thumbnail page: title, page word and page count. It
                            ' is centered using the GDI width of the 8 pt font, converted to mm, and
                            ' placed 8 mm above the bottom edge.
                            strLowResPdfName = m_objPDFDoc.PDFTitle & " - " & strFilename & " " & m_objPDFDoc.PageCount.ToString
                            ' The footer shows title, page word and page number. It is centred
                            ' with the GDI width converted from screen pixels to mm and placed 8
                            ' mm above the bottom edge.
                            m_objPDFDoc.printText(strLowResPdfName, (nudPaperWidth.Value - ControlHelper.GetGdiTextWidth(strLowResPdfName, fntPDF) * dblPixelToMm) / 2, nudPaperHeight.Value - 8)
                            intPageCntRows = 1
                            dblMarginPageY = nudMarginTop.Value
                            m_objPDFDoc.endPage()
                            m_objPDFDoc.beginPage()
                        End If
                    End If
                Catch ex As Exception
                    ' A file that cannot be opened or decoded is skipped. The layout counters are
                    ' not advanced, so the next picture takes its cell.
                    i -= 1
                End Try
            Next
            ' Both counters are 1 only right after a page break or when nothing was placed. In all
            ' other cases the current page is partly filled and is closed here with its footer.
            If intPageCntRows <> 1 Or intPageCntPics <> 1 Then ' Last page not full or just a few pics 
                strLowResPdfName = m_objPDFDoc.PDFTitle & " - " & strFilename & " " & m_objPDFDoc.PageCount.ToString
                m_objPDFDoc.printText(strLowResPdfName, (nudPaperWidth.Value - ControlHelper.GetGdiTextWidth(strLowResPdfName, fntPDF) * dblPixelToMm) / 2, nudPaperHeight.Value - 8)
                m_objPDFDoc.endPage()
                m_objPDFDoc.beginPage()
            End If

            ' Index-Page
            strLowResPdfName = m_objPDFDoc.PDFTitle & " - " & strFilename & " " & m_objPDFDoc.PageCount.ToString
            m_objPDFDoc.printText(strLowResPdfName, (nudPaperWidth.Value - ControlHelper.GetGdiTextWidth(strLowResPdfName, fntPDF) * dblPixelToMm) / 2, nudPaperHeight.Value - 8)

            m_objPDFDoc.setPDFFont(clsPDF.pdfFontNames.FONT_ARIAL, 14, clsPDF.pdfFontStyles.FONT_BOLD)
            m_objPDFDoc.printText(m_objPDFDoc.PDFTitle, nudMarginLeft.Value, nudMarginTop.Value)
            m_objPDFDoc.setPDFFont(clsPDF.pdfFontNames.FONT_ARIAL, 8, clsPDF.pdfFontStyles.FONT_NORMAL)
            ' The index list begins 8 mm below the title, one 4 mm line per file.
            dblMarginPageY = nudMarginTop.Value + 8

            For iCount As Integer = 1 To i
                ' Stops at the first empty name.
                If strtmpFiles(iCount).Trim = "" Then Exit For
                m_objPDFDoc.printText(iCount.ToString & ": " & strtmpFiles(iCount), nudMarginLeft.Value, dblMarginPageY)
                dblMarginPageY += 4
                ' Starts a new page with its footer once the next line would fall below the bottom
                ' margin.
                If dblMarginPageY > (nudPaperHeight.Value - nudMarginBottom.Value) And iCount < strtmpFiles.Length Then
                    dblMarginPageY = nudMarginTop.Value
                    m_objPDFDoc.endPage()
                    m_objPDFDoc.beginPage()
                    strLowResPdfName = m_objPDFDoc.PDFTitle & " - " & strFilename & " " & m_objPDFDoc.PageCount.ToString
                    m_objPDFDoc.printText(strLowResPdfName, (nudPaperWidth.Value - ControlHelper.GetGdiTextWidth(strLowResPdfName, fntPDF) * dblPixelToMm) / 2, nudPaperHeight.Value - 8)
                End If
            Next
            ' The document is finished and disposed here. After a failed move, init_objPDFDoc
            ' supplies a fresh one so OK can be pressed again.
            m_objPDFDoc.endDoc()
            m_objPDFDoc.Dispose()

            ' The path is remembered before the move, so it is kept even when the move fails.
            IniFile.SaveValue(Me.Name, "LastPdfFile", strTempFile, AppState.SettingsFile)
            Me.Cursor = Cursors.Default

            Try
                ' The existing target is deleted first because File.Move throws when the
                ' destination exists.
                If File.Exists(strTempFile) Then
                    File.Delete(strTempFile)
                End If
                File.Move(AppState.SettingsFolder & PDF_TEMP_DIR & PDF_TEMP_FILE, strTempFile)
                Try
                    Process.Start(strTempFile) ' Open PDF in PDF-Viewer
                Catch exViewer As Exception
                    ' No viewer to open it (no xdg-open on Linux): the PDF is written all the same.
                End Try
                Me.Enabled = True ' a disabled form ignores Close under Mono
                Me.Close()
            Catch ex As Exception
                ' The message names both the temp file and the target, since the finished PDF
                ' stays in the temp folder when the move fails.
                MsgBox(DialogHelper.GetText("Messages", "599", AppState.SettingsFolder & PDF_TEMP_DIR & PDF_TEMP_FILE, strTempFile), MsgBoxStyle.Exclamation, DialogHelper.GetText("Messages", "592"))
                init_objPDFDoc()
                Me.Enabled = True
            End Try
        End If
    End Sub
    Private Sub frmPictureIndex_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The check covers a close before Load has created the document.
        If Not m_objPDFDoc Is Nothing Then m_objPDFDoc.Dispose()
    End Sub
    Private Sub frmPictureIndex_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyData = Keys.F1 Then ControlHelper.showHelp(Me, m_strHelpFile)
    End Sub

    ''' <summary>
    ''' The order matters: the format list must hold ItemData before profiles select a format, and
    ''' the document must exist and m_bInitializing be False before loadProfiles triggers the format
    ''' handler.
    ''' </summary>
    Private Sub frmPictureIndex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DialogHelper.TranslateForm(Me, "")

        loadPaperFormats()
        init_objPDFDoc()

        ToolTipHelper.setToolTips(ToolTip1, New Control() {cmdCancel, cmdHelp, cmdOK})

        ToolTipHelper.PositionForm(Me, -1, -1)
        m_bInitializing = False
        loadProfiles(ITEM_TAG_STATIC)
    End Sub
    ''' <summary>
    ''' Cell size = (paper - both margins - gaps between cells) / cell count, per axis. Example:
    ''' (210 - 20 - 20 - 1 * 10) / 2 = 80 mm wide and (297 - 20 - 20 - 3 * 10) / 4 = 56.75, shown as
    ''' 57 mm high. The catch covers a count of 0, where Decimal division throws.
    ''' </summary>
    Private Sub PictureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudPaperHeight.ValueChanged, nudPaperWidth.ValueChanged, nudPicsHorizontal.ValueChanged, nudPicsVertical.ValueChanged, nudMinDistanceX.ValueChanged, nudMinDistanceY.ValueChanged, nudMarginTop.ValueChanged, nudMarginBottom.ValueChanged, nudMarginLeft.ValueChanged, nudMarginRight.ValueChanged
        Try
            m_intCellWidth = CType((nudPaperWidth.Value - nudMarginLeft.Value - nudMarginRight.Value - (nudPicsHorizontal.Value - 1) * nudMinDistanceX.Value) / nudPicsHorizontal.Value, Integer)
            m_intCellHeight = CType((nudPaperHeight.Value - nudMarginTop.Value - nudMarginBottom.Value - (nudPicsVertical.Value - 1) * nudMinDistanceY.Value) / nudPicsVertical.Value, Integer)
            lblPicMaxSize.Text = m_intCellWidth.ToString & " x " & m_intCellHeight.ToString & " mm"
        Catch ex As Exception
            ' Nothing
        End Try
    End Sub
    Private Sub Number_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudPaperHeight.LostFocus, nudPaperWidth.LostFocus, nudPicsHorizontal.LostFocus, nudPicsVertical.LostFocus, nudMinDistanceX.LostFocus, nudMinDistanceY.LostFocus, nudMarginTop.LostFocus, nudMarginBottom.LostFocus, nudMarginLeft.LostFocus, nudMarginRight.LostFocus
        ControlHelper.ValidateNumber(sender)
    End Sub
    ''' <summary>
    ''' When a typed size still equals the document's current page size in mm, only the orientation
    ''' check runs. Any other size moves the format selection to the first entry.
    ''' </summary>
    Private Sub PaperSize_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPaperWidth.LostFocus, nudPaperHeight.LostFocus
        Try
            If nudPaperWidth.Value = CLng(m_objPDFDoc.PageWidth / m_objPDFDoc.PDFConvFactor) And
            nudPaperHeight.Value = CLng(m_objPDFDoc.PageHeight / m_objPDFDoc.PDFConvFactor) Then
                ' Ok, no change of the format
                checkOrientation()
            Else
                cmbPaperFormat.SelectedIndex = 0
            End If
        Catch ex As Exception
            ' Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Both buttons fire on a switch, one unchecking and one checking. The second call finds
    ''' nothing left to swap.
    ''' </summary>
    Private Sub optOrientation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPortrait.CheckedChanged, optLandscape.CheckedChanged
        checkOrientation()
    End Sub
End Class
