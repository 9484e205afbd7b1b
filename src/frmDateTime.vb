Option Strict On
Option Explicit On

Imports App

Public NotInheritable Class frmDateTime
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	' Track each form that is created which has an MDIParent.
	' This is needed to support the MDIParent property.
	Private Shared Forms As New System.Collections.Generic.List(Of System.WeakReference)

	Private m_strHelpName As String
    Private m_blnFirstActivation As Boolean = True

	Public Sub New()
        MyBase.New()

        SyncLock Forms
            Forms.Add(New System.WeakReference(Me))
        End SyncLock

        m_strHelpName = AppState.HelpPrefix & StringTable.GetString(2285)
        InitializeComponent()
	End Sub
#End Region


    Private Sub AddChoicesTocmbType()

        'Remove any existing choices
        cmbType.Items.Clear()

        'Place new choices into Combobox
        With cmbType
            .Items.Add(DialogHelper.GetText(Me.Name, StringTable.GetString(1983)))
            .Items.Add(DialogHelper.GetText(Me.Name, StringTable.GetString(2002)) & StringTable.GetString(2021))
            .Items.Add(DialogHelper.GetText(Me.Name, StringTable.GetString(2002)) & StringTable.GetString(2030))
            .Items.Add(DialogHelper.GetText(Me.Name, StringTable.GetString(1983)) & StringTable.GetString(2043) & DialogHelper.GetText(Me.Name, StringTable.GetString(2002)))
            .Items.Add(DialogHelper.GetText(Me.Name, StringTable.GetString(2046)))
            'Make the first choice the default selection.
            .SelectedIndex = 0
        End With
    End Sub


    Private Sub chkIntChr_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkIntChr.CheckStateChanged
        cmbIntChr.Enabled = CheckStateConverter.ToBoolean(chkIntChr.CheckState, False)
    End Sub


    Private Sub chkReplace_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkReplace.CheckStateChanged
        'Enable or disable txtRepName
        txtRepName.Enabled = CheckStateConverter.ToBoolean(chkReplace.CheckState, False)
    End Sub


    Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApply.Click
        Dim intStampPosition As Integer
        Dim intchr As String
        ' "" (chkReplace unchecked) keeps the name.
        Dim rplto As String = ""
        Dim intLoopCounter As Integer

        ' The dialog state is saved under the same condition under which Load reads it back.
        If (AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1) And Scripts.ReplayMode = 0 Then

            Call ControlHelper.SaveDialogState(Me, Me.Name, 1)
        End If


        If Scripts.Recording = 1 Then

            Call ControlHelper.SaveDialogState(Me, Me.Name, 2)

        End If

        ' The loop leaves intLoopCounter at Count + 1, so the call after it adds one more entry
        ' with an empty value. With 3 operations, entries 1 to 3 get the list items and entry 4
        ' gets "". With 0 operations, only entry 1 is written.
        For intLoopCounter = 1 To AppState.DateTimeFormats(4).Count
            IniFile.SaveValue(StringTable.GetString(2075), StringTable.GetString(2094) & intLoopCounter.ToString(), AppState.DateTimeFormats(4).Item(intLoopCounter).ToString, AppState.SettingsFile)
        Next intLoopCounter

        'call setting functions
        IniFile.SaveValue(StringTable.GetString(2075), StringTable.GetString(2094) & intLoopCounter.ToString(), "", AppState.SettingsFile)

        ' intStampPosition is 1 for prefix and 2 for suffix. It stays 0 if neither option is checked.
        If optPrefix.Checked Then
            intStampPosition = 1
        ElseIf optSuffix.Checked Then
            intStampPosition = 2
        End If

        If chkIntChr.CheckState = CheckState.Unchecked Then
            intchr = ""
        Else

            ' The first entry maps to a fixed string from the table rather than its display text.
            If cmbIntChr.SelectedIndex = 0 Then
                intchr = StringTable.GetString(2097)
            Else
                intchr = cmbIntChr.SelectedItem.ToString()
            End If

        End If

        If chkReplace.CheckState = CheckState.Checked Then
            rplto = txtRepName.Text
        End If


        Me.Cursor = Cursors.WaitCursor



        ' Apply and OK stay disabled while the rename runs, so a second click cannot start another
        ' pass.
        ControlHelper.SetEnabled(False, cmdApply, cmdOK)


        'Call the Apply Date/Time Routine
        FileRenamer.Apply_DateTime_Date(cmbSource.SelectedIndex, txtFormat.Text, intStampPosition, intchr, rplto)

        ControlHelper.SetEnabled(True, cmdApply, cmdOK)

        Me.Cursor = Cursors.Default


    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Call ControlHelper.ShowHelp(Me, m_strHelpName)
    End Sub
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        'Apply the Date/Time
        'Then close the form.
        cmdApply_Click(Nothing, Nothing)
        Me.Close()

    End Sub

    Private Sub cmdSelFormat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelFormat.Click
        '  Show the list of formats and select from them

        AppState.DateTimeFormatForm = New frmDateTimeFormat()

        AppState.DateTimeFormatForm.myParentForm = Me

        ' The format picker opens at the top-left corner of the "..." button, in screen
        ' coordinates.
        AppState.DateTimeFormatForm.Location = cmdSelFormat.PointToScreen(Point.Empty)

        AppState.DateTimeFormatForm.ShowDialog()

        ' The shared reference is held only while the modal picker is open.
        AppState.DateTimeFormatForm = Nothing

    End Sub
    Private Sub frmDateTime_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        ' The default format is set only when the field is empty, so a format already chosen
        ' survives reactivation. Setting the text also fires TextChanged, which fills the preview.
        ' It comes before the automatic OK below, which applies the format.
        If txtFormat.Text = "" Then
            txtFormat.Text = StringTable.GetString(2151)
        End If

        ' The caption prefix and the automatic OK belong to the first activation only.
        If Not m_blnFirstActivation Then Exit Sub
        m_blnFirstActivation = False
        Select Case Scripts.ReplayMode
            Case 1, 2
                Me.Text = DialogHelper.GetText(StringTable.GetString(2100), StringTable.GetString(2119)) & " " & Me.Text
                cmdOK.Focus()

                If Scripts.ReplayMode = 1 Then
                    ' With ReplayMode = 1, activating the form runs OK at once, which applies the
                    ' stamp and closes the dialog without user input.
                    cmdOK_Click(cmdOK, New System.EventArgs())
                End If
        End Select

    End Sub
    Private Sub frmDateTime_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        If eventArgs.KeyData = Windows.Forms.Keys.F1 Then

            Call ControlHelper.ShowHelp(Me, m_strHelpName)
        End If

    End Sub


    Private Sub frmDateTime_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call DialogHelper.TranslateForm(Me, "")

        AddChoicesTocmbType()

        ToolTipHelper.SetToolTips(ToolTip1, cmdApply, cmdCancel, cmdHelp, cmdOK, _
                        cmdSelFormat)

        ToolTipHelper.PositionForm(Me, -1, -1)
        Call ControlHelper.FillComboBox(cmbIntChr, StringTable.GetString(2172) & DialogHelper.GetText("Replace", StringTable.GetString(2175)) & StringTable.GetString(2192), 1)

        ' The dialog state is loaded from the form name's section with mode 1 for ReplayMode = 0,
        ' and from the script step ReplayStep with mode 2 for ReplayMode 1 or 2.
        Select Case Scripts.ReplayMode
            Case 0
                If (AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1) Then

                    Call ControlHelper.LoadDialogState(Me, Me.Name, 1)
                End If
            Case Is = 1, 2

                Call ControlHelper.LoadDialogState(Me, CStr(Scripts.ReplayStep), 2)
        End Select


    End Sub

    Private Sub txtFormat_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFormat.TextChanged

        ' The preview always uses en-US culture, whatever the machine's settings.
        txtFormatPreview.Text = Now.ToString(txtFormat.Text, New System.Globalization.CultureInfo("en-US"))

    End Sub

    Private Sub txtRepName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRepName.Enter

        ' All text is selected on entry, so typing replaces the old name.
        txtRepName.SelectionStart = 0
        txtRepName.SelectionLength = txtRepName.Text.Length


    End Sub

    Private Sub txtRepName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtRepName.KeyPress

        If InStr(StringTable.GetString(2266), eventArgs.KeyChar) > 0 Then
            ' Setting the key to Chr(0) and marking it handled drops any character listed in the
            ' table string.
            eventArgs.KeyChar = Chr(0)
            eventArgs.Handled = True
        End If

    End Sub

End Class
