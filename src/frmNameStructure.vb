Public NotInheritable Class frmNameStructure

#Region "Properties"
    Private strHelpText As String = App.AppState.HelpPrefix & "#" & MyConsts.HELP_ID_NAME_STRUCTURE
    ''' <summary>
    ''' While this is True, ValueChanged only updates the file name. It skips the preview while
    ''' LoadItems is still changing the scroll bar and the structure text.
    ''' </summary>
    Private blnIsLoading As Boolean = True
    Private blnIsDragging As Boolean = False
    Private blnFirstActivation As Boolean = True
#End Region

#Region "Initialization"
    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

#End Region

#Region "Sub Routines"

    ''' <summary>
    ''' The index of the character at screen point (x, y); right of the last character it is the
    ''' text length, so a drop there appends.
    ''' </summary>
    Private Function GetCharIndexAtPoint(ByVal ctlText As TextBox, ByVal x As Integer, ByVal y As Integer) As Integer
        Dim ptTextCord As Point
        Dim intIndex As Integer
        ' Wandle die Bildschirmkoordinaten in Koordinaten des Clients um
        ptTextCord = ctlText.PointToClient(New Point(x, y))

        ' Ermittle, welches Zeichen vom Benutzer angeklickt wurde
        intIndex = ctlText.GetCharIndexFromPosition(ptTextCord)
        If intIndex = ctlText.TextLength - 1 AndAlso ptTextCord.X > ctlText.GetPositionFromCharIndex(intIndex).X Then intIndex = ctlText.TextLength
        Return intIndex
    End Function

    Private Sub LoadItems()
        Dim i As Integer
        Dim s1 As String

        ' Set Dialog Title to Control Text
        App.DialogHelper.TranslateForm(Me, "")

        ' Set fix text
        lblName.Text = lblName.Text & MyConsts.CONTROL_TEXT_FIX
        lblStructure.Text = lblStructure.Text & MyConsts.CONTROL_TEXT_FIX

        ' Set Tooltip
        App.ToolTipHelper.SetToolTips(Me.ToolTip1, cmdApply, cmdCancel, cmdHelp, cmdOK)

        ' Place the form.
        App.ToolTipHelper.PositionForm(Me, -1, -1)

        ' Set max value of scroll bar
        VScrollFile.Maximum = App.AppState.MainForm.lstFiles.Items.Count + VScrollFile.LargeChange - 1
        ' The highest value a scroll bar reaches is Maximum - LargeChange + 1, so LargeChange is
        ' added back. For example, with 5 files and LargeChange 1, Maximum is 5 and values 1..5
        ' map to list rows 0..4.
        VScrollFile.Value = 1

        ' Load structures
        App.StructureFile.ImportListView(App.AppState.SettingsFolder & MyConsts.NAME_STRUCTURES & ".xml", False, lstStructures, "")

        ' This order is important so the focus will be at the first structure
        lstStructures_Click(lstStructures, New EventArgs)

        ''''''''''''''''''''''''''
        ' Fill structure content
        ''''''''''''''''''''''''''
        Dim oItem As ListViewItem
        With lstElements.Items
            ' Clear Elements
            .Clear()

            ' File content
            i = 1
            ' Keys are numbered from 1, and the loop ends at the first empty value, so a gap in
            ' the numbering cuts the list short.
            Do
                ' Create key
                s1 = MyConsts.FUNCTION_FILE_CONTENT & i.ToString
                ' Get value of ini
                s1 = App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_ELEMENTS, s1)

                ' Increment counter
                i = i + 1

                ' If value is not empty insert into list
                If s1 <> "" Then
                    ' The item text is the part before the first separator, and the description
                    ' subitem is everything after it.
                    oItem = .Add(Strings.Left(s1, InStr(s1, MyConsts.LANGUAGE_FILE_SEPERATOR) - 1))
                    oItem.SubItems.Add(Mid(s1, InStr(s1, MyConsts.LANGUAGE_FILE_SEPERATOR) + 1))
                End If

                ' Leave loop if no more items were found
            Loop Until s1 = ""

            ' File attributes
            i = 1
            Do
                ' Create key
                s1 = MyConsts.FUNCTION_FILE_ATTRIBUTES & i.ToString
                ' Get value of ini
                s1 = App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_ELEMENTS, s1)

                ' Increment counter
                i = i + 1

                ' If value is not empty insert into list
                If s1 <> "" Then
                    oItem = .Add(Strings.Left(s1, InStr(s1, MyConsts.LANGUAGE_FILE_SEPERATOR) - 1))
                    oItem.SubItems.Add(Mid(s1, InStr(s1, MyConsts.LANGUAGE_FILE_SEPERATOR) + 1))
                End If

                ' Leave loop if no more items were found
            Loop Until s1 = ""

            ' File name
            i = 1
            Do
                ' Create key
                s1 = MyConsts.FUNCTION_FILE_NAME & i.ToString
                ' Get value of ini
                s1 = App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_ELEMENTS, s1)

                ' Increment counter
                i = i + 1

                ' If value is not empty insert into list
                If s1 <> "" Then
                    oItem = .Add(Strings.Left(s1, InStr(s1, MyConsts.LANGUAGE_FILE_SEPERATOR) - 1))
                    oItem.SubItems.Add(Mid(s1, InStr(s1, MyConsts.LANGUAGE_FILE_SEPERATOR) + 1))
                End If

                ' Leave loop if no more items were found
            Loop Until s1 = ""

            ' File date
            i = 1
            Do
                ' Create key
                s1 = MyConsts.FUNCTION_FILE_DATE_TIME & i.ToString
                ' Get value of ini
                s1 = App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_ELEMENTS, s1)

                ' Increment counter
                i = i + 1

                ' If value is not empty insert into list
                If s1 <> "" Then
                    oItem = .Add(Strings.Left(s1, InStr(s1, MyConsts.LANGUAGE_FILE_SEPERATOR) - 1))
                    oItem.SubItems.Add(Mid(s1, InStr(s1, MyConsts.LANGUAGE_FILE_SEPERATOR) + 1))
                End If

                ' Leave loop if no more items were found
            Loop Until s1 = ""

        End With

        '''''''''''''''
        ' Fill functions
        '''''''''''''''
        With lstFunctions.Items
            ' Clear functions
            .Clear()

            ' Insert functions
            i = 1
            Do
                ' Create key
                s1 = MyConsts.FUNCTION_DATE_TIME & i.ToString
                ' Get value of ini
                s1 = App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_ELEMENTS, s1)

                ' Increment counter
                i = i + 1

                ' If value is not empty insert into list
                If s1 <> "" Then
                    oItem = .Add(Strings.Left(s1, InStr(s1, MyConsts.LANGUAGE_FILE_SEPERATOR) - 1))
                    oItem.SubItems.Add(Mid(s1, InStr(s1, MyConsts.LANGUAGE_FILE_SEPERATOR) + 1))
                End If

                ' Leave loop if no more items were found
            Loop Until s1 = ""
        End With
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, so only one kind of message is
    ''' shown. First brackets must balance without nesting, then paired elements must match, then
    ''' the preview for the first file must contain no bracket.
    ''' </summary>
    Private Function CheckName() As Boolean
        Dim blnCheck As Boolean = False
        Dim blnReturn As Boolean = True
        Dim intPosInStructure As Integer
        Dim intCount As Integer
        Dim strTemp As String

        ' Search ( )
        For intPosInStructure = 1 To txtStructure.TextLength
            Select Case Mid(txtStructure.Text, intPosInStructure, 1)
                Case "("
                    ' A second "(" before a ")" counts as an error, so brackets can never be
                    ' nested.
                    If Not blnCheck Then
                        blnCheck = True
                    Else
                        blnReturn = False
                        Exit For
                    End If

                Case ")"
                    If blnCheck Then
                        blnCheck = False
                    Else
                        blnReturn = False
                        Exit For
                    End If
            End Select
        Next

        ' Check Result
        If Not blnReturn Then
            ' There is a bracket missing
            MsgBox(App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.MESSAGE_CHECK_BRACKET, intPosInStructure.ToString, App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.BRACKET_OPEN)), MsgBoxStyle.Exclamation, App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.MESSAGE_CAPTION_ERROR))
            ' The loop position is 1-based and SelectionStart is 0-based, so 1 is subtracted to
            ' highlight the offending bracket.
            txtStructure.SelectionStart = intPosInStructure - 1
            txtStructure.SelectionLength = 1
        Else
            If blnCheck Then
                ' There is a bracket missing
                blnReturn = False
                ' Only one bracket can be open at this point, so the last "(" is the unclosed one.
                intPosInStructure = InStrRev(txtStructure.Text, "(")
                MsgBox(App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.MESSAGE_CHECK_BRACKET_MISSING, Mid(txtStructure.Text, intPosInStructure), App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.BRACKET_OPEN)), MsgBoxStyle.Exclamation, App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.MESSAGE_CAPTION_ERROR))
            Else
                ' Check if the elements are used in pairs
                If Not CheckElements(txtStructure.Text, MyConsts.FUNCTION_COUNTER) _
                Or Not CheckElements(txtStructure.Text, MyConsts.FUNCTION_DUPLICATE_NUMBER) _
                Or Not CheckElements(txtStructure.Text, MyConsts.FUNCTION_DUPLICATE_NAME) _
                Or Not CheckElements(txtStructure.Text, MyConsts.FUNCTION_REMOVE_CHARS) _
                Or Not CheckElements(txtStructure.Text, MyConsts.FUNCTION_REPLACE_CHARS) Then
                    ' Or does not short-circuit, so every element is checked and each failing one
                    ' has already shown its own message.
                    blnReturn = False
                Else
                    intCount = 0
                    ' The structure is resolved against file index 0. Any bracket left in the
                    ' result makes the structure invalid.
                    strTemp = App.FileRenamer.GetFileName(intCount, txtStructure.Text)

                    ' Check if a bracket is used in value of structure element. NOT VALID USE!
                    If InStr(strTemp, "(") > 0 Or InStr(strTemp, ")") > 0 Then
                        blnReturn = False
                        MsgBox(App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.MESSAGE_CHECK_BRACKET_USAGE_FORMAT, App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.BRACKET_OPEN) & vbCrLf & App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.BRACKET_CLOSE)), MsgBoxStyle.Exclamation, App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.MESSAGE_CAPTION_ERROR))
                    End If
                End If
            End If
        End If

        Return blnReturn
    End Function

    ''' <summary>
    ''' Case-insensitive check that every "(Element)" opener has a matching FUNCTION_TOGGLE &amp;
    ''' Element &amp; ")" closer. Pairs are matched by order: the k-th opener must come before the
    ''' k-th closer and after the (k-1)-th closer. For example, openers at 1 and 20 with closers at
    ''' 10 and 30 pass, but openers at 1 and 5 with closers at 10 and 30 fail because 5 &lt; 10.
    ''' </summary>
    Private Function CheckElements(ByVal [Structure] As String, ByVal Element As String) As Boolean
        Dim blnReturn As Boolean
        Dim intPosOpen, intPosClose As Integer
        ' Slot 0 of both arrays is never filled, so UBound equals the number of matches found and
        ' the loops below run from 1.
        Dim intOpenPositions(0) As Integer
        Dim intClosePositions() As Integer
        Dim intCounter As Integer

        ' Count positions of ( in string
        intPosOpen = InStr([Structure].ToUpper, "(" & Element.ToUpper & ")")
        While intPosOpen <> 0
            intCounter = UBound(intOpenPositions) + 1
            ReDim Preserve intOpenPositions(intCounter)

            intOpenPositions(intCounter) = intPosOpen
            intPosOpen = InStr(intPosOpen + 1, [Structure].ToUpper, "(" & Element.ToUpper & ")")
        End While

        '''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Count ) in string
        ReDim intClosePositions(0)
        intPosClose = InStr([Structure].ToUpper, MyConsts.FUNCTION_TOGGLE & Element.ToUpper & ")")
        While intPosClose <> 0
            intCounter = UBound(intClosePositions) + 1
            ReDim Preserve intClosePositions(intCounter)

            intClosePositions(intCounter) = intPosClose
            intPosClose = InStr(intPosClose + 1, [Structure].ToUpper, MyConsts.FUNCTION_TOGGLE & Element.ToUpper & ")")
        End While

        ' Check if counter equals
        blnReturn = True
        Dim intUBoundOpenPositions As Integer = UBound(intOpenPositions)
        Dim intUBoundClosePositions As Integer = UBound(intClosePositions)

        ' Zero openers and zero closers means the element is not used at all, which is valid and
        ' shows no message.
        If intUBoundOpenPositions = 0 And intUBoundClosePositions = 0 Then ' No element
        Else
            If intUBoundOpenPositions <> intUBoundClosePositions Then      ' Element missing
                blnReturn = False
            Else                                                           ' Check if we have right order of elements
                Dim intCount1 As Integer
                For intCount1 = 1 To intUBoundOpenPositions
                    If intOpenPositions(intCount1) > intClosePositions(intCount1) Then      ' Closing element in front of opening element
                        blnReturn = False    ' quick exit
                        Exit For
                    ElseIf intCount1 > 1 And intOpenPositions(intCount1) < intClosePositions(intCount1 - 1) Then      ' Two delimiters with no function between it
                        blnReturn = False    ' quick exit
                        Exit For
                    End If
                Next intCount1
            End If

            If Not blnReturn Then
                MsgBox(App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.MESSAGE_CHECK_NUMBER_FORMAT, "(" & Element & ")", MyConsts.FUNCTION_TOGGLE & Element & ")", vbCrLf & App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.BRACKET_CLOSE)), MsgBoxStyle.Exclamation, App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.MESSAGE_CAPTION_ERROR))
            End If
        End If

        Return (blnReturn)
    End Function

