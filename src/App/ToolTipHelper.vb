Imports CydeDor
Imports System.Reflection

Namespace Global.App
    ''' <summary>
    ''' Tooltips from the language file and the start position of the dialogs.
    ''' A control's tooltip is the language file's value in section TOOLTIP_SECTION under the
    ''' control's name (cmdOK, cmdCancel, cmdHelp ... read the same in every dialog); a control
    ''' the file has no text for keeps no tooltip.
    ''' </summary>
    Friend Module ToolTipHelper

        Friend Const TOOLTIP_SECTION As String = "ToolTips"

        ''' <summary>Sets the translated tooltips of the controls (ParamArray or one array).</summary>
        Public Sub SetToolTips(ByVal tt As ToolTip, ByVal ParamArray controls() As Object)
            Dim strText As String
            For Each objItem As Object In ControlHelper.FlattenItems(controls)
                Dim ctlItem As Control = TryCast(objItem, Control)
                If ctlItem Is Nothing OrElse ctlItem.Name = "" Then Continue For
                strText = DialogHelper.GetText(TOOLTIP_SECTION, ctlItem.Name)
                If strText <> "" Then tt.SetToolTip(ctlItem, strText)
            Next
        End Sub

        ''' <summary>Sets the translated tooltips of every control of the form, in each of its ToolTips.</summary>
        Public Sub SetToolTips(ByVal form As Form)
            Dim objControls As Object() = clsControlArrays.gatherAllControls(form).ToArray()
            For Each ttItem As ToolTip In FormToolTips(form)
                SetToolTips(ttItem, objControls)
            Next
        End Sub

        ''' <summary>Removes every tooltip of the form.</summary>
        Public Sub ClearAll(ByVal form As Form)
            For Each ttItem As ToolTip In FormToolTips(form)
                ttItem.RemoveAll()
            Next
        End Sub

        ''' <summary>The ToolTip components the form holds in its fields.</summary>
        Private Function FormToolTips(ByVal form As Form) As List(Of ToolTip)
            Dim colToolTips As New List(Of ToolTip)
            For Each fiField As FieldInfo In form.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
                If GetType(ToolTip).IsAssignableFrom(fiField.FieldType) AndAlso fiField.GetValue(form) IsNot Nothing Then colToolTips.Add(DirectCast(fiField.GetValue(form), ToolTip))
            Next
            Return colToolTips
        End Function

        ''' <summary>
        ''' Centres the form on the main window, kept on the screen (every caller passes left = top
        ''' = -1, the default place). A location the caller set before (StartPosition Manual, not
        ''' at 0,0) stays.
        ''' </summary>
        Public Sub PositionForm(ByVal form As Form, ByVal left As Integer, ByVal top As Integer)
            If form.StartPosition = FormStartPosition.Manual And form.Location <> Point.Empty Then Exit Sub
            Dim rctOwner As Rectangle
            If AppState.MainForm IsNot Nothing AndAlso AppState.MainForm IsNot form AndAlso AppState.MainForm.Visible Then
                rctOwner = AppState.MainForm.Bounds
            Else
                rctOwner = Screen.PrimaryScreen.WorkingArea
            End If
            left = rctOwner.Left + (rctOwner.Width - form.Width) \ 2
            top = rctOwner.Top + (rctOwner.Height - form.Height) \ 2
            Dim rctScreen As Rectangle = Screen.FromRectangle(rctOwner).WorkingArea
            left = Math.Max(rctScreen.Left, Math.Min(left, rctScreen.Right - form.Width))
            top = Math.Max(rctScreen.Top, Math.Min(top, rctScreen.Bottom - form.Height))
            form.StartPosition = FormStartPosition.Manual
            form.Location = New Point(left, top)
        End Sub

    End Module
End Namespace
