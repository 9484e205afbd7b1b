Imports System.IO
Imports App


Public Class frmNewNamesFromFile
    Private strFormHelpfile As String = AppState.HelpPrefix & ""
    Private strSeparator As String
    Private cboNewFileNames() As ComboBox
    Private lblNewFNopt() As Label
    Private colNewFiles As ListView = New ListView

    ''' <summary>Shows the dialog to select the file, and returns the path to file.</summary>
    Private Function SelectNamesFile() As String
        With AppState.MainForm.dlgOpen
            .Filter = DialogHelper.GetText("frmNewNamesFromFile", "Delimiter Separated Values Files") & "|*.csv;*.tsv;*.txt"
            .Multiselect = False
            If .ShowDialog() = DialogResult.OK Then
                Return .FileName
            Else
                Return ""
            End If
        End With
    End Function

    Private Sub selSeparator()
        ' Setting SelectedIndex raises cmbSeparator_SelectedIndexChanged, which loads the file.
        ' These indexes must match that handler. An unrecognised separator leaves the selection
        ' unchanged.
        Dim intIndex As Integer = cmbSeparator.SelectedIndex
        Select Case StructureFile.GetSeparator(txtFile.Text)
            Case "|" : cmbSeparator.SelectedIndex = 3
            Case vbTab : cmbSeparator.SelectedIndex = 2
            Case "," : cmbSeparator.SelectedIndex = 1
        End Select
        ' An index that stays the same raises no event, so the new file is loaded here.
        If cmbSeparator.SelectedIndex = intIndex And intIndex > 0 Then cmbSeparator_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ' - Populate the dropdown controls with the columns of the file
    Private Sub FillColumnCombos() 'show columns for previews
        Dim intI As Integer
        Dim itmTemp As ListViewItem
        Dim intCol As Integer

        cmbOldFN.Items.Clear()
        cmbNewFN.Items.Clear()

        ' Index 0 means no separator, so every column combo is emptied and disabled.
        If strSeparator = "" Then
            For intI = 1 To cboNewFileNames.GetUpperBound(0)
                cboNewFileNames(intI).Items.Clear()
                cboNewFileNames(intI).Enabled = False
                lblNewFNopt(intI).Enabled = False
            Next intI
            ControlHelper.SetEnabled(False, lblOldFN, cmbOldFN, lblNewFN, cmbNewFN)
        Else
            For intI = 1 To cboNewFileNames.GetUpperBound(0)
                cboNewFileNames(intI).Items.Clear()
                cboNewFileNames(intI).Enabled = True
                lblNewFNopt(intI).Enabled = True
            Next intI
            ControlHelper.SetEnabled(True, lblOldFN, cmbOldFN, lblNewFN, cmbNewFN)

            'List items
            If colNewFiles.Items.Count > 0 Then
                itmTemp = colNewFiles.Items(0)

                For intCol = 0 To itmTemp.SubItems.Count - 1
                    cmbOldFN.Items.Add(itmTemp.SubItems(intCol).Text)
                    cmbNewFN.Items.Add(itmTemp.SubItems(intCol).Text)
                    For intI = 1 To cboNewFileNames.GetUpperBound(0)
                        cboNewFileNames(intI).Items.Add(itmTemp.SubItems(intCol).Text)
                    Next intI
                Next intCol
                itmTemp = Nothing
            End If
        End If

        ' The combos were just cleared, so the OK state has to be checked again.
        cmdOK_enable(Nothing, Nothing)
    End Sub

    ' - Updates the main form to reflect the new file names
    Private Sub updateTheFormsNewFileName()
        AppState.MainForm.Cursor = Cursors.WaitCursor
        Dim intI As Integer
        Dim intX As Integer
        ' Row 1 holds the old name, row 2 the new name and row 2+n the part picked in option combo
        ' n (slot 0 of the combo array is empty); each column is one row of the file.
        Dim arrOutput(0 To cboNewFileNames.GetUpperBound(0) + 2, 0 To colNewFiles.Items.Count - 1) As String
        Dim itmTemp As ListViewItem

        'Get elements from the order of files
        For intI = 1 To colNewFiles.Items.Count - 1
            itmTemp = colNewFiles.Items(intI)
            'Retrieve the file names from the combos
            On Error Resume Next 'Should never happen, unless a field is empty
            arrOutput(1, intI) = itmTemp.SubItems(cmbOldFN.SelectedIndex).Text
            arrOutput(2, intI) = itmTemp.SubItems(cmbNewFN.SelectedIndex).Text
            'get parts of the various names
            For intX = 1 To cboNewFileNames.GetUpperBound(0)
                arrOutput(2 + intX, intI) = itmTemp.SubItems(cboNewFileNames(intX).SelectedIndex).Text
            Next intX
            On Error GoTo 0
            itmTemp = Nothing
        Next intI

        For intI = 0 To AppState.MainForm.lstFiles.Items.Count - 1
            AppState.MainForm.stbMain.Items(StringTable.GetString(6457)).Text = ControlHelper.FormatText(AppState.ColumnTitles(6), intI.ToString, CStr(AppState.MainForm.lstFiles.Items.Count))
#Region "Update matching files"
            ' Apply-to index 0 means every file, 1 only selected files, and 2 only unselected
            ' files.
            If (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 0) Or _
            (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 1 And AppState.MainForm.lstFiles.Items(intI).Selected) Or _
            (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 2 And Not AppState.MainForm.lstFiles.Items(intI).Selected) Then
                'File should be renamed
                'Find the row where the old name is stored
                Dim El = AppState.MainForm.lstFiles.Items(intI)
                Dim str As String
                Dim str2 As String
                For intX = 1 To arrOutput.GetUpperBound(1)
                    ' A row without the old-name column has no old name and matches no file.
                    If arrOutput(1, intX) Is Nothing Then Continue For
                    str = arrOutput(1, intX).ToUpper
                    ' Both sides are uppercased, so matching ignores case. An old name containing
                    ' " [ " is compared with the item's Name instead of its third column.
                    str2 = IIf(InStr(str, " [ ") > 0, El.Name, El.SubItems(2).Text).ToString.ToUpper
                    If str = str2 Then 'We should update this
                        ' Each field number in angle brackets in the template is replaced by a
                        ' field: <1> by the new name, <2> by option 1, and so on. Example:
                        ' "<1>_<4>" with new name "A" and option 3 "B" gives "A_B". The brackets
                        ' cannot occur in a name, so an inserted value is never replaced again.
                        El.SubItems(3).Text = txtStructure.Text
                        ' Starting at 2 keeps the old name (row 1) out of the template.
                        For i As Integer = 2 To arrOutput.GetUpperBound(0)
                            If arrOutput(i, intX) Is Nothing Then arrOutput(i, intX) = ""
                            El.SubItems(3).Text = Replace(El.SubItems(3).Text, _
                                                                "<" & CStr(i - 1) & ">", arrOutput(i, intX))
                        Next i

                        'adjust the extension (if the appropriate check box is selected)
                        If chkKeepFileExtension.CheckState = CheckState.Checked Then
                            Dim strOriginalString As String = FileRenamer.GetFileExtension(El.SubItems(2).Text, True)
                            Dim strExt As String
                            Dim strNewName As String

                            strExt = FileRenamer.GetFileExtension(El.SubItems(3).Text, True)
                            ' The new name's extension is only stripped when it is at most 4
                            ' characters; a longer one stays as part of the name before the
                            ' original extension is added.
                            strNewName = IIf(strExt.Length <= 4, FileRenamer.WithoutExtension(El.SubItems(3).Text), El.SubItems(3).Text).ToString

                            'Add original extension
                            El.SubItems(3).Text = strNewName & strOriginalString
                        End If
                        ' Only the first matching row is applied; later rows with the same old
                        ' name are ignored.
                        Exit For
                    End If
                Next intX
                El = Nothing
#End Region
            End If
        Next intI

        Call AppState.MainForm.refreshPreview()
    End Sub

    Private Sub cmdOK_enable(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbOldFN.SelectedIndexChanged, cmbNewFN.SelectedIndexChanged
        ' OK stays disabled until both an old-name column and a new-name column are chosen.
        ControlHelper.SetEnabled(cmbNewFN.Text <> "" And cmbOldFN.Text <> "", cmdOK)
    End Sub

    Private Sub cmbSeparator_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbSeparator.SelectedIndexChanged
        Select Case cmbSeparator.SelectedIndex
            Case 0 : strSeparator = ""
            Case 1 : strSeparator = ","
            Case 2 : strSeparator = vbTab
            Case 3 : strSeparator = "|"
        End Select
        ' The file is read again on every separator change, so the column lists always match the
        ' chosen separator.
        StructureFile.GetDelimitedFileContents(txtFile.Text, True, colNewFiles, strSeparator)
        Call FillColumnCombos()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Call ControlHelper.ShowHelp(Me, strFormHelpfile)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        'GO!
        Call updateTheFormsNewFileName()
        ' Settings are saved only when OK is pressed, not on Cancel.
        Call ControlHelper.SaveDialogState(Me, Me.Name, 1)
        Me.Close()
    End Sub

    Private Sub cmdSelFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelFile.Click
        Dim strLocation As String = SelectNamesFile()
        If strLocation = "" Then Exit Sub
        txtFile.Text = strLocation
        selSeparator()
    End Sub

    Private Sub frmNewNamesFromFile_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If eventArgs.KeyData = System.Windows.Forms.Keys.F1 Then
            ControlHelper.ShowHelp(Me, strFormHelpfile)
        End If
    End Sub

    Private Sub frmNewNamesFromFile_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Controls are collected by name prefix, and the loops in this form use indexes from 1.
        cboNewFileNames = clsControlArrays.getControlArray(Me, "cmbNewFNopt_")
        lblNewFNopt = clsControlArrays.getControlArray(Me, "lblNewFNopt_")

        ControlHelper.FillComboBox(cmbSeparator, "", -1)

        Dim i As Integer
        Dim intTemp As Integer

        DialogHelper.TranslateForm(Me, "")

        ToolTipHelper.SetToolTips(ToolTip1, New Control() {cmdCancel, cmdHelp, cmdOK, cmdSelFile})

        ToolTipHelper.PositionForm(Me, -1, -1)

        ' "#" in a label stands for the field number of its option (2 for option 1).
        For i = 1 To lblNewFNopt.GetUpperBound(0)
            lblNewFNopt(i).Text = Replace(lblNewFNopt(i).Text, "#", CStr(i + 1))
        Next

        'Load last values (not store)
        Try
            Dim strTemp$
            strTemp = IniFile.fstrGetProfileString(Me.Name, "txtFile", AppState.SettingsFile)
            If strTemp <> "" Then
                txtFile.Text = Replace(strTemp, Chr(144), "")
                ' A stale path is cleared, so the separator and column combos stay disabled.
                If File.Exists(txtFile.Text) Then 'Only set these if the file's valid
                    selSeparator()
                Else
                    txtFile.Text = ""
                End If
            End If
            strTemp = IniFile.fstrGetProfileString(Me.Name, "txtStructure", AppState.SettingsFile)
            If strTemp <> "" Then
                txtStructure.Text = Replace(strTemp, Chr(144), "")
            End If
            'Get last positions of combo boxes
            intTemp = IniFile.ReadIntKey(Me.Name, "cmbOldFN", AppState.SettingsFile)
            ' Saved indexes are restored only after selSeparator has loaded the columns and
            ' enabled the combos. An index beyond the item count throws and is swallowed by the
            ' Try.
            If intTemp <> -1 And cmbOldFN.Enabled = True Then cmbOldFN.SelectedIndex = intTemp

            intTemp = IniFile.ReadIntKey(Me.Name, "cmbNewFN", AppState.SettingsFile)
            If intTemp <> -1 And cmbNewFN.Enabled = True Then cmbNewFN.SelectedIndex = intTemp

            For i = 1 To cboNewFileNames.GetUpperBound(0)
                intTemp = IniFile.ReadIntKey(Me.Name, "cmbNewFNopt_" & i, AppState.SettingsFile)
                If intTemp <> -1 And cboNewFileNames(i).Enabled = True Then cboNewFileNames(i).SelectedIndex = intTemp
            Next i
        Catch Excep As Exception
        End Try

        ' This is outside the Try, so a failure restoring the combos still lets the checkbox be
        ' restored.
        intTemp = IniFile.ReadIntKey(Me.Name, "chkKeepFileExtension", AppState.SettingsFile)
        If intTemp <> -1 Then chkKeepFileExtension.CheckState = CType(intTemp, CheckState)
    End Sub

    Private Sub txtFile_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFile.TextChanged
        ControlHelper.SetEnabled(txtFile.Text.Trim <> "", cmbSeparator, lblSeparator)
    End Sub


End Class
