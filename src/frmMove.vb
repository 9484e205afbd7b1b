Imports App

Public NotInheritable Class frmMove
	Inherits System.Windows.Forms.Form

    Private mstrHelpFile As String
    Private OnInit As Boolean
    Private MoveFrom As Integer
    Private MoveTo As Integer
    Private MoveTo2 As Integer

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
        mstrHelpFile = AppState.HelpPrefix & StringTable.GetString(22576)
        ' Keeps OnMovement from building a preview until the first Activated has run.
        OnInit = True
        'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

#End Region
    Private Sub OnSelectionChange()

        '=============================================
        ' POSITIONOTHERVARS
        '=============================================
        ' This subroutine updates all text boxes to
        ' display the range of text currently selected
        ' So that this updated information can be used
        ' for such purposes as moving a selected range
        ' of characters.
        ' Basically this small routine does the work
        ' of displaying and updating the information
        ' that will specify which range characters to
        ' move from one location to another.
        '=============================================

        'adjust selection so that it always includes one character
        If txtFileName.SelectionStart = txtFileName.Text.Length Then
            ' Selection is never allowed to be empty or past the end, so From..To always names at
            ' least one existing character.
            txtFileName.SelectionStart = txtFileName.SelectionStart - 1
        End If
        If txtFileName.SelectionLength = 0 Then
            txtFileName.SelectionLength = 1
        End If
        'update the from and to boxes to show the range selected
        txtFrom.Text = txtFileName.SelectionStart + 1
        ' Inclusive end: From=3 with a length of 2 gives To=4.
        txtTo.Text = CStr(CType(txtFrom.Text, Short) + txtFileName.SelectionLength - 1)
        'Ensure that the control maintains focus on the control displaying information
        txtFileName.Focus()
        'define the limits for char moving
        HScrollMove.Minimum = (1 - CInt(txtFrom.Text))
        ' A scroll bar can only reach Maximum - LargeChange + 1, so the largest offset is Len -
        ' To, which puts the range at the very end. For "abcdef" with To=4 that is 2, giving
        ' "abefcd". The minimum, 1 - From, puts it at the start.
        HScrollMove.Maximum = (txtFileName.Text.Length - CInt(txtTo.Text)) + HScrollMove.LargeChange - 1
        ' The offset in txtPos is kept, clamped to the new limits.
        HScrollMove.Value = Math.Min(Math.Max(CInt(txtPos.Text), HScrollMove.Minimum), HScrollMove.Maximum - HScrollMove.LargeChange + 1)
        txtPos.Text = CStr(HScrollMove.Value)
        'update the poition boxes and text preview
        OnMovement()
    End Sub
    Private Sub OnMovement()


        '=========================================
        '   HSCROLLMOVE_VALUECHANGED
        '=========================================

        'the preview text will not be created when
        'all three text boxes are not created

        If OnInit = False Then
            MoveFrom = CType(txtFrom.Text, Integer)
            MoveTo = CType(txtTo.Text, Integer)
            MoveTo2 = MoveFrom + CType(txtPos.Text, Integer)

            ' The move is done in two steps: cut the range out, then insert it before position
            ' MoveTo2 of what remains. For "abcdef" with From=3, To=4 and offset +1, MoveTo2=4,
            ' the cut gives "abef" and the insert gives "abecdf".
            txtPreview.Text = Microsoft.VisualBasic.Left(txtFileName.Text, MoveFrom - 1) + Microsoft.VisualBasic.Mid(txtFileName.Text, MoveTo + 1)
            txtPreview.Text = Microsoft.VisualBasic.Left(txtPreview.Text, MoveTo2 - 1) _
                    + Microsoft.VisualBasic.Mid(txtFileName.Text, MoveFrom, MoveTo - MoveFrom + 1) + Microsoft.VisualBasic.Mid(txtPreview.Text, MoveTo2)


            'set the cursor to the place new string was added
            txtPreview.SelectionStart = MoveTo2 - 1
            txtPreview.SelectionLength = MoveTo - MoveFrom + 1
        End If
    End Sub
    Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApply.Click
        If (AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1) And Scripts.ReplayMode = 0 Then
            ControlHelper.SaveDialogState(Me, Me.Name, 1)
        End If
        If Scripts.Recording = 1 Then
            ControlHelper.SaveDialogState(Me, Me.Name, 2)
        End If

        ' MoveFrom, MoveTo and MoveTo2 are whatever the last preview used, so the applied move
        ' matches the preview.
        If chkAdd2All.CheckState = CheckState.Checked Then
            'Change the icon to inform user of the length of time program will pause
            Cursor = Cursors.WaitCursor
            ControlHelper.SetEnabled(False, cmdApply, cmdOK)
            ' -1 is passed when every listed file is to be changed. Otherwise the zero-based index
            ' of the shown file is passed.
            FileRenamer.MoveChar(MoveFrom, MoveTo, MoveTo2, -1)
            ControlHelper.SetEnabled(True, cmdApply, cmdOK)
            'Return the icon back to normal now that all changes are complete
            Cursor = Cursors.Default
        Else
            'Change the icon to inform user of the length of time program will pause
            Cursor = Cursors.WaitCursor
            ControlHelper.SetEnabled(False, cmdApply, cmdOK)
            FileRenamer.MoveChar(MoveFrom, MoveTo, MoveTo2, VScrollFile.Value - 1)
            ControlHelper.SetEnabled(True, cmdApply, cmdOK)
            'Return the icon back to normal now that all changes are complete
            Cursor = Cursors.Default
        End If

    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.ShowHelp(Me, mstrHelpFile)
    End Sub
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        cmdApply_Click(Nothing, Nothing)
        Me.Close()
    End Sub
    Private Sub frmMove_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        'check to see if this is INDEED the onload event

        If OnInit Then

            Select Case Scripts.ReplayMode
                Case 0
                    'selection in Preview
                    If AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1 Then
                        ControlHelper.LoadDialogState(Me, Me.Name, 1)
                    End If
                Case 1, 2
                    'single file skip/ add char(s)
                    ControlHelper.LoadDialogState(Me, CStr(Scripts.ReplayStep), 2)
            End Select

            'this ends initialazation
            OnInit = False
            ' The rest runs on the first activation only as well, so the caption prefix is added once.
            ' Without a focused row the first file is shown.
            If AppState.MainForm.lstFiles.FocusedItem IsNot Nothing Then VScrollFile.Value = AppState.MainForm.lstFiles.FocusedItem.Index + 1
            ' Called directly because setting Value to the value it already has does not raise
            ' ValueChanged, and the shown name must still refresh.
            VScrollFile_ValueChanged(VScrollFile, Nothing)
            Select Case Scripts.ReplayMode
                Case 1, 2
                    Text = DialogHelper.GetText(StringTable.GetString(2100), StringTable.GetString(2119)) & StringTable.GetString(2146) & Text
                    'Give the default command button to the most bassic button on the form
                    cmdOK.Focus()
                    If Scripts.ReplayMode = 1 Then
                        ' With this setting the dialog applies and closes as soon as it is shown.
                        cmdOK_Click(cmdOK, New System.EventArgs())
                    End If
            End Select
        End If
    End Sub
    Private Sub frmMove_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        ' KeyPreview is set on the form, so F1 is caught here even while a child control has
        ' focus.
        If eventArgs.KeyData = System.Windows.Forms.Keys.F1 Then ControlHelper.ShowHelp(Me, mstrHelpFile)

    End Sub
    Private Sub frmMove_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        DialogHelper.TranslateForm(Me, "")

        'System Controls
        ToolTipHelper.SetToolTips(ToolTip1, cmdApply, cmdCancel, cmdHelp, cmdOK)

        ToolTipHelper.PositionForm(Me, -1, -1)
        ' Same LargeChange adjustment, so the highest reachable value is the file count; the value
        ' is one-based, hence the "- 1" wherever it indexes the list.
        VScrollFile.Maximum = AppState.MainForm.lstFiles.Items.Count + VScrollFile.LargeChange - 1

        ' Expects at least one listed file.
        txtFileName.Text = FileRenamer.WithoutExtension(AppState.MainForm.lstFiles.Items.Item(0).SubItems(3).Text)
    End Sub
    Private Sub HScrollMove_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles HScrollMove.ValueChanged
        txtPos.Text = CStr(HScrollMove.Value)
    End Sub
    Private Sub txtFileName_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFileName.MouseUp, txtFileName.KeyUp

        'this is triggered by any click in the textbox or by using the cursor keys
        'it informs the user which letters will be moved by postioning the text locater.
        'In addition to ensuring information is up to date, this event allows for more words to be selected.

        OnSelectionChange()

    End Sub
    Private Sub txtPos_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPos.TextChanged
        OnMovement()
    End Sub
    Private Sub txtPreview_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPreview.MouseUp, txtPreview.KeyUp, txtPreview.Enter, txtPreview.DoubleClick
        ' The preview is display only; any click or key there rebuilds it and sends focus back to
        ' the name box.
        OnMovement()
        txtFileName.Focus()
    End Sub
    Private Sub VScrollFile_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VScrollFile.ValueChanged

        'from a user perspective using this control is just like using a horz scroll bar.

        'set the text to be the same as the selected.
        'the param is the exact index of the file without the header
        txtFileName.Text = FileRenamer.WithoutExtension(AppState.MainForm.lstFiles.Items.Item(VScrollFile.Value - 1).SubItems(3).Text)

        txtFileName.Focus()

        ' Assigning new text resets the selection, so the previous range is put back before being
        ' clamped to the new name (the designer's From "0" counts as 1).
        txtFileName.SelectionStart = Math.Max(CType(txtFrom.Text, Integer) - 1, 0)
        txtFileName.SelectionLength = CType(txtTo.Text, Integer) - CType(txtFrom.Text, Integer) + 1

        ' Recomputes the scroll limits for the new name's length; the offset (chosen, restored or
        ' replayed) is kept within them.
        OnSelectionChange()
    End Sub
End Class