#End Region

#Region "Events"
#Region "Events frmNameStructure"

    Private Sub frmNameStructure_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyData
            Case Keys.F1
                App.ControlHelper.ShowHelp(Me, strHelpText)
        End Select
    End Sub

    ''' <summary>
    ''' On replay (ReplayMode 1 or 2) the step's structure is loaded into txtStructure, which Apply
    ''' uses; with ReplayMode 1 the dialog applies it and closes without user input.
    ''' </summary>
    Private Sub frmNameStructure_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        If Not blnFirstActivation Then Exit Sub
        blnFirstActivation = False
        Select Case App.Scripts.ReplayMode
            Case 1, 2
                App.ControlHelper.LoadDialogState(Me, CStr(App.Scripts.ReplayStep), 2)
                Me.Text = App.DialogHelper.GetText(App.StringTable.GetString(2100), App.StringTable.GetString(2119)) & App.StringTable.GetString(2146) & Me.Text
                cmdOK.Focus()
                If App.Scripts.ReplayMode = 1 Then cmdOK_Click(cmdOK, New EventArgs)
        End Select
    End Sub

    Private Sub frmNameStructure_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        LoadItems()
        ' Loading is finished, react on vscrollfile.value_changed event from now on
        blnIsLoading = False

        ' This runs after the flag is cleared so the first preview is computed once everything is
        ' loaded.
        VScrollFile_ValueChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' The scroll value is 1-based and the file list is 0-based. This handler is also called
    ''' directly with Nothing arguments to refresh the preview.
    ''' </summary>
    Private Sub VScrollFile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollFile.ValueChanged
        ' Set file name
        txtFileName.Text = App.AppState.MainForm.lstFiles.Items(VScrollFile.Value - 1).SubItems(3).Text

        ' Get new preview result
        If Not blnIsLoading Then
            txtResult.Text = App.FileRenamer.GetFileName(VScrollFile.Value - 1, txtStructure.Text)
        End If
    End Sub

