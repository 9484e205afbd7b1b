Imports CydeDor
Imports System.Globalization
Imports System.Reflection

Namespace Global.App
    ''' <summary>
    ''' Shared helpers for the dialogs: enabling and showing controls, combo lists, help, paths,
    ''' text templates and the saved state of a dialog (INI in mode 1, script step in mode 2).
    ''' Every ParamArray takes Controls and ToolStripItems, and also a single array of them.
    ''' </summary>
    Friend Module ControlHelper

        ''' <summary>Text values are stored between two Chr(144), so blanks at either end survive.</summary>
        Private ReadOnly TEXT_WRAP As String = Chr(144)
        ''' <summary>Auto-complete entries of a TextBox are stored as Name &amp; AUTOCOMPLETE_KEY &amp; 1, 2, ...</summary>
        Private Const AUTOCOMPLETE_KEY As String = "_AC"

#Region "Enable, show, reset"
        Public Sub SetEnabled(ByVal enabled As Boolean, ByVal ParamArray items() As Object)
            SetEach(items, "Enabled", enabled)
        End Sub

        Public Sub SetVisible(ByVal visible As Boolean, ByVal ParamArray items() As Object)
            SetEach(items, "Visible", visible)
        End Sub

        ''' <summary>Sets one property of each Control and ToolStripItem of items.</summary>
        Private Sub SetEach(ByVal items() As Object, ByVal propertyName As String, ByVal value As Object)
            For Each objItem As Object In FlattenItems(items)
                If TypeOf objItem Is Control OrElse TypeOf objItem Is ToolStripItem Then CallByName(objItem, propertyName, CallType.Let, value)
            Next
        End Sub

        ''' <summary>Shows and enables (or hides and disables) a frame and brings it to the front.</summary>
        Public Sub enableControlsInFrame(ByVal enabled As Boolean, ByVal frame As Control)
            frame.Visible = enabled
            frame.Enabled = enabled
            If enabled Then frame.BringToFront()
        End Sub

        ''' <summary>Empties the text and clears the selection of each control.</summary>
        Public Sub ResetControls(ByVal ParamArray items() As Object)
            For Each objItem As Object In FlattenItems(items)
                If TypeOf objItem Is ComboBox Then
                    DirectCast(objItem, ComboBox).SelectedIndex = -1
                    DirectCast(objItem, ComboBox).Text = ""
                ElseIf TypeOf objItem Is Control Then
                    DirectCast(objItem, Control).Text = ""
                End If
            Next
        End Sub

        Public Sub SetControlsText(ByVal text As String, ByVal ParamArray items() As Object)
            SetEach(items, "Text", text)
        End Sub

        ''' <summary>Keeps each control's current text in its Tag.</summary>
        Public Sub SetTextBoxData(ByVal ParamArray items() As Object)
            For Each objItem As Object In FlattenItems(items)
                If TypeOf objItem Is Control Then
                    DirectCast(objItem, Control).Tag = DirectCast(objItem, Control).Text
                End If
            Next
        End Sub

        Public Sub SetFormWidth(ByVal width As Integer, ByVal ParamArray items() As Object)
            SetEach(items, "Width", width)
        End Sub

        ''' <summary>
        ''' Paints the form's background as a vertical gradient from the first to the second colour.
        ''' Both are VB RGB() values (OLE colours).
        ''' </summary>
        Public Sub SetFormColors(ByVal form As Form, ByVal oleColor1 As Integer, ByVal oleColor2 As Integer)
            Dim clrTop As Color = ColorTranslator.FromOle(oleColor1)
            Dim clrBottom As Color = ColorTranslator.FromOle(oleColor2)
            form.BackColor = clrBottom
            Dim intWidth As Integer = Math.Max(form.ClientSize.Width, 1)
            Dim intHeight As Integer = Math.Max(form.ClientSize.Height, 1)
            Dim bmpBack As New Bitmap(intWidth, intHeight)
            Using g As Graphics = Graphics.FromImage(bmpBack), brGradient As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, intWidth, intHeight), clrTop, clrBottom, Drawing2D.LinearGradientMode.Vertical)
                g.FillRectangle(brGradient, 0, 0, intWidth, intHeight)
            End Using
            form.BackgroundImage = bmpBack
            form.BackgroundImageLayout = ImageLayout.Stretch
        End Sub

        ''' <summary>
        ''' Takes the number typed into a number box into its value, as the box does on Windows when
        ''' it loses the focus. Mono's box can take a typed change for its own text update and then
        ''' keeps the old value behind the typed text; its ValidateEditText reads the text.
        ''' </summary>
        Public Sub ValidateNumber(ByVal box As NumericUpDown)
            GetType(UpDownBase).GetMethod("ValidateEditText", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, Nothing)
        End Sub

        ''' <summary>
        ''' Ties an option button to its inputs: entering one of the inputs checks the option.
        ''' </summary>
        Public Sub LinkOption(ByVal opt As RadioButton, ByVal ParamArray items() As Object)
            For Each objItem As Object In FlattenItems(items)
                If TypeOf objItem Is Control Then
                    AddHandler DirectCast(objItem, Control).Enter, Sub(sender As Object, e As EventArgs) opt.Checked = True
                End If
            Next
        End Sub
#End Region

#Region "Combo lists"
        ''' <summary>
        ''' Fills a ComboBox or ToolStripComboBox from a list and selects the entry at position
        ''' selIndex, counted from 1 (0 or -1 selects nothing).
        ''' The list is split at "|", else at " or ", else at ", "; a leading separator gives a
        ''' blank first entry, a trailing one adds nothing. An empty list keeps the entries the
        ''' language file put into the combo (DialogHelper.TranslateForm). Combos whose entries
        ''' the code reads back (see FixedComboEntries) get their fixed entries when the list has fewer.
        ''' </summary>
        Public Sub FillComboBox(ByVal combo As Object, ByVal list As String, ByVal selIndex As Integer)
            Dim cboTarget As ComboBox
            If TypeOf combo Is ToolStripComboBox Then
                cboTarget = DirectCast(combo, ToolStripComboBox).ComboBox
            Else
                cboTarget = DirectCast(combo, ComboBox)
            End If

            If list <> "" Then
                cboTarget.Items.Clear()
                cboTarget.Items.AddRange(SplitList(list).ToArray())
            End If
            Dim strFixed() As String = FixedComboEntries(cboTarget, cboTarget.FindForm())
            If strFixed IsNot Nothing AndAlso cboTarget.Items.Count < strFixed.Length Then
                cboTarget.Items.Clear()
                cboTarget.Items.AddRange(strFixed)
            End If

            If selIndex >= 1 And selIndex <= cboTarget.Items.Count Then
                cboTarget.SelectedIndex = selIndex - 1
            Else
                cboTarget.SelectedIndex = -1
            End If
        End Sub

        Private Function SplitList(ByVal list As String) As List(Of String)
            Dim colEntries As New List(Of String)
            Dim strSeparator As String = Nothing
            For Each strCandidate As String In New String() {"|", " or ", ", "}
                If list.Contains(strCandidate) Then
                    strSeparator = strCandidate
                    Exit For
                End If
            Next
            If strSeparator Is Nothing Then
                colEntries.Add(list)
            Else
                colEntries.AddRange(Split(list, strSeparator))
                If colEntries.Count > 1 AndAlso colEntries(colEntries.Count - 1) = "" Then colEntries.RemoveAt(colEntries.Count - 1)
            End If
            Return colEntries
        End Function

        ''' <summary>
        ''' The entries that the code reads back by position or by text: the separators of
        ''' frmNewNamesFromFile (blank = none, comma, Tab, bar; see its cmbSeparator handler), the
        ''' part numbers of frmSelNamePart, the signs of frmOffset and the zoom steps of frmPreview.
        ''' </summary>
        Private Function FixedComboEntries(ByVal cbo As ComboBox, ByVal frmOwner As Form) As String()
            If TypeOf frmOwner Is frmNewNamesFromFile AndAlso cbo Is DirectCast(frmOwner, frmNewNamesFromFile).cmbSeparator Then
                Return New String() {"", ",", "Tab", "|"}
            ElseIf TypeOf frmOwner Is frmSelNamePart AndAlso cbo Is DirectCast(frmOwner, frmSelNamePart).cmbPartCount Then
                Dim strNumbers(19) As String
                For i As Integer = 0 To strNumbers.Length - 1
                    strNumbers(i) = CStr(i + 1)
                Next
                Return strNumbers
            ElseIf TypeOf frmOwner Is frmOffset AndAlso cbo Is DirectCast(frmOwner, frmOffset).cmbPlusMinus Then
                Return New String() {"+", "-"}
            ElseIf TypeOf frmOwner Is frmPreview AndAlso cbo Is DirectCast(frmOwner, frmPreview).cmbZoom Then
                Return New String() {"AutoSize", "10%", "25%", "50%", "75%", "100%", "150%", "200%", "300%", "400%"}
            End If
            Return Nothing
        End Function
