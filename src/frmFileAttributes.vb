''' <summary>
''' A dialog that collects three tri-state file attribute choices (read-only, hidden, archive) and
''' up to four date rows, then hands them all to App.FileAttributeSettings.Apply when OK is clicked.
''' Load gathers the numbered controls into arrays, fills each row's combo with an absolute entry
''' followed by offset captions, and seeds the pickers. Each row's checkbox, combo, offset checkbox
''' and offset button adjust which of that row's controls are enabled or shown, and the offset
''' button opens frmOffset prefilled from the row's label. On OK each row becomes a Date, and the
''' attribute choices are kept as the index of the checked radio option.
''' </summary>
Public Class frmFileAttributes
#Region "Variable declarations"
    ''' <summary>
    ''' The Help button and the F1 key both use this help path.
    ''' </summary>
    Private hlpHelpFile As String = App.AppState.HelpPrefix & App.StringTable.GetString(5055)
    Private blnInit As Boolean = True
    Private chkDate() As CheckBox
    Private chkOffset() As CheckBox
    Private cmbDate() As ComboBox
    Private cmdOffset() As Button
    Private dtp() As DateTimePicker
    Public lblOffset() As Label
    Private panOffset() As Panel
    ''' <summary>
    ''' These hold the suffix of the checked radio option (1 to 3) for each attribute and are passed
    ''' to Apply unchanged; 1 is the value if no option change is seen.
    ''' </summary>
    Private intReadOnly As Integer = 1
    Private intHidden As Integer = 1
    Private intArchive As Integer = 1
    ''' <summary>
    ''' Captured when the form instance is created, not when it loads, and used to seed all four
    ''' pickers.
    ''' </summary>
    Public dateNow As Date = Now
    Public dtmCreation As Date
    Public dtmLastAccess As Date
    Public dtmLastWrite As Date
    Public dtmEXIF As Date