#End Region

#Region "Events lstElements"
    Private Sub lstElements_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstFunctions.MouseDown, lstElements.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            blnIsDragging = True
        End If
    End Sub

    ''' <summary>
    ''' A left press arms the flag, and the next move starts the drag. The flag is cleared after
    ''' every move, so one press starts at most one drag.
    ''' </summary>
    Private Sub lstElements_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstFunctions.MouseMove, lstElements.MouseMove
        Dim lstView As ListView = sender

        If blnIsDragging Then
            If lstView.FocusedItem Is Nothing Then
                ' If no item has focus yet, the item under the pointer is used.
                lstView.FocusedItem = lstView.GetItemAt(e.X, e.Y)
            End If

            If lstView.FocusedItem IsNot Nothing Then
                lstView.DoDragDrop(lstView.FocusedItem, DragDropEffects.Copy)
            End If
        End If
        blnIsDragging = False
    End Sub

#End Region

#Region "Events lstStructures"

    ''' <summary>
    ''' If nothing has focus, the first structure is selected so that the edit fields and the
    ''' preview always reflect a row. Edit and Remove are only usable when the list has rows.
    ''' </summary>
    Private Sub lstStructures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStructures.Click
        If lstStructures.Items.Count > 0 Then
            If IsNothing(lstStructures.FocusedItem) Then
                lstStructures.Items(0).Selected = True
                lstStructures.FocusedItem = lstStructures.Items(0)
            End If

            cmdStructureEdit.Enabled = True
            cmdStructureRemove.Enabled = True

            txtName.Text = lstStructures.FocusedItem.Text
            txtStructure.Text = lstStructures.FocusedItem.SubItems(1).Text
            VScrollFile_ValueChanged(Nothing, Nothing)
        Else
            cmdStructureEdit.Enabled = False
            cmdStructureRemove.Enabled = False
            ' No row, no structure: a removed or cancelled one is not applied.
            txtName.Text = ""
            txtStructure.Text = ""
        End If
    End Sub

