Partial Public NotInheritable Class frmPrefixSuffix
#Region "Reference Page - Class level Fields"
    Private _MyHelpKey As String = App.AppState.HelpPrefix & "BraviNia.chm" & "::/htm/frm_PrefixSuffix.htm"
    Private _FirstActivation As Boolean = True
#End Region

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        Call InitializeComponent()
    End Sub

    Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
                               Handles cmdApply.Click
        Dim strNames As String
        ' This mirrors the Load condition for ReplayMode 0, so the preview turned on there in
        ' mode 1 is turned off again before applying.
        If (App.AppState.SaveDialogSettings Or App.AppState.AutoCompleteSetting <> -1) And _
            App.Scripts.ReplayMode = 0 Then App.ControlHelper.SaveDialogState(Me, Me.Name, 1)
        If App.Scripts.Recording = 1 Then App.ControlHelper.SaveDialogState(Me, Me.Name, 2)
        ' Prefix comes first and suffix second, each followed by "|"; a prefix of "A" and a
        ' suffix of "B" gives "A|B|".
        strNames = txtPrefix.Text & "|" & txtSuffix.Text & "|"
        Call App.FileRenamer.ValidateTextboxes(strNames)
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        App.ControlHelper.ShowHelp(Me, _MyHelpKey)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' OK reuses the Apply handler with Nothing for both arguments, so cmdApply_Click must
        ' never read its sender or event args.
        cmdApply_Click(Nothing, Nothing)
        Me.Close()
    End Sub

    Private Sub frmPrefixSuffix_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles Me.Activated
        ' The caption prefix and the automatic OK belong to the first activation only.
        If Not _FirstActivation Then Exit Sub
        _FirstActivation = False
        Select Case App.Scripts.ReplayMode
            Case 1, 2
                Me.Text = App.DialogHelper.GetText(App.StringTable.GetString(2100), App.StringTable.GetString(2119)) & App.StringTable.GetString(2146) & Text
                cmdOK.Focus()
                ' When ReplayMode is 1, activating the form applies and closes it at once, with
                ' no input from the user.
                If App.Scripts.ReplayMode = 1 Then Call cmdOK_Click(Nothing, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so F1 reaches this handler whichever control has focus.
    ''' </summary>
    Private Sub frmPrefixSuffix_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) _
            Handles Me.KeyUp
        ' Handler for F1 KeyUp
        If eventArgs.KeyData = System.Windows.Forms.Keys.F1 Then App.ControlHelper.ShowHelp(Me, _MyHelpKey)
    End Sub

    Private Sub frmPrefixSuffix_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call App.DialogHelper.TranslateForm(Me, "")
        'change the text ot be friendlier: the caption is "<prefix label>/<suffix label>"
        lblPrefix.Text = Strings.Left(Text, InStr(Text & "/", "/") - 1) + " :"
        lblSuffix.Text = Mid(Text, InStr(Text & "/", "/") + 1) + " :"
        'set all of the tooltips
        App.ToolTipHelper.SetToolTips(ToolTip1, New System.Windows.Forms.Control() {cmdApply, cmdCancel, cmdHelp, cmdOK})
        Call App.ToolTipHelper.PositionForm(Me, -1, -1)
        'set checkbox for Preview Window to ON
        Select Case App.Scripts.ReplayMode
            Case 0
                If App.AppState.SaveDialogSettings Or App.AppState.AutoCompleteSetting <> -1 Then App.ControlHelper.LoadDialogState(Me, Me.Name, 1)
            Case 1, 2
                App.ControlHelper.LoadDialogState(Me, CStr(App.Scripts.ReplayStep), 2)
        End Select
    End Sub

    'highlight the desired field
    Private Sub txtControl_Enter( _
        ByVal eventSender As System.Object, _
        ByVal eventArgs As System.EventArgs) _
    Handles txtPrefix.Enter, txtSuffix.Enter
        With CType(eventSender, System.Windows.Forms.TextBox)
            'select the first character of the textbox
            .SelectionStart = 0
            ' The whole text is selected, so typing on entry replaces the old value.
            .SelectionLength = .Text.Length
        End With
    End Sub

    Private Sub txtControl_KeyPress( _
        ByVal eventSender As System.Object, _
        ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtPrefix.KeyPress, txtSuffix.KeyPress
        If InStr(App.AppState.InvalidFileNameChars, CStr(eventArgs.KeyChar)) > 0 Then
            ' Clearing the character and marking the event handled keeps the key out of the
            ' text box.
            eventArgs.KeyChar = ChrW(0)
            eventArgs.Handled = True
        End If
    End Sub
End Class