#End Region
#Region "Form Events"
    Private Sub attDate_Check_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDate_1.CheckStateChanged, chkDate_3.CheckStateChanged, chkDate_2.CheckStateChanged, chkDate_4.CheckStateChanged
        ' The row index addresses the same row in every control array.
        Dim Index As Integer = clsControlArrays.getIndexOfEventSender(eventSender)
        Dim blnChecked As Boolean = App.CheckStateConverter.ToBoolean(CInt(CType(eventSender, CheckBox).CheckState), False)
        App.ControlHelper.SetEnabled(blnChecked, chkOffset(Index), cmbDate(Index), cmdOffset(Index), dtp(Index), lblOffset(Index))
        'Enable picker if it has not been previously hidden
        If cmbDate(Index).Enabled Then
            ' SetEnabled has just enabled the offset button and label along with the row, so this
            ' narrows them back to the state of the offset checkbox.
            Call ApplyOffsetState(Index)
        End If
    End Sub
    ''' <summary>
    ''' The offset button and label are enabled only while the row's offset checkbox is checked;
    ''' both the row checkbox and the offset checkbox handlers rely on this.
    ''' </summary>
    Private Sub ApplyOffsetState(ByVal intIndex As Integer)
        Dim blnChecked As Boolean = App.CheckStateConverter.ToBoolean(CInt(chkOffset(intIndex).CheckState), False)
        App.ControlHelper.SetEnabled(blnChecked, cmdOffset(intIndex), lblOffset(intIndex))
    End Sub
    Private Sub fme_attOffset_CheckedStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOffset_1.CheckStateChanged, chkOffset_4.CheckStateChanged, chkOffset_3.CheckStateChanged, chkOffset_2.CheckStateChanged
        Call ApplyOffsetState(clsControlArrays.getIndexOfEventSender(eventSender))
    End Sub
    Private Sub attDTP_Toggle(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDate_4.SelectedIndexChanged, cmbDate_2.SelectedIndexChanged, cmbDate_3.SelectedIndexChanged, cmbDate_1.SelectedIndexChanged
        Dim Index As Integer = clsControlArrays.getIndexOfEventSender(eventSender)
        Dim blnVal As Boolean = False
        'Hide both datetimepicker (dtp) and offset boxes (panel_offset).
        App.ControlHelper.SetVisible(blnVal, dtp(Index), panOffset(Index))
        'Reveal the relevant control
        Dim selectedIndex As Integer = cmbDate(Index).SelectedIndex
        ' Index 0 is the absolute entry that loadcmbDate adds first; every later index is an
        ' offset caption.
        If selectedIndex = 0 Then
            'Absolute (pick)
            blnVal = True
            App.ControlHelper.SetVisible(blnVal, dtp(Index))
        Else
            'Offset (offset caption)
            blnVal = True
            App.ControlHelper.SetVisible(blnVal, panOffset(Index))
        End If
    End Sub
    Private Sub frmFileAttributes_Cancel(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub frmFileAttributes_Help(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Call App.ControlHelper.ShowHelp(Me, hlpHelpFile)
    End Sub
    ''' <summary>
    ''' frmOffset is placed at the mouse, and its Tag carries the row index so the row that opened
    ''' it can be identified.
    ''' </summary>
    Private Sub frmFileAttributes_OffsetFromSelector(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOffsetSel_4.Click, cmdOffsetSel_3.Click, cmdOffsetSel_1.Click, cmdOffsetSel_2.Click
        Dim Index As Integer = clsControlArrays.getIndexOfEventSender(eventSender)
        'Create offset selector control and pass index to it
        Dim frmOffSel As New frmOffset
        With frmOffSel
            'Set startup position from coordinates of the mouse
            .Top = MousePosition.Y
            .Left = MousePosition.X
            'Set object initializing flag
            .blnInit = True
            'Identity sender of offset
            .Tag = Index
            'Set +/- value (the label's sign was written from the combo's own entries)
            .cmbPlusMinus.SelectedIndex = If(Strings.Left(lblOffset(Index).Text, 1) = .cmbPlusMinus.Items(0).ToString, 0, 1)
            'Set numerics for displayed offset
            Dim i As Integer
            ' The label reads like "+00:00:00:00:00:00", so field i starts at (i-1)*3+2; for
            ' example, i=3 reads Mid(text, 8, 2). CInt throws if the label text does not have this
            ' shape.
            For i = 1 To 6 Step 1
                .nudOffset(i).Value = CInt(Mid(lblOffset(Index).Text, (i - 1) * 3 + 2, 2))
            Next
            ' The flag is cleared only after the sign and all six numbers are set, just before the
            ' modal dialog opens.
            .blnInit = False
            .ShowDialog()
        End With
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frmOffSel.Dispose()
    End Sub
    Private Sub frmFileAttributes_OK(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Slots 1 to 4 are filled by the loop below, and slot 0 keeps the default Date.
        Dim dtmSuggestion(4) As Date
        Dim i As Integer
        'Set date offsets (true = datetimepicker; false = offset).
        For i = 1 To chkDate.GetUpperBound(0)
            If chkDate(i).CheckState = CheckState.Unchecked Then
                ' An unchecked row is sent as OA date 0.
                dtmSuggestion(i) = Date.FromOADate(0.0R)
            Else
                ' An offset choice travels as its combo index read as an OA day count; for
                ' example, index 2 becomes Date.FromOADate(2.0).
                If cmbDate(i).SelectedIndex = 0 Then
                    'Actual date
                    dtmSuggestion(i) = dtp(i).Value
                Else
                    'Offset
                    dtmSuggestion(i) = Date.FromOADate(CDbl(cmbDate(i).SelectedIndex))
                End If
            End If
            If chkOffset(i).CheckState = CheckState.Unchecked Or cmbDate(i).SelectedIndex = 0 Then
                ' Zeroes the label's own text, because the label objects themselves are passed to
                ' Apply. An absolute date takes no offset: its row hides the offset panel.
                lblOffset(i).Text = "+00:00:00:00:00:00"
            End If
        Next i
        ' The label controls themselves are passed to Apply, so their current text, possibly
        ' zeroed above, is what Apply receives.
        Call App.FileAttributeSettings.Apply(intReadOnly, intHidden, intArchive, dtmSuggestion, lblOffset)
        'Point of no return
        Me.Close()
    End Sub
    Private Sub frmFileAttributes_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F1 opens the same help file as the Help button.
        If eventArgs.KeyData = Keys.F1 Then
            Call App.ControlHelper.ShowHelp(Me, hlpHelpFile)
        End If
    End Sub
#End Region
#Region "Form Initializer and helper subs"
    ''' <summary>
    ''' Each combo gets the absolute entry and then captions numbered 1, 2, 3 and so on, until
    ''' GetText returns an empty string. Caption n therefore sits at combo index n; if captions 1 to
    ''' 3 exist, the loop tries 4, gets an empty string and stops, leaving four items.
    ''' </summary>
    Private Sub loadcmbDate()
        Dim strCaption As String = ""
        Dim intCaptionNo As Integer = 1
        Dim i As Integer
        For i = 1 To cmbDate.Count - 1 Step 1
            'Reload combobox w/attribute specific header
            cmbDate(i).Items.Clear()
            cmbDate(i).Items.Add(App.DialogHelper.GetText("frmFileAttributes", App.StringTable.GetString(4858)))
            'Load combobox with offset values
            intCaptionNo = 1
            Do
                strCaption = App.DialogHelper.GetText(App.StringTable.GetString(1960), App.StringTable.GetString(4895) & CStr(intCaptionNo))
                If strCaption <> "" Then
                    cmbDate(i).Items.Add(strCaption)
                End If
                intCaptionNo += 1
            Loop While strCaption <> ""
            ' After Clear the selection is -1, so setting it to 0 raises SelectedIndexChanged and
            ' attDTP_Toggle shows the picker instead of the offset panel.
            cmbDate(i).SelectedIndex = 0
        Next
    End Sub
    Private Sub frmFileAttributes_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The arrays must exist before loadcmbDate runs and before any row handler indexes into
        ' them.
        chkDate = clsControlArrays.getControlArray(Me, "chkDate_")
        chkOffset = clsControlArrays.getControlArray(Me, "chkOffset_")
        cmbDate = clsControlArrays.getControlArray(Me, "cmbDate_")
        cmdOffset = clsControlArrays.getControlArray(Me, "cmdOffsetSel_")
        dtp = clsControlArrays.getControlArray(Me, "dtp_")
        lblOffset = clsControlArrays.getControlArray(Me, "lblOffset_")
        panOffset = clsControlArrays.getControlArray(Me, "panOffset_")
        Call loadcmbDate()
        'Set form formatting
        Call App.DialogHelper.TranslateForm(Me, "")
        Call App.ToolTipHelper.SetToolTips(ToolTip1, cmdCancel, cmdHelp, cmdOK)
        Call App.ToolTipHelper.PositionForm(Me, -1, -1)
        ' The pickers are set only after the combos are loaded and the form is translated and
        ' positioned.
        dtp(1).Value = dateNow
        dtp(2).Value = dateNow
        dtp(3).Value = dateNow
        dtp(4).Value = dateNow
        blnInit = False
    End Sub
    Private Sub optAttributes_3state_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optReadOnly_1.CheckedChanged, optReadOnly_2.CheckedChanged, optReadOnly_3.CheckedChanged
        ' CheckedChanged fires for the option being cleared as well, so only the newly checked
        ' option records its suffix.
        If CType(eventSender, RadioButton).Checked And CType(eventSender, Control).Name <> "" Then
            intReadOnly = clsControlArrays.getIndexOfEventSender(eventSender)
        End If
    End Sub
    Private Sub optAttributes3State_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optHidden_1.CheckedChanged, optHidden_2.CheckedChanged, optHidden_3.CheckedChanged
        If CType(eventSender, RadioButton).Checked And CType(eventSender, Control).Name <> "" Then
            intHidden = clsControlArrays.getIndexOfEventSender(eventSender)
        End If
    End Sub
    Private Sub optArchive3State_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optArchive_1.CheckedChanged, optArchive_2.CheckedChanged, optArchive_3.CheckedChanged
        If CType(eventSender, RadioButton).Checked And CType(eventSender, Control).Name <> "" Then
            intArchive = clsControlArrays.getIndexOfEventSender(eventSender)
        End If
    End Sub
#End Region
End Class