#End Region

#Region "Events txtStructure"

    Private Sub txtStructure_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtStructure.DragDrop
        With txtStructure
            ' Left takes SelectionStart characters and Mid resumes at SelectionStart + 1 because
            ' Mid is 1-based, so the item text lands exactly at the caret.
            .Text = Strings.Left(.Text, .SelectionStart) & CType(e.Data.GetData(GetType(ListViewItem)), ListViewItem).Text & Mid(.Text, .SelectionStart + 1)
        End With
    End Sub

    Private Sub txtStructure_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtStructure.DragOver
        If e.Data.GetDataPresent(GetType(ListViewItem)) Then
            With txtStructure
                ' Moving the caret to the character under the pointer shows where the drop will
                ' insert. The drop handler reads this SelectionStart.
                .Select(GetCharIndexAtPoint(txtStructure, e.X, e.Y), 0)
            End With
            e.Effect = DragDropEffects.Copy

        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

#End Region

#Region "Events cmdStructure"

    Private Sub txtNameOrStructure_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged, txtStructure.TextChanged
        ' OK is enabled only when both the name and the structure contain non-blank text.
        cmdStructureOK.Enabled = txtName.Text.Trim <> "" And txtStructure.Text.Trim <> ""
    End Sub

#End Region

#Region "Events Buttons"

    ''' <summary>
    ''' The list is exported before CheckName runs, so the file is written whether or not the check
    ''' passes.
    ''' </summary>
    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        ' Save data to xml file
        App.StructureFile.ExportListView(App.AppState.SettingsFolder & MyConsts.NAME_STRUCTURES & ".xml", lstStructures, MyConsts.XML_ROOT_NAME_STRUCTURES, MyConsts.XML_VALUE_SEPARATOR)

        ' Check structure
        If CheckName() Then
            ' Update Value of format; txtStructure holds the checked structure (the focused row's,
            ' or the replayed one)
            App.FileRenamer.CleanStructure(txtStructure.Text)

            If App.Scripts.Recording = 1 Then
                ' Save structures
                App.ControlHelper.SaveStructureValues(txtStructure.Text)
            End If
        Else
            ' When the check fails, the editor panel is shown so the structure can be corrected in
            ' place; its OK then saves the focused row.
            cmdStructureOK.Tag = MyConsts.ACTION_EDIT
            panMain.Visible = False
            panEdit.Visible = True
            panEdit.BringToFront()
            txtStructure.Focus()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdHelp.Click
        App.ControlHelper.ShowHelp(Me, strHelpText)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdOK.Click
        cmdApply_Click(Nothing, Nothing)

        ' The main panel stays visible only when Apply's check passed, so OK closes the dialog
        ' only in that case.
        If panMain.Visible Then
            Me.Close()
        End If
    End Sub

