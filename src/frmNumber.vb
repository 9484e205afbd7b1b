' A numbering dialog collects a start value, an increment, a number style, a position, a
' separator, and optional restart and replacement settings. When Apply or OK is pressed, it passes
' them all in one call to FileRenamer.funcNumber. txtInit holds the start value as a plain
' integer, and txtInitFormat shows the same value in the chosen style. Each box's TextChanged
' handler rewrites the other only when the text differs, so an update that yields the same text
' ends the exchange. KeyPress handlers limit input, and Leave handlers repair empty or stray-minus
' text before CInt converts it. Settings are saved on Apply and restored on the first activation,
' where script replay can also apply them and close the dialog without user input.
Imports App

Public NotInheritable Class frmNumber

    ''' <summary>
    ''' Help topic path, built once in the constructor and shared by the Help button and the F1 key.
    ''' </summary>
    Private mstrHelpFile As String
    ''' <summary>
    ''' Limits the load and replay work in the Activated handler to the first activation; it is
    ''' cleared once that pass has run.
    ''' </summary>
    Private mblnFirstTime As Boolean

    ''' <summary>
    ''' The list is shared by every instance, so adds are locked. Weak references let a closed
    ''' dialog be collected even while it is listed.
    ''' </summary>
    Shared instances As New List(Of WeakReference)
    Public Sub New()

        MyBase.New()

        ' Bei der Erstellung jeder neuen Instanz eines Dialogs verweisen wir auf diese
        SyncLock instances
            instances.Add(New WeakReference(Me))
        End SyncLock

        ' The path points into the compiled help file named by HelpPrefix; for a prefix "X" it
        ' becomes "X.chm::/html/dlgnumber.htm".
        mstrHelpFile = AppState.HelpPrefix & ".chm::/html/dlgnumber.htm"

        mblnFirstTime = True

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Textfelder bei Aktivitätswechsel markieren
    Private Sub Texts_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInc.Enter, txtInit.Enter, txtInitFormat.Enter, txtRepName.Enter
        ' Selecting the whole content on entry means typing replaces the value instead of
        ' appending to it.
        With DirectCast(sender, TextBox)
            .SelectionStart = 0
            .SelectionLength = .Text.Length
        End With
    End Sub

    Private Sub cmbNumberWith_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbNumberWith.SelectedIndexChanged
        '-Meldungsfeld für Numerisches Dateiformat
        ControlHelper.SetVisible((cmbNumberWith.SelectedIndex <> 0), lbl1, txtInitFormat)
        ' Style 1 also refuses a minus in txtInit_KeyPress, so any sign already present is
        ' stripped; for example "-12" becomes "12".
        If cmbNumberWith.SelectedIndex = 1 Then
            txtInit.Text = Replace(txtInit.Text, ChrW(45), "")
        End If
        ' CInt below would throw on an empty string or a lone minus, so both become "0".
        If (txtInit.Text = "") Or (txtInit.Text = ChrW(45)) Then
            txtInit.Text = "0"
        End If
        txtInitFormat.Text = CheckStateConverter.FormatInStyle(CInt(txtInit.Text), CType(cmbNumberWith.SelectedIndex, AppState.SortMode))
    End Sub

    Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApply.Click
        Dim strIChar As String = ""
        ' This is the same condition that the Activated handler checks in ReplayMode 0 before
        ' reading the state back. Saving happens before the prefix and suffix options overwrite
        ' nudPos and cmbAlign.
        If (AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1) And Scripts.ReplayMode = 0 Then
            ControlHelper.SaveDialogState(Me, Me.Name, 1)
        End If

        ' While a script records, a second copy is kept with mode 2, the mode that replay reads
        ' back under the key ReplayStep.
        If Scripts.Recording = 1 Then
            ControlHelper.SaveDialogState(Me, Me.Name, 2)
        End If

        ' Prefix and suffix reach funcNumber only as position 0 with alignment 0 or 1, so it needs
        ' no separate flag for them.
        If optPrefix.Checked Then
            nudPos.Value = 0 : cmbAlign.SelectedIndex = 0
        ElseIf optSuffix.Checked Then
            nudPos.Value = 0 : cmbAlign.SelectedIndex = 1
        End If

        ' strIChar stays empty when the option is off. The blank item 0 maps to ChrW(255), so
        ' choosing it passes a value distinct from that empty string.
        If chkIntChr.CheckState = CheckState.Checked Then
            '-Trennzeichen kann leer (enstprechendes Vorwahlindex-Item = ..leer..) sein
            strIChar = ((IIf(cmbIChr.SelectedIndex = 0, ChrW(255), cmbIChr.SelectedItem.ToString)).ToString)
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Apply and OK stay disabled while funcNumber runs and are re-enabled afterwards.
        ControlHelper.SetEnabled(False, cmdApply, cmdOK)
        ' A restart index of -1 means no restart. The CInt calls rely on the Leave handlers having
        ' turned empty or "-" text into "0". cmbSource.SelectedIndex is the index after the
        ' removal in Load.
        FileRenamer.funcNumber(CInt(txtInit.Text), CInt(txtInc.Text), cmbNumberWith.SelectedIndex, IIf(chkRestartNumbering.CheckState = CheckState.Checked, cmbRestartAt.SelectedIndex, -1), cmbSource.SelectedIndex, cmbAnz.SelectedIndex, chkRandom.CheckState, Convert.ToInt32(nudPos.Value), cmbAlign.SelectedIndex, strIChar, chkReplace.CheckState, txtRepName.Text)
        ControlHelper.SetEnabled(True, cmdApply, cmdOK)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub cmdGetPos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetPos.Click
        ' The position picker runs modally and is disposed as soon as it closes; its Tag carries a
        ' string-table text.
        Dim Dialog As New frmGetPos()
        'Tag muss hinzugefügt werden, da es noch benötigt wird
        Dialog.Tag = StringTable.GetString(7557)
        Dialog.ShowDialog()
        Dialog.Dispose()
        Dialog = Nothing
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.ShowHelp(Me, mstrHelpFile)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' OK is Apply followed by Close. In replay mode 1, the Activated handler triggers this
        ' path itself.
        cmdApply_Click(Nothing, Nothing)
        Close()
    End Sub

    Private Sub chkIntChr_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkIntChr.CheckStateChanged
        cmbIChr.Enabled = chkIntChr.CheckState = CheckState.Checked
    End Sub

    Private Sub chkReplace_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkReplace.CheckStateChanged
        txtRepName.Enabled = chkReplace.CheckState = CheckState.Checked
    End Sub

    Private Sub chkRestartNumbering_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRestartNumbering.CheckedChanged
        '-Anmelden bei neuem Startpunkt oder Datentyp
        ControlHelper.SetEnabled(chkRestartNumbering.CheckState = CheckState.Checked, cmbRestartAt, cmbSource)
    End Sub

    Private Sub frmNumber_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If mblnFirstTime Then
            ' With ReplayMode 0, history is read under the same condition that writes it in cmdApply.
            ' With 1 or 2, settings are read from the history slot keyed by ReplayStep. With 1, the
            ' dialog also applies them and closes at once, with no user input.
            Select Case Scripts.ReplayMode
                Case 0
                    If AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1 Then ControlHelper.LoadDialogState(Me, Me.Name, 1)
                Case 1, 2
                    ControlHelper.LoadDialogState(Me, CStr(Scripts.ReplayStep), 2)
                    ' The replay label is prepended to the title, so a scripted run is visible as
                    ' such.
                    Me.Text = DialogHelper.GetText(StringTable.GetString(2100), StringTable.GetString(2119)) & " - " & Me.Text
                    cmdOK.Focus()

                    If Scripts.ReplayMode = 1 Then
                        cmdOK_Click(cmdOK, New EventArgs)
                    End If

            End Select
            mblnFirstTime = False
        End If
    End Sub

    Private Sub frmNumber_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If eventArgs.KeyData = Keys.F1 Then ControlHelper.ShowHelp(Me, mstrHelpFile)
    End Sub

    Private Sub frmNumber_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '-Standardwerte eintragen
        ControlHelper.FillComboBox(cmbIChr, ", " & ChrW(45) & ", " & ChrW(46) & ", " & ChrW(95) & ", " & ChrW(35) & ", " & ChrW(36) & ", " & ChrW(37) & ", " & ChrW(38) & ", " & ChrW(39) & ", " & ChrW(40) & ", " & ChrW(41) & ", " & ChrW(43) & ", " & ChrW(44) & ", " & ChrW(59) & ", " & ChrW(61) & ", " & ChrW(64) & ", " & ChrW(91) & ", " & ChrW(93) & ", " & ChrW(94) & ", " & ChrW(96) & ", " & ChrW(123) & ", " & ChrW(125) & ", " & ChrW(126) & ", " & ChrW(160) & ", " & ChrW(171) & " " & DialogHelper.GetText("frmNumber", "und") & ChrW(187), 1)
        ' Item 0 is the blank separator (see cmdApply), so "-" stays the preset.
        cmbIChr.SelectedIndex = 1
        ' cmbAnz is filled from the string-table entry 25067.
        ControlHelper.FillComboBox(cmbAnz, getstring(25067), 1)
        DialogHelper.TranslateForm(Me, "")
        ' After this removal, every item past the second in cmbSource moves down one index
        ' (funcNumber maps them back).
        If cmbSource.Items.Count > 2 Then cmbSource.Items.RemoveAt(2)
        ToolTipHelper.SetToolTips(ToolTip1, cmdApply, cmdCancel, cmdHelp, cmdOK)
        ToolTipHelper.PositionForm(Me, -1, -1)
    End Sub

    Private Sub optInsertAt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optInsertAt.CheckedChanged
        With optInsertAt
            ' Insert-at and Replace exclude each other: checking Insert-at clears Replace and
            ' locks it. Only Insert-at unlocks the position, picker and alignment controls.
            ControlHelper.SetEnabled(.Checked, nudPos, cmdGetPos, cmbAlign)

            If optInsertAt.Checked Then chkReplace.CheckState = CheckState.Unchecked
            chkReplace.Enabled = Not optInsertAt.Checked
        End With
    End Sub

    Private Sub txtInc_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtInc.KeyPress
        ' Digits and backspace pass through. A minus key flips the sign of the whole value instead
        ' of being typed, so "5" becomes "-5" and "-5" becomes "5". Every other key is swallowed.
        Dim iKeyAscii As Integer = Asc(eventArgs.KeyChar)
        Select Case iKeyAscii
            Case 48 To 57, 8
            Case 45 '-
                Try
                    ' IIf evaluates both arguments, so CInt runs even when all text is selected.
                    ' If the text is not a whole number, the Catch leaves it unchanged.
                    txtInc.Text = (IIf(txtInc.SelectionLength = Len(txtInc.Text), ChrW(45), (CInt(txtInc.Text) * -1).ToString)).ToString
                    txtInc.SelectionStart = Len(txtInc.Text)
                Catch ex As Exception
                    'falls keine Zahl im Txt, dann Abbruch
                End Try
                iKeyAscii = 0
            Case Else
                iKeyAscii = 0
        End Select
        ' A KeyChar of Chr(0) together with Handled keeps the key out of the box.
        eventArgs.KeyChar = Chr(iKeyAscii)
        If iKeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtInc_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInc.Leave
        ' This applies the same repair as txtInit_Leave. It keeps a leading minus and drops any
        ' later ones, so pasted "1-2" becomes "12".
        If (txtInc.Text = "") Or (txtInc.Text = ChrW(45)) Then
            txtInc.Text = "0"
        End If
        If txtInc.Text.Length >= 2 Then
            txtInc.Text = (Microsoft.VisualBasic.Left(txtInc.Text, 1)) & (Replace(Mid(txtInc.Text, 2), ChrW(45), ""))
        End If
    End Sub

    Private Sub txtInit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtInit.KeyPress
        Dim iKeyAscii As Integer = Asc(eventArgs.KeyChar)
        Select Case iKeyAscii
            Case 48 To 57, 8
            Case 45 '-
                ' In style 1 a minus does nothing, matching the stripping in
                ' cmbNumberWith_SelectedIndexChanged.
                If cmbNumberWith.SelectedIndex <> 1 Then
                    Try
                        txtInit.Text = (IIf(txtInit.SelectionLength = Len(txtInit.Text), ChrW(45), (CInt(txtInit.Text) * -1).ToString)).ToString
                        txtInit.SelectionStart = Len(txtInit.Text)
                    Catch ex As Exception
                        'falls keine Zahl im Txt, dann Abbruch
                    End Try
                End If
                iKeyAscii = 0
            Case Else
                iKeyAscii = 0
        End Select
        eventArgs.KeyChar = Chr(iKeyAscii)
        If iKeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtInit_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInit.Leave
        If (txtInit.Text = "") Or (txtInit.Text = ChrW(45)) Then
            txtInit.Text = "0"
        End If
        If txtInit.Text.Length >= 2 Then
            txtInit.Text = (Microsoft.VisualBasic.Left(txtInit.Text, 1)) & (Replace(Mid(txtInit.Text, 2), ChrW(45), ""))
        End If
    End Sub

    Private Sub txtInit_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInit.TextChanged
        ' Writing txtInitFormat fires its TextChanged handler, which may write txtInit back and
        ' move the caret, so the caret is saved and restored.
        Dim iInitIndex As Integer = txtInit.SelectionStart
        ' Non-numeric text such as a lone "-" clears the formatted box rather than formatting it.
        If IsNumeric(txtInit.Text) Then
            Dim strHelp As String = CheckStateConverter.FormatInStyle(CInt(txtInit.Text), CType(cmbNumberWith.SelectedIndex, AppState.SortMode))
            If strHelp <> txtInitFormat.Text Then
                txtInitFormat.Text = strHelp
            End If
        Else
            txtInitFormat.Text = ""
        End If
        '-Die vormals festgelegte Position im Text wird weiter beibehalten
        txtInit.SelectionStart = iInitIndex
    End Sub

    Private Sub txtInitFormat_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtInitFormat.KeyPress
        ' Backspace passes, and other keys pass only if the current style's entry in
        ' NumberStyleChars contains them.
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        ' Style 3 is matched in lower case and style 2 in upper case, so the lookup in NumberStyleChars
        ' sees the key in the case that style uses.
        If cmbNumberWith.SelectedIndex = 3 Then
            KeyAscii = Asc(LCase(Chr(KeyAscii)))
        ElseIf cmbNumberWith.SelectedIndex = 2 Then
            KeyAscii = Asc(UCase(Chr(KeyAscii)))
        End If
        Select Case KeyAscii
            Case 8 '..Rückschritt
            Case 45 '-
                ' The minus is handled only if the style allows it. It toggles a leading minus, so
                ' "X" becomes "-X" and "-X" becomes "X"; with everything selected, the text
                ' becomes just "-".
                If InStr(AppState.NumberStyleChars(cmbNumberWith.SelectedIndex), Chr(KeyAscii)) <> 0 Then
                    Try
                        txtInitFormat.Text = IIf(txtInitFormat.SelectionLength = Len(txtInitFormat.Text), ChrW(45), IIf(Microsoft.VisualBasic.Left(txtInitFormat.Text, 1) = ChrW(45), (Mid(txtInitFormat.Text, 2)), ChrW(45) & txtInitFormat.Text)).ToString
                        txtInitFormat.SelectionStart = Len(txtInitFormat.Text)
                    Catch ex As Exception
                        'falls keine Zahl im Txt, dann Abbruch
                    End Try
                End If
                KeyAscii = 0
            Case Else
                '-Zeichen, die im angegebenen Format erlaubt sind / alle anderen Characters werden ausgefiltert.
                If InStr(AppState.NumberStyleChars(cmbNumberWith.SelectedIndex), Chr(KeyAscii)) = 0 Then KeyAscii = 0
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtInitFormat_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInitFormat.Leave
        ' If parsing left txtInit empty, "0" is restored so that later CInt calls have a number.
        If txtInit.Text = "" Then txtInit.Text = "0"
    End Sub

    Private Sub txtInitFormat_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInitFormat.TextChanged
        Dim iInitFormatIndex As Integer = txtInitFormat.SelectionStart
        ' The parsed value goes to txtInit, whose own handler may rewrite this box in its
        ' formatted form. That is why the caret is restored afterwards.
        Dim strHelp As String = CheckStateConverter.ParseInStyle(txtInitFormat.Text, CType(cmbNumberWith.SelectedIndex, AppState.SortMode))
        If strHelp <> txtInit.Text Then
            txtInit.Text = strHelp
        End If
        '-Die vormals festgelegte Position im Text wird weiter beibehalten
        txtInitFormat.SelectionStart = iInitFormatIndex
    End Sub

    Private Sub txtRepName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtRepName.KeyPress
        '-Die  Zeichen ("\/:*?""<>|") werden nicht unterstützt.
        If (InStr(getstring(2266), eventArgs.KeyChar) > 0) Then
            eventArgs.KeyChar = ChrW(0)
            eventArgs.Handled = True
        End If
    End Sub

End Class