#End Region

#Region "Texts"
        ''' <summary>
        ''' Fills the numbered placeholders %1, %2, ... of a template with the arguments in order
        ''' (DialogHelper.GetText fills its texts through it).
        ''' </summary>
        Public Function FormatText(ByVal template As String, ByVal ParamArray args() As Object) As String
            Dim strResult As String = If(template, "")
            ' Highest number first, so %1 does not eat the start of %10.
            For i As Integer = args.Length To 1 Step -1
                strResult = strResult.Replace("%" & CStr(i), Convert.ToString(args(i - 1)))
            Next
            Return strResult
        End Function

        ''' <summary>
        ''' Display form of a history timestamp (yyyy-MM-dd HH:mm:ss, as ChangeHistory writes it);
        ''' anything else is shown as stored.
        ''' </summary>
        Public Function DisplayText(ByVal raw As String) As String
            Dim dtmValue As Date
            If Date.TryParseExact(raw, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, dtmValue) Then Return dtmValue.ToString("G")
            Return raw
        End Function

        ''' <summary>Width of a text drawn in the font, in pixels.</summary>
        Public Function GetGdiTextWidth(ByVal text As String, ByVal font As Font) As Single
            Using bmpMeasure As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmpMeasure)
                g.PageUnit = GraphicsUnit.Pixel
                Return g.MeasureString(text, font, PointF.Empty, StringFormat.GenericTypographic).Width
            End Using
        End Function
#End Region

#Region "Paths"
        Private Function EndsWithSeparator(ByVal path As String) As Boolean
            Return path.EndsWith("\") Or path.EndsWith("/")
        End Function

        ''' <summary>Adds a directory separator once; an empty path stays empty.</summary>
        Public Function appendBackslash(ByVal path As String) As String
            If path = "" Then Return ""
            If EndsWithSeparator(path) Then Return path
            Return path & IO.Path.DirectorySeparatorChar
        End Function

        ''' <summary>Removes one trailing directory separator; a root ("/") stays as it is.</summary>
        Public Function RemoveBackslash(ByVal path As String) As String
            If path.Length > 1 AndAlso EndsWithSeparator(path) Then Return path.Substring(0, path.Length - 1)
            Return path
        End Function

        ''' <summary>The folder part of a path, with its trailing separator ("" when there is none).</summary>
        Public Function GetFolderName(ByVal path As String) As String
            Dim intPos As Integer = Math.Max(path.LastIndexOf("\"c), path.LastIndexOf("/"c))
            Return path.Substring(0, intPos + 1)
        End Function

        ''' <summary>
        ''' A shortened display form of a long folder path: its first folder, "...", and as many
        ''' of the last folders as fit in 60 characters.
        ''' </summary>
        Public Function OptimizePath(ByVal dir As String) As String
            Const MAX_LENGTH As Integer = 60
            If dir.Length <= MAX_LENGTH Then Return dir
            Dim intHead As Integer = dir.IndexOfAny(New Char() {"\"c, "/"c}, 1)
            If intHead < 0 Or intHead > MAX_LENGTH \ 2 Then intHead = MAX_LENGTH \ 2
            Dim strHead As String = dir.Substring(0, intHead + 1)
            Dim strTail As String = dir.Substring(dir.Length - (MAX_LENGTH - strHead.Length - 3))
            Dim intCut As Integer = strTail.IndexOfAny(New Char() {"\"c, "/"c})
            If intCut > 0 And intCut < strTail.Length - 1 Then strTail = strTail.Substring(intCut)
            Return strHead & "..." & strTail
        End Function

        ''' <summary>Replaces every character of AppState.InvalidFileNameChars in a name.</summary>
        Public Function StripIllegalCharacters(ByVal name As String, ByVal replacement As String) As String
            Dim strResult As String = name
            For Each chrIllegal As Char In AppState.InvalidFileNameChars
                strResult = strResult.Replace(chrIllegal.ToString, replacement)
            Next
            Return strResult
        End Function
#End Region

#Region "Help and settings"
        ''' <summary>
        ''' Shows help. helpRef is a help file, optionally followed by "::" and a topic. Under Mono
        ''' a missing file makes Help.ShowHelp show a message box; it does not throw.
        ''' </summary>
        Public Sub ShowHelp(ByVal form As Form, ByVal helpRef As String)
            Dim intPos As Integer = helpRef.IndexOf("::")
            If intPos < 0 Then
                Help.ShowHelp(form, helpRef)
            Else
                Help.ShowHelp(form, helpRef.Substring(0, intPos), helpRef.Substring(intPos + 2))
            End If
        End Sub

        ''' <summary>Takes over the settings of an older version.</summary>
        Public Sub upgradeMySettings()
            My.Settings.Upgrade()
        End Sub
#End Region

#Region "Dialog state"
        ''' <summary>
        ''' Mode 1: writes the dialog's control values to the main INI, section = key, INI key =
        ''' control name (with the auto-complete lists of CustomSource TextBoxes when
        ''' AppState.AutoCompleteSetting = 100). Mode 2: appends the values as one step to the script
        ''' being recorded; key then names the dialog of the step (callers pass Me.Name).
        ''' </summary>
        Public Sub SaveDialogState(ByVal form As Form, ByVal key As String, ByVal mode As Integer)
            Dim colValues As List(Of KeyValuePair(Of String, String)) = CollectValues(form, mode = 1 And AppState.AutoCompleteSetting = 100)
            If mode = 2 Then
                Scripts.AddScriptStep(key, colValues)
            Else
                For Each kvValue As KeyValuePair(Of String, String) In colValues
                    IniFile.SaveValue(key, kvValue.Key, kvValue.Value, AppState.SettingsFile)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Mode 1: reads the values back from section key of the main INI. Mode 2: from section
        ''' key (the step, CStr(Scripts.ReplayStep)) of the script Scripts.ReplayFile.
        ''' Missing values leave a control as it is.
        ''' </summary>
        Public Sub LoadDialogState(ByVal form As Form, ByVal key As String, ByVal mode As Integer)
            Dim strFile As String = If(mode = 2, Scripts.ReplayFile, AppState.SettingsFile)
            Dim strValue As String
            For Each objItem As Object In clsControlArrays.gatherAllControls(form)
                Dim ctlItem As Control = TryCast(objItem, Control)
                If ctlItem Is Nothing OrElse ctlItem.Name = "" Then Continue For
                If Not IsStateControl(ctlItem) Then Continue For
                strValue = IniFile.fstrGetProfileString(key, ctlItem.Name, strFile)
                If strValue <> "" Then ApplyValue(ctlItem, strValue)
                If mode = 1 And AppState.AutoCompleteSetting = 100 And TypeOf ctlItem Is TextBox Then
                    LoadAutoComplete(DirectCast(ctlItem, TextBox), key, strFile)
                End If
            Next
        End Sub

        ''' <summary>
        ''' A structure step of frmNameStructure for the script being recorded: the structure is
        ''' stored as the text of its txtStructure, which the dialog's replay loads in mode 2.
        ''' </summary>
        Public Sub SaveStructureValues(ByVal nameStructure As String)
            Dim colValues As New List(Of KeyValuePair(Of String, String))
            colValues.Add(New KeyValuePair(Of String, String)(Scripts.SCRIPT_STRUCTURE_KEY, TEXT_WRAP & nameStructure & TEXT_WRAP))
            Scripts.AddScriptStep(NameOf(frmNameStructure), colValues)
        End Sub

        Private Function IsStateControl(ByVal ctlItem As Control) As Boolean
            Return TypeOf ctlItem Is TextBox Or TypeOf ctlItem Is ComboBox Or TypeOf ctlItem Is CheckBox Or
                TypeOf ctlItem Is RadioButton Or TypeOf ctlItem Is NumericUpDown Or TypeOf ctlItem Is DateTimePicker Or
                TypeOf ctlItem Is ListBox
        End Function

        Private Function CollectValues(ByVal form As Form, ByVal withAutoComplete As Boolean) As List(Of KeyValuePair(Of String, String))
            Dim colValues As New List(Of KeyValuePair(Of String, String))
            Dim strValue As String
            For Each objItem As Object In clsControlArrays.gatherAllControls(form)
                Dim ctlItem As Control = TryCast(objItem, Control)
                If ctlItem Is Nothing OrElse ctlItem.Name = "" Then Continue For
                If Not IsStateControl(ctlItem) Then Continue For
                If TypeOf ctlItem Is ComboBox Then
                    With DirectCast(ctlItem, ComboBox)
                        strValue = If(.DropDownStyle = ComboBoxStyle.DropDownList, CStr(.SelectedIndex), TEXT_WRAP & .Text & TEXT_WRAP)
                    End With
                ElseIf TypeOf ctlItem Is TextBox Then
                    strValue = TEXT_WRAP & ctlItem.Text & TEXT_WRAP
                ElseIf TypeOf ctlItem Is CheckBox Then
                    strValue = CStr(CInt(DirectCast(ctlItem, CheckBox).CheckState))
                ElseIf TypeOf ctlItem Is RadioButton Then
                    strValue = If(DirectCast(ctlItem, RadioButton).Checked, "1", "0")
                ElseIf TypeOf ctlItem Is NumericUpDown Then
                    strValue = DirectCast(ctlItem, NumericUpDown).Value.ToString(CultureInfo.InvariantCulture)
                ElseIf TypeOf ctlItem Is DateTimePicker Then
                    strValue = DirectCast(ctlItem, DateTimePicker).Value.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                Else
                    strValue = CStr(DirectCast(ctlItem, ListBox).SelectedIndex)
                End If
                colValues.Add(New KeyValuePair(Of String, String)(ctlItem.Name, strValue))
                If withAutoComplete AndAlso TypeOf ctlItem Is TextBox Then
                    AddAutoComplete(DirectCast(ctlItem, TextBox), colValues)
                End If
            Next
            Return colValues
        End Function

        ''' <summary>
        ''' Puts the current text first in the auto-complete list (at most 100 entries) and adds
        ''' the list to the values; an empty value ends it.
        ''' </summary>
        Private Sub AddAutoComplete(ByVal txtItem As TextBox, ByVal colValues As List(Of KeyValuePair(Of String, String)))
            If txtItem.AutoCompleteSource <> AutoCompleteSource.CustomSource Then Exit Sub
            Dim colEntries As New List(Of String)
            If txtItem.Text <> "" Then colEntries.Add(txtItem.Text)
            For Each strEntry As String In txtItem.AutoCompleteCustomSource
                If strEntry <> "" And Not colEntries.Contains(strEntry) And colEntries.Count < 100 Then colEntries.Add(strEntry)
            Next
            txtItem.AutoCompleteCustomSource.Clear()
            txtItem.AutoCompleteCustomSource.AddRange(colEntries.ToArray())
            For i As Integer = 0 To colEntries.Count
                colValues.Add(New KeyValuePair(Of String, String)(txtItem.Name & AUTOCOMPLETE_KEY & CStr(i + 1), If(i < colEntries.Count, TEXT_WRAP & colEntries(i) & TEXT_WRAP, "")))
            Next
        End Sub

        Private Sub LoadAutoComplete(ByVal txtItem As TextBox, ByVal section As String, ByVal file As String)
            If txtItem.AutoCompleteSource <> AutoCompleteSource.CustomSource Then Exit Sub
            Dim colEntries As New List(Of String)
            Dim strEntry As String
            Do
                strEntry = IniFile.fstrGetProfileString(section, txtItem.Name & AUTOCOMPLETE_KEY & CStr(colEntries.Count + 1), file).Replace(TEXT_WRAP, "")
                If strEntry <> "" Then colEntries.Add(strEntry)
            Loop While strEntry <> "" And colEntries.Count < 100
            txtItem.AutoCompleteCustomSource.Clear()
            txtItem.AutoCompleteCustomSource.AddRange(colEntries.ToArray())
        End Sub

        ''' <summary>
        ''' Sets one stored value; values that do not fit the control (an index out of range, a
        ''' number outside its bounds) are left out or kept within the bounds.
        ''' </summary>
        Private Sub ApplyValue(ByVal ctlItem As Control, ByVal value As String)
            Dim intValue As Integer
            Dim decValue As Decimal
            Dim dtmValue As Date
            Dim blnIsNumber As Boolean = Integer.TryParse(value, intValue)
            If TypeOf ctlItem Is ComboBox Then
                With DirectCast(ctlItem, ComboBox)
                    If .DropDownStyle = ComboBoxStyle.DropDownList Then
                        If blnIsNumber AndAlso intValue >= -1 AndAlso intValue < .Items.Count Then .SelectedIndex = intValue
                    Else
                        .Text = value.Replace(TEXT_WRAP, "")
                    End If
                End With
            ElseIf TypeOf ctlItem Is TextBox Then
                ctlItem.Text = value.Replace(TEXT_WRAP, "")
            ElseIf TypeOf ctlItem Is CheckBox Then
                If blnIsNumber AndAlso intValue >= 0 AndAlso intValue <= 2 Then DirectCast(ctlItem, CheckBox).CheckState = CType(intValue, CheckState)
            ElseIf TypeOf ctlItem Is RadioButton Then
                If blnIsNumber AndAlso intValue = 1 Then SetOptionChecked(DirectCast(ctlItem, RadioButton))
            ElseIf TypeOf ctlItem Is NumericUpDown Then
                With DirectCast(ctlItem, NumericUpDown)
                    If Decimal.TryParse(value, NumberStyles.Number, CultureInfo.InvariantCulture, decValue) Then .Value = Math.Min(Math.Max(decValue, .Minimum), .Maximum)
                End With
            ElseIf TypeOf ctlItem Is DateTimePicker Then
                With DirectCast(ctlItem, DateTimePicker)
                    If Date.TryParseExact(value, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, dtmValue) AndAlso dtmValue >= .MinDate AndAlso dtmValue <= .MaxDate Then .Value = dtmValue
                End With
            ElseIf TypeOf ctlItem Is ListBox Then
                With DirectCast(ctlItem, ListBox)
                    If blnIsNumber AndAlso intValue >= -1 AndAlso intValue < .Items.Count Then .SelectedIndex = intValue
                End With
            End If
        End Sub

        ''' <summary>
        ''' Checks an option button so that its CheckedChanged handlers run, also when it is
        ''' checked already (then the event is raised once through OnCheckedChanged).
        ''' </summary>
        Private Sub SetOptionChecked(ByVal optItem As RadioButton)
            If optItem.Checked Then
                Dim miRaise As MethodInfo = GetType(RadioButton).GetMethod("OnCheckedChanged", BindingFlags.Instance Or BindingFlags.NonPublic)
                miRaise.Invoke(optItem, New Object() {EventArgs.Empty})
            Else
                optItem.Checked = True
            End If
        End Sub
#End Region

        ''' <summary>
        ''' The items of a ParamArray in order, with arrays (Object(), Control() ...) opened up.
        ''' </summary>
        Friend Function FlattenItems(ByVal items() As Object) As List(Of Object)
            Dim colItems As New List(Of Object)
            For Each objItem As Object In items
                If TypeOf objItem Is Array Then
                    Dim objInner(DirectCast(objItem, Array).Length - 1) As Object
                    DirectCast(objItem, Array).CopyTo(objInner, 0)
                    colItems.AddRange(FlattenItems(objInner))
                ElseIf objItem IsNot Nothing Then
                    colItems.Add(objItem)
                End If
            Next
            Return colItems
        End Function

    End Module
End Namespace
