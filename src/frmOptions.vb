' Lets the user edit program options in a dialog. Load copies values from AppState, the settings
' file and the main form into the controls; the buttons and pickers change them; OK writes them
' back to AppState and the settings file, then refreshes the main form. Font choices are held in
' form fields and colours in the picture boxes until OK commits them, and cmdSelColor_Click
' redraws the preview label from both. A language choice takes effect at once, writing the
' settings file and retranslating this form, so Cancel writes back the language captured at load.
Option Strict Off
Option Explicit On

Imports System.IO
Imports App

Public NotInheritable Class frmOptions
	
	
    Dim strHelpFile As String = AppState.HelpPrefix & StringTable.GetString(27620)
    ''' <summary>
    ''' These three fields hold the pending font choice; AppState is only updated from them in
    ''' cmdOK_Click.
    ''' </summary>
    Dim fontNewDialog As String = AppState.DialogFontName
    Dim fontNewDialogSize As Integer = AppState.DialogFontSize
    Dim fontNewDialogStyle As Integer = AppState.DialogFontStyle
    ''' <summary>
    ''' Filled in Load from the picColor_ controls; cmdSelColor_Click uses entry 0 as the preview
    ''' back colour and entry 1 as its fore colour.
    ''' </summary>
    Dim myPicColor() As PictureBox
    ''' <summary>
    ''' Holds the combo text of the language active when the form opened, as name plus padding plus
    ''' file path.
    ''' </summary>
    Dim mstrStartLanguage As String
    Dim loading As Boolean
	
	Private Sub chkExperts_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkExperts.CheckStateChanged
        ' Load sets loading to True while it fills the check boxes, so this warning appears only
        ' when the user ticks the box, not when the saved state is loaded.
        If chkExperts.CheckState = CheckState.Checked And Not loading Then
            MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(22072)), MsgBoxStyle.Exclamation, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(6318)))
        End If
    End Sub

    Private Sub cmbLngSel_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLngSel.SelectedIndexChanged
        Dim retVal As Integer
        Dim c As clsListWithItemData

        ' Each item holds the display name, 100 spaces and the .lng path, with the flag number as
        ' ItemData.
        c = Me.cmbLngSel.SelectedItem
        retVal = c.ItemData

        ' set flag (a language file without a flag number has none)
        If retVal > 0 Then Me.picLng.Image = imgLstFlags.Images(retVal - 1)
        ' For the text "English" + 100 spaces + path, Left(…, 100) is "English" plus 93 spaces and
        ' trims to "English". Mid from position 100 starts inside the padding, so trimming it
        ' leaves just the path.
        IniFile.SaveValue(StringTable.GetString(12017), StringTable.GetString(27494), Strings.Left(Me.cmbLngSel.Text, 100).Trim, AppState.SettingsFile)
        DialogHelper.LanguageFile = Mid(Me.cmbLngSel.Text, 100).Trim

        ' Translate form
        DialogHelper.TranslateForm(Me, "")

        Dim j As Integer
        ' ConfirmationPrompts counts from 1 while the list counts from 0. Entries beyond the list
        ' length are skipped. Checks are set again after the form is retranslated.
        For j = 1 To UBound(AppState.ConfirmationPrompts)
            If j <= Me.lstSecQuest.Items.Count Then
                ' Load sets SelectedIndex while filling the combo, so this handler also runs then
                ' and saves and retranslates before the check boxes are filled.
                Me.lstSecQuest.SetItemChecked(j - 1, AppState.ConfirmationPrompts(j))
            End If
        Next

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Restores the language that was active at load, since choosing in the combo already wrote
        ' the setting and switched the language file.
        IniFile.SaveValue(StringTable.GetString(12017), StringTable.GetString(27494), Strings.Left(mstrStartLanguage, 100).Trim, AppState.SettingsFile)
        ' If no item matched the saved language at load, the text is empty and the current
        ' language file is left unchanged.
        If mstrStartLanguage <> "" Then DialogHelper.LanguageFile = Mid(mstrStartLanguage, 100).Trim

        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.ShowHelp(Me, strHelpFile)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim x As Integer

        ' Einstellungen sichern
        IniFile.SaveValue(StringTable.GetString(12017), StringTable.GetString(21932), CStr(chkSaveSettings.CheckState), AppState.SettingsFile)

        AppState.SaveDialogSettings = CheckStateConverter.ToBoolean(chkSaveSettings.CheckState, False)

        ' Autocomplete
        AppState.AutoCompleteSetting = If(chkAutoComplete.CheckState = CheckState.Checked, 100, -1)
        IniFile.SaveValue(StringTable.GetString(12017), StringTable.GetString(21960), AppState.AutoCompleteSetting.ToString, AppState.SettingsFile)

        ' Experts
        AppState.ExpertMode = CheckStateConverter.ToBoolean(chkExperts.CheckState, False)

        ' Runs after ExpertMode is set so the main form reads the new value.
        AppState.MainForm.setExpertMode()

        ' Colours are stored as OLE integers; Load turns them back with FromOle.
        AppState.DialogBackColor = System.Drawing.ColorTranslator.ToOle(picColor_0.BackColor)
        AppState.DialogForeColor = System.Drawing.ColorTranslator.ToOle(picColor_1.BackColor)

        ' Protocol Renames
        IniFile.SaveValue(StringTable.GetString(12017), StringTable.GetString(21945), CStr(chkProtocolRen.CheckState), AppState.SettingsFile)

        AppState.LogRenames = CheckStateConverter.ToBoolean(chkProtocolRen.CheckState, False)

        ' Sichern der Sicherheitsfragen
        For x = 1 To UBound(AppState.ConfirmationPrompts)
            ' A prompt beyond the list length keeps its current value but is still written to the
            ' settings file, under the key prefix followed by its 1-based number.
            If x <= Me.lstSecQuest.Items.Count Then AppState.ConfirmationPrompts(x) = Me.lstSecQuest.GetItemChecked(x - 1)
            IniFile.SaveValue(StringTable.GetString(12017), StringTable.GetString(21985) & x.ToString, CheckStateConverter.ToCheckState(AppState.ConfirmationPrompts(x)).ToString, AppState.SettingsFile)
        Next

        ' If neither option is checked, the toolbar tag and tooltip stay as they were. The tooltip
        ' is built from menu and button captions with "&" mnemonic markers removed.
        If optStandard.Checked Then
            AppState.MainForm.tlsMain_OpenFile.Tag = StringTable.GetString(17820)
            AppState.MainForm.tlsMain_OpenFile.ToolTipText = Replace(AppState.MainForm.mnuOpenFile.Text & StringTable.GetString(21021) & AppState.MainForm.tlsMain_OpenFile_Standard.Text & StringTable.GetString(21026), "&", "")
        ElseIf optPower.Checked Then
            AppState.MainForm.tlsMain_OpenFile.Tag = StringTable.GetString(17890)
            AppState.MainForm.tlsMain_OpenFile.ToolTipText = Replace(AppState.MainForm.mnuOpenFile.Text & StringTable.GetString(21021) & AppState.MainForm.tlsMain_OpenFile_Power.Text & StringTable.GetString(21026), "&", "")
        End If

        AppState.LoadExifDates = CheckStateConverter.ToBoolean(chkLoadEXIF.CheckState, False)
        AppState.ShowHiddenFiles = CheckStateConverter.ToBoolean(chkShowHidden.CheckState, False)
        AppState.CheckTargetExists = CheckStateConverter.ToBoolean(chkCheckExistence.CheckState, False)

        ' The font chosen in the dialog is committed here; closing without OK discards it.
        AppState.DialogFontName = fontNewDialog
        AppState.DialogFontSize = fontNewDialogSize
        AppState.DialogFontStyle = fontNewDialogStyle

        ' Translate form
        DialogHelper.TranslateForm(AppState.MainForm, "")
        ' Retranslation runs before the tooltips, resize and extra settings are applied to the
        ' main form.
        ToolTipHelper.SetToolTips(AppState.MainForm)
        ' Resize Form
        Call AppState.MainForm.resizeForm()
        ' Einstellungen vornehmen
        AppState.MainForm.additionalSettings()

        Me.Close()
    End Sub

    Private Sub cmdOpenPathSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpenPathSettings.Click
        ' The desktop's file manager opens the folder (xdg-open on Linux); without one nothing opens.
        Try
            Process.Start(New ProcessStartInfo(AppState.SettingsFolder) With {.UseShellExecute = True})
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
        picColor_0.BackColor = System.Drawing.SystemColors.Control
        picColor_1.BackColor = System.Drawing.SystemColors.ControlText
        ' The font style is not changed here.
        fontNewDialogSize = 9
        fontNewDialog = "Arial"
        ' A Nothing sender refreshes only the preview and opens no colour dialog.
        cmdSelColor_Click(Nothing, Nothing)
    End Sub

    Private Sub cmdSelColor_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdSelColor_0.Click, cmdSelColor_1.Click
        Dim j As Integer

        j = -1
        If Not eventSender Is Nothing Then
            ' The index found for the clicked button selects the matching picture box in
            ' myPicColor.
            j = clsControlArrays.getIndexOfEventSender(eventSender, "_")
        End If

        If j <> -1 Then
            ' The dialog starts on the current colour, so cancelling it reassigns the same colour.
            dlgColor.Color = myPicColor(j).BackColor
            dlgColor.ShowDialog()
            myPicColor(j).BackColor = dlgColor.Color
        End If

        ' The preview is redrawn in every call, whether or not a colour was picked.
        lblColorTest.BackColor = myPicColor(0).BackColor
        lblColorTest.ForeColor = myPicColor(1).BackColor

        ' Set new font
        lblColorTest.Font = New System.Drawing.Font(fontNewDialog, CSng(fontNewDialogSize), CType(fontNewDialogStyle, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)

        lblFontSelected.Text = fontNewDialog & " - " & fontNewDialogSize.ToString & " - " & CType(fontNewDialogStyle, System.Drawing.FontStyle).ToString
    End Sub

    Private Sub cmdSelFont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelFont.Click
        dlgFont.Font = New System.Drawing.Font(fontNewDialog, CSng(fontNewDialogSize), CType(fontNewDialogStyle, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)

        If dlgFont.ShowDialog() = DialogResult.OK Then
            fontNewDialog = dlgFont.Font.Name
            ' The size is rounded to whole points: 9.75 becomes 10, and 10.5 becomes 10 because
            ' Math.Round rounds halves to even.
            fontNewDialogSize = CInt(Math.Round(dlgFont.Font.Size))
            fontNewDialogStyle = CInt(dlgFont.Font.Style)
            cmdSelColor_Click(Nothing, New System.EventArgs)
        End If
    End Sub

    Private Sub frmOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Suppresses the expert-mode warning while the saved state is put into the check boxes.
        loading = True

        ' Load all myPicColor's
        myPicColor = clsControlArrays.getControlArray(Me, "picColor_")

        ' Ermitteln aller Sprachen (Language)
        Dim lstIndex As Integer
        Dim strSavedLanguage, strFile As String

        strSavedLanguage = IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(27494), AppState.SettingsFile)

        Me.cmbLngSel.Items.Clear()
        Dim strtmp As String
        Dim files As String()
        ' Every .lng file in the application folder becomes one combo entry.
        files = Directory.GetFiles(AppState.ApplicationFolder, "*.lng")
        For Each strFile In files
            lstIndex = IniFile.ReadIntKey(StringTable.GetString(3309), StringTable.GetString(27565), strFile)
            ' A missing or negative flag number becomes 0, which the selection handler treats as
            ' no flag.
            If lstIndex < 0 Then lstIndex = 0
            Me.cmbLngSel.Items.Add(New clsListWithItemData(IniFile.fstrGetProfileString(StringTable.GetString(3309), StringTable.GetString(27580), strFile) & Space(100) & strFile, lstIndex))
            ' Two files with the same name as the saved language leave the last one read as the
            ' match.
            If IniFile.fstrGetProfileString(StringTable.GetString(3309), StringTable.GetString(27580), strFile) = strSavedLanguage Then mstrStartLanguage = Me.cmbLngSel.Items(Me.cmbLngSel.Items.Count - 1).ToString
        Next

        ' Sortieren
        Me.cmbLngSel.Sorted = True

        ' setzen der aktuellen ComboPos
        Dim i As Integer
        For i = 0 To (Me.cmbLngSel.Items.Count - 1)
            If Me.cmbLngSel.Items(i).ToString = mstrStartLanguage Then
                ' Setting the index fires cmbLngSel_SelectedIndexChanged, which saves the language
                ' and retranslates this form.
                Me.cmbLngSel.SelectedIndex = i
            End If
        Next
        ' From here on, mstrStartLanguage holds the language chosen at load time, which Cancel restores.
        mstrStartLanguage = Me.cmbLngSel.Text

        ' Special Configuration
        chkExperts.CheckState = CType(CheckStateConverter.ToCheckState(AppState.ExpertMode), CheckState)
        chkSaveSettings.CheckState = CType(CheckStateConverter.ToCheckState(AppState.SaveDialogSettings), CheckState)
        ' The -1 value that cmdOK_Click stores for a cleared box is read back as unchecked.
        chkAutoComplete.Checked = Not (AppState.AutoCompleteSetting = -1)
        chkProtocolRen.CheckState = CType(CheckStateConverter.ToCheckState(AppState.LogRenames), CheckState)

        ' Only a lower-cased tag equal to the standard value selects Standard; any other tag
        ' selects Power.
        strtmp = AppState.MainForm.tlsMain_OpenFile.Tag.ToString.ToLower
        If strtmp = StringTable.GetString(17820) Then
            optStandard.Checked = True
        Else
            optPower.Checked = True
        End If

        chkCheckExistence.CheckState = CType(CheckStateConverter.ToCheckState(AppState.CheckTargetExists), CheckState)
        chkLoadEXIF.CheckState = CType(CheckStateConverter.ToCheckState(AppState.LoadExifDates), CheckState)
        chkShowHidden.CheckState = CType(CheckStateConverter.ToCheckState(AppState.ShowHiddenFiles), CheckState)

        picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(AppState.DialogBackColor)
        picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(AppState.DialogForeColor)

        ' initialise
        cmdSelColor_Click(Nothing, New EventArgs)
        ' Either call repaints the preview label from the picture boxes and font fields; a Nothing
        ' sender opens no colour dialog.
        cmdSelColor_Click(Nothing, New EventArgs)

        ' Cleared only after all check boxes are set, so later user clicks on the expert box raise
        ' the warning.
        loading = False

    End Sub

    Private Sub frmOptions_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' F1 opens the same help topic as the Help button.
        Select Case eventArgs.KeyData
            Case System.Windows.Forms.Keys.F1
                ControlHelper.ShowHelp(Me, strHelpFile)
        End Select
    End Sub

End Class