#End Region

#Region "Events cmdStructureEdit"
    Private Sub cmdStructureAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdStructureAdd.Click
        ' The default name suffix is the current count plus one. For example, with 3 templates the
        ' suffix is 4.
        txtName.Text = MyConsts.TEMPLATE_STRUCTURE_NAME & CStr(lstStructures.Items.Count + 1)
        txtStructure.Text = ""
        panMain.Visible = False
        panEdit.Visible = True
        panEdit.BringToFront()

        txtName.SelectionStart = 0
        txtName.SelectionLength = txtName.Text.Length
        txtName.Focus()

        ' The Tag tells the OK handler whether to add a new row or overwrite the focused one.
        cmdStructureOK.Tag = MyConsts.ACTION_NEW
    End Sub

    Private Sub cmdStructureCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStructureCancel.Click
        panEdit.Visible = False
        panMain.Visible = True
        panMain.BringToFront()
        lstStructures_Click(lstStructures, New EventArgs)
    End Sub

    Private Sub cmdStructureRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStructureRemove.Click
        Dim iResult As Integer

        iResult = MsgBox(App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.QUESTION_STRUCTURE_DELETE), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, App.DialogHelper.GetText(MyConsts.LANGUAGE_SECTION_MESSAGES, MyConsts.MESSAGE_CAPTION_QUESTION_BEFORE_DELETE))
        If iResult = MsgBoxResult.Yes Then
            ' After removal, the click handler picks a new focused row, or disables Edit and
            ' Remove if the list is now empty.
            lstStructures.Items.RemoveAt(lstStructures.FocusedItem.Index)

            ' Select new focused item
            lstStructures_Click(lstStructures, New EventArgs)
        End If
    End Sub
    Private Sub cmdStructureEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStructureEdit.Click
        panMain.Visible = False
        panEdit.Visible = True
        panEdit.BringToFront()
        ' Edit relies on txtName and txtStructure already holding the focused row, which
        ' lstStructures_Click loaded.
        cmdStructureOK.Tag = MyConsts.ACTION_EDIT
    End Sub
#End Region

#Region "Events cmdStructureOK"
    Private Sub cmdStructureOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStructureOK.Click
        If CheckName() Then
            Select Case cmdStructureOK.Tag.ToString
                Case MyConsts.ACTION_NEW
                    With lstStructures.Items
                        .Add(txtName.Text)
                        ' The structure is stored as subitem 1, the column the rest of the form
                        ' reads.
                        .Item(.Count - 1).SubItems.Add(txtStructure.Text)
                        .Item(.Count - 1).Selected = True
                        lstStructures.FocusedItem = .Item(.Count - 1)
                    End With
                Case MyConsts.ACTION_EDIT
                    With lstStructures.FocusedItem
                        .Text = txtName.Text
                        lstStructures.FocusedItem.SubItems(1).Text = txtStructure.Text
                    End With
            End Select

            panEdit.Visible = False
            panMain.Visible = True
            panMain.BringToFront()

            ' The preview is refreshed so it reflects the saved structure.
            VScrollFile_ValueChanged(Nothing, Nothing)
        Else
            ' The check has already shown its message, so the editor stays open with focus on the
            ' structure.
            txtStructure.Focus()
        End If
    End Sub
#End Region

#End Region

End Class
