' Sets up the main window when it loads and then handles the file list's mouse, keyboard and drag
' events. At load, `InitializeMainForm` reads window, column, toolbar, view, sort and dialog
' settings from the settings file, checks registration (which can end the process), loads files
' named on the command line and may show information or splash dialogs. The list handlers share
' form fields: `_isLoading` holds back resize work until loading finishes. `_isEditingLabel` links
' `HandleMouseDown` to `FinishLabelEdit`. `_currentItem` and `_dropMarkerItemName` link
' `HandleMouseDown` to `HandleMouseMove`. Clicks and arrow keys refresh the detail labels through
' `UpdateSelectedFileInfo`, whose first label drives `UpdateLeftToolStrip`.
Option Explicit On
Option Strict Off

Imports App

Partial Public NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Form Stuff Methods"

    ''' <summary>
    ''' The order of steps matters. Application setup comes first. Settings and layout are applied
    ''' while `_isLoading` is set, and registration is checked before the remaining settings. The
    ''' sort is restored only after `additionalSettings`, and command-line files load only after
    ''' view and sort are in place. Registration is checked again before the title and the trial
    ''' dialogs are handled. A final `resizeForm` call lays out the window once everything is set.
    ''' </summary>
    Private Sub InitializeMainForm(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim FormState As Integer
        Dim Ctr As Integer
        Dim i As Integer
        Dim arrCmdLine() As String

        Dim frmDialog As frmInfo
        Dim perr As Exception

        Dim objfrmInfo As frmInfo
        Dim objfrmEnd As frmEndTest
        Dim logfrmInfo As frmInfo

        Dim objGraphics As Graphics
        Dim MaxExtent As Integer
        Dim varItem As Object

        Dim objfrmMain As frmInfo

        ' While this is `True`, `HandleResizeIfIdle` ignores the `Resize` events raised by the
        ' size, state and toolbar changes below. It is cleared near the end, just before the
        ' single explicit `resizeForm` call.
        _isLoading = True

        _currentItem = Nothing

        ' Both calls run before any setting is read, because every read below goes through
        ' `AppState.SettingsFile`.
        clsAppManager.AppInit()
        AppStartup.Initialize()

        'use this for alls sorts of settings
        Dim strSection As String = StringTable.GetString(3309)
        Dim strKey As String = StringTable.GetString(21292)

        AppState.DialogFontName = IniFile.fstrGetProfileString(strSection, strKey, AppState.SettingsFile)
        ' For the dialog font, an empty name falls back to a string-table entry. For size and
        ' style, `-1` is treated as "not stored" and replaced by 9 and 0.
        If AppState.DialogFontName = "" Then AppState.DialogFontName = StringTable.GetString(182)
        strSection = StringTable.GetString(3309)
        strKey = StringTable.GetString(21309)
        AppState.DialogFontSize = IniFile.ReadIntKey(strSection, strKey, AppState.SettingsFile)
        If AppState.DialogFontSize = -1 Then AppState.DialogFontSize = 9
        strSection = StringTable.GetString(3309)
        strKey = StringTable.GetString(21326)
        AppState.DialogFontStyle = IniFile.ReadIntKey(strSection, strKey, AppState.SettingsFile)
        If AppState.DialogFontStyle = -1 Then AppState.DialogFontStyle = 0

        'Clear all files from lists:
        ToolTipHelper.ClearAll(Me)

        'Get Last Window State
        strSection = StringTable.GetString(3309)
        strKey = StringTable.GetString(21345)
        ' Only 0 and 2 (`FormWindowState` `Normal` and `Maximized`) are applied, so the window is
        ' never restored minimized. Any other stored value leaves the designer's window state in
        ' place.
        FormState = IniFile.ReadIntKey(strSection, strKey, AppState.SettingsFile) 'Normal or maximized?
        If FormState = 0 Or FormState = 2 Then
            Me.WindowState = CType(FormState, FormWindowState)
        End If

        ' Size and position are restored only for the normal state, because a maximized window
        ' ignores them.
        If FormState = 0 Then
            Dim intSize As Integer

            'Set the size of the form to whatever it was last time
            strSection = StringTable.GetString(3309)
            strKey = StringTable.GetString(21356)
            intSize = IniFile.ReadIntKey(strSection, strKey, AppState.SettingsFile)
            ' A stored width is used only if it is larger than the minimum width and no wider than
            ' the primary screen's working area. For example, with a 1920-pixel working area a
            ' stored 2000 is ignored and the current width stays.
            If intSize > Me.MinimumSize.Width And intSize <= Screen.PrimaryScreen.WorkingArea.Width Then Me.Width = intSize

            strSection = StringTable.GetString(3309)
            strKey = StringTable.GetString(21359)
            intSize = IniFile.ReadIntKey(strSection, strKey, AppState.SettingsFile)
            If intSize > Me.MinimumSize.Height And intSize <= Screen.PrimaryScreen.WorkingArea.Height Then Me.Height = intSize

            'And set location to whatever it was last time
            strSection = StringTable.GetString(3309)
            strKey = StringTable.GetString(21350)
            intSize = IniFile.ReadIntKey(strSection, strKey, AppState.SettingsFile)
            ' A stored left edge is accepted when at least 20 pixels of the form would stay on
            ' screen on either side. `-1` is rejected explicitly because it is the "not stored"
            ' value and would otherwise pass. For example, with an 800-pixel-wide form, -900 fails
            ' the test `-900 >= -780`, so the form goes to 0. `IIf` returns `Object`, which
            ' `Option Strict Off` lets convert to `Integer`. The same rule applies to `Top` just
            ' below.
            Me.Left = IIf(intSize >= 20 - Me.Width And intSize <> -1 And intSize < Screen.PrimaryScreen.WorkingArea.Width - 20, intSize, 0)

            strSection = StringTable.GetString(3309)
            strKey = StringTable.GetString(21353)
            intSize = IniFile.ReadIntKey(strSection, strKey, AppState.SettingsFile)
            Me.Top = IIf(intSize >= 20 - Me.Height And intSize <> -1 And intSize < Screen.PrimaryScreen.WorkingArea.Height - 20, intSize, 0)

        End If

        ' Each of the eight list columns has its own key, made by appending 1 to 8 to one base
        ' key. A stored width is used when it lies between 0 and the form width. Otherwise columns
        ' 2 to 8 get fixed defaults, and column 1 keeps its designer width.
        For Ctr = 1 To 8
            strSection = StringTable.GetString(3309)
            strKey = StringTable.GetString(21362) & Ctr.ToString

            i = IniFile.ReadIntKey(strSection, strKey, AppState.SettingsFile)

            If i >= 0 And i <= Me.Width Then
                Me.lstFiles.Columns(Ctr - 1).Width = i
                ' A zero width on columns 5 to 8 unchecks the matching preview menu entry at index
                ' `Ctr - 2`. For example, column 5 maps to entry 3 and column 8 maps to entry 6.
                If i = 0 And Ctr >= 5 Then DirectCast(Me.mnuViewPreview.DropDownItems(Ctr - 2), ToolStripMenuItem).Checked = False
            Else
                Select Case Ctr
                    Case 2 To 4
                        Me.lstFiles.Columns(Ctr - 1).Width = 160
                    Case 5 To 7
                        Me.lstFiles.Columns(Ctr - 1).Width = 200
                    Case 8
                        Me.lstFiles.Columns(Ctr - 1).Width = 150
                End Select
            End If
        Next

        With Me
            DialogHelper.TranslateForm(Me, .Name, .mnuContext)
        End With

        ' The registration result is kept in `ProcessedCount` and is read again later in this
        ' method. After the messages, both the expired case and the expires-today case open
        ' `frmInfo` and then check again.
        SessionState.ProcessedCount = SessionState.CheckRegistration()

        Select Case SessionState.ProcessedCount

            Case -2 'expired

                MsgBox(DialogHelper.GetText(StringTable.GetString(1524) _
                                , StringTable.GetString(21848)) _
                                , MsgBoxStyle.Critical _
                                , DialogHelper.GetText(StringTable.GetString(1524) _
                                , StringTable.GetString(21893)))
            Case 0 'expires today
                MsgBox(DialogHelper.GetText(StringTable.GetString(1524) _
                                , StringTable.GetString(11918)) _
                                , MsgBoxStyle.Critical _
                                , DialogHelper.GetText(StringTable.GetString(1524) _
                                , StringTable.GetString(21893)))
        End Select

        ' Expired or expiring today: frmInfo lets the user enter a licence first.
        If SessionState.ProcessedCount = -2 Or SessionState.ProcessedCount = 0 Then
                frmDialog = New frmInfo()
                frmDialog.ShowDialog()
                frmDialog.Dispose()

                SessionState.ProcessedCount = SessionState.CheckRegistration()
        End If

        ' Any result other than 25 or `-1` closes the form. `End` then stops the process at once,
        ' so nothing below runs.
        If SessionState.ProcessedCount <> 25 And SessionState.ProcessedCount <> -1 Then

            Me.Show()
            Me.Close()
            End

        End If

        ChangedNameCount = 0
        _listIndex = 2

        ' `ToBoolean` is given `True` as its fallback here, and each toolbar's visibility follows
        ' its menu check mark.
        mnuShowTLSMain.Checked = CheckStateConverter.ToBoolean(IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(17712), AppState.SettingsFile), True)
        tlsMain.Visible = mnuShowTLSMain.Checked

        mnuShowTLSScript.Checked = CheckStateConverter.ToBoolean(IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(21569), AppState.SettingsFile), True)
        tlsScript.Visible = mnuShowTLSScript.Checked

        FormState = IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(21594), AppState.SettingsFile)
        ' Large icons are chosen when the stored value is 32 or `-1`. Because `-1` is the "not
        ' stored" value, a missing key also gives large icons.
        mnuShowLargeIcons.Checked = FormState = -1 Or FormState = 32

        ' `resizeForm` is called directly here because the `Resize` handler does nothing while
        ' `_isLoading` is set.
        UpdateToolbarIcons(Nothing, Nothing)
        resizeForm()

        Scripts.FillScriptCombo()

        ' Each toolbar button's `Tag` holds a stored string. An empty stored string falls back to
        ' a string-table default, so the `Tag` is never left empty.
        Me.tlsMain_OpenFile.Tag = IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(17727), AppState.SettingsFile)
        If Me.tlsMain_OpenFile.Tag.ToString = "" Then Me.tlsMain_OpenFile.Tag = StringTable.GetString(17820)
        Me.tlsMain_DelList.Tag = IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(17915), AppState.SettingsFile)
        If Me.tlsMain_DelList.Tag.ToString = "" Then Me.tlsMain_DelList.Tag = StringTable.GetString(13500)
        Me.tlsMain_TakeChanges.Tag = IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(18222), AppState.SettingsFile)
        If Me.tlsMain_TakeChanges.Tag.ToString = "" Then Me.tlsMain_TakeChanges.Tag = StringTable.GetString(14088)

        Dim sView As String
        sView = IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(21369), AppState.SettingsFile)

        ' An empty stored view is treated the same as the first named view. A stored value that
        ' matches none of the three leaves the view unchanged.
        Select Case sView
            Case "", StringTable.GetString(21394)
                Me.SwitchToDetailsView(Me.mnuViewDetails, New System.EventArgs)
            Case StringTable.GetString(21409)
                Me.SwitchToDetailsIconsView(Me.mnuViewDetailsIcons, New System.EventArgs)
            Case StringTable.GetString(21434)
                Me.SwitchToLargeIconsView(Me.mnuViewIcons, New System.EventArgs)
        End Select

        UpdatePreviewImages()

        'Check to show grid lines
        mnuGridLines.Checked = CheckStateConverter.ToBoolean(IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(21445), AppState.SettingsFile), False)
        lstFiles.GridLines = mnuGridLines.Checked

        AppState.SaveDialogSettings = CheckStateConverter.ToBoolean(CShort(IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(21932), AppState.SettingsFile)), False)
        AppState.LogRenames = CheckStateConverter.ToBoolean(CShort(IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(21945), AppState.SettingsFile)), False)

        ' Opening for append and closing at once creates the file if it does not exist and leaves
        ' any existing content untouched.
        i = FreeFile()
        FileOpen(i, AppState.SettingsFolder & StringTable.GetString(8001), OpenMode.Append)
        FileClose(i)

        AppState.AutoCompleteSetting = IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(21960), AppState.SettingsFile)

        ' Confirmation flags are read from index 1 upward, each from a key ending in its index.
        ' Index 0 of the array is never read here.
        For i = 1 To UBound(AppState.ConfirmationPrompts)

            AppState.ConfirmationPrompts(i) = CheckStateConverter.ToBoolean(CShort(IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(21985) & i.ToString, AppState.SettingsFile)), False)

        Next

        ' Expert mode is on only when the stored text exactly equals one string-table value.
        ' `setExpertMode` then applies the flag to the form.
        AppState.ExpertMode = (IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(21735), AppState.SettingsFile) = StringTable.GetString(220))
        setExpertMode()

        AppState.DialogBackColor = IniFile.ReadIntKey(StringTable.GetString(21682) _
                                                    , StringTable.GetString(21697) _
                                                    , AppState.SettingsFile)
        ' As with the font, `-1` means "not stored" and is replaced by fixed default colour
        ' values.
        If AppState.DialogBackColor = -1 Then AppState.DialogBackColor = 8438015
        AppState.DialogForeColor = IniFile.ReadIntKey(StringTable.GetString(21682) _
                                                      , StringTable.GetString(21716) _
                                                      , AppState.SettingsFile)
        If AppState.DialogForeColor = -1 Then AppState.DialogForeColor = 0

        AppState.CheckTargetExists = CheckStateConverter.ToBoolean(CShort(IniFile.ReadIntKey(StringTable.GetString(12017) _
                                                              , StringTable.GetString(21788) _
                                                              , AppState.SettingsFile)), False)
        AppState.LoadExifDates = CheckStateConverter.ToBoolean(CShort(IniFile.ReadIntKey(StringTable.GetString(12017) _
                                                            , StringTable.GetString(21761) _
                                                            , AppState.SettingsFile)), True)

        AppState.ShowHiddenFiles = CheckStateConverter.ToBoolean(IniFile.ReadIntKey(StringTable.GetString(7429) _
                                                       , StringTable.GetString(21817) _
                                                       , AppState.SettingsFile), False)

        additionalSettings()
        Call Scripts.UpdateScriptControls()

        ' The sort is restored only now, because additionalSettings creates the sorting entries.
        i = IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(21635), AppState.SettingsFile)
        ' The stored index goes straight into `DropDownItems`. If the index is out of range, or
        ' the entry is not a sort item the handler accepts, the exception is swallowed and the
        ' sort stays as `additionalSettings` left it.
        Try
            If i > 0 Then
                Me.SortByMenuEntry(Me.mnuViewSorting.DropDownItems(i), DirectCast(Nothing, System.EventArgs))
            Else
                Me.ResetSort(Nothing, Nothing)
            End If
        Catch perr
        End Try

        refreshPreview()

        'Ok part two of the command line parsing.
        'This checks to see if we were passed a file or folder
        'and passes this to loaddir.

        ReDim arrCmdLine(0)


        ' `arrCmdLine` starts with one element and is filled by `CommandLineArgs`. The files are
        ' loaded only after view, sort and preview are set up, so they appear under those
        ' settings.
        Call CommandLine.CommandLineArgs(arrCmdLine)
        Call CommandLine.LoadFilesFromCMD(arrCmdLine)

        ' Registration is checked again, because the dialogs earlier in this method may have
        ' changed it. The result chooses which menu items show and which suffix is added to
        ' `NamePrefix`.
        SessionState.ProcessedCount = SessionState.CheckRegistration()

        Select Case SessionState.ProcessedCount

            Case -1

                'Show the hidden info menu
                Call ControlHelper.SetVisible(True, Me.mnuRegistration, Me.mnuLineRegistration)
                ' With the splash option hidden, `mnuShowSplash` is still checked, so the splash
                ' follows the information dialog.
                Call ControlHelper.SetVisible(False, Me.mnuShowSplash)

                Me.mnuShowSplash.Checked = True 'and show the splash screen after info shows
                AppState.NamePrefix = AppState.NamePrefix & StringTable.GetString(12241)
            Case Else

                ' Outside the `-1` state, the two keys used by the trial block below are removed
                ' and a third key is overwritten.
                Call IniFile.DeleteKey(StringTable.GetString(12017), StringTable.GetString(22002) _
                                                , AppState.SettingsFile)
                Call IniFile.DeleteKey(StringTable.GetString(12017), StringTable.GetString(22011) _
                                                , AppState.SettingsFile)

                Call IniFile.SaveValue(StringTable.GetString(12017), StringTable.GetString(22020) _
                                                , StringTable.GetString(21350), AppState.SettingsFile)

                Call ControlHelper.SetVisible(False, Me.mnuRegistration, mnuLineRegistration)
                Call ControlHelper.SetVisible(True, Me.mnuShowSplash)

                AppState.NamePrefix = AppState.NamePrefix & StringTable.GetString(12236)

        End Select

        Me.Text = AppHost.AssemblyInfo.Info.ProductName & StringTable.GetString(2097) & AppState.NamePrefix

        'resize
        objGraphics = Me.CreateGraphics
        Try
            'calculate the width required to hold the largest item
            MaxExtent = 0
            For Each varItem In Me.tlsMain_lstApplyTo.Items
                MaxExtent = Math.Max(CInt(Math.Truncate(objGraphics.MeasureString(varItem.ToString, Me.tlsMain_lstApplyTo.Font).Width)), MaxExtent)
            Next varItem

            'and set the combo width to this value (plus a little margin)
            Me.tlsMain_lstApplyTo.Width = MaxExtent + 40

        Finally
            'destroy the Graphics object
            If Not (objGraphics Is Nothing) Then CType(objGraphics, IDisposable).Dispose()
        End Try

        ' Trial-period handling for the `-1` state. The expiry key stores the constant 270879
        ' minus a day number, so subtracting the stored value from the same constant recovers the
        ' day that was stamped. For example, stamping on day 45000 stores 225879, and 270879 -
        ' 225879 gives 45000 back.
        If SessionState.ProcessedCount = -1 Then
            'enterprise show our notices:
            Dim sExpiryDate As String = IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(22011) _
                                                             , AppState.SettingsFile)

            Dim sInstall As String = IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(22002) _
                                                      , AppState.SettingsFile)
            Dim LastCheckDate As Long
            Dim BuildNumber As Int32

            BuildNumber = (AppHost.AssemblyInfo.Info.Version.Major.ToString & AppHost.AssemblyInfo.Info.Version.Minor.ToString & AppHost.AssemblyInfo.Info.Version.Build.ToString)
            ' The stored install marker is (Major - 1), key 21350, Revision, key 22025, then Minor
            ' and Build (written below). Major, Minor and Build are put together again the way
            ' BuildNumber is: for version 3.2.15 the marker starts with 2 and ends with "215",
            ' which gives "3215". A marker without both separators counts as missing.
            If InStr(sInstall, StringTable.GetString(21350)) > 1 And InStr(sInstall, StringTable.GetString(22025)) > 0 Then sInstall = CStr(CLng(Microsoft.VisualBasic.Left(sInstall, InStr(sInstall, StringTable.GetString(21350)) - 1)) + 1) & Mid(sInstall, InStrRev(sInstall, StringTable.GetString(22025)) + Len(StringTable.GetString(22025))) Else sInstall = ""

            ' A missing or malformed install marker falls back to a string-table value, which must
            ' convert with `CLng` in the comparison below.
            If sInstall = "" Then sInstall = StringTable.GetString(21679)

            ' A new period starts when no expiry is stored, or when the stored install number is
            ' below `BuildNumber`. In that case both keys are rewritten, and `LastCheckDate` is
            ' today, so zero days have elapsed.
            If sExpiryDate = "" Or (CLng(sInstall) < BuildNumber) Then

                ' The period is stamped from today when no expiry is stored, or when the stored
                ' install version is below the current one.
                Call IniFile.SaveValue(StringTable.GetString(12017) _
                                             , StringTable.GetString(22011), 270879 - CLng(Now.ToOADate) _
                                             , AppState.SettingsFile)

                Call IniFile.SaveValue(StringTable.GetString(12017) _
                                             , StringTable.GetString(22002) _
                                             , AppHost.AssemblyInfo.Info.Version.Major - 1 & StringTable.GetString(21350) _
                                             & AppHost.AssemblyInfo.Info.Version.Revision.ToString _
                                             & StringTable.GetString(22025) & AppHost.AssemblyInfo.Info.Version.Minor.ToString _
                                             & AppHost.AssemblyInfo.Info.Version.Build.ToString _
                                             , AppState.SettingsFile)

                LastCheckDate = CLng(Now.ToOADate)

            Else
                LastCheckDate = 270879 - CType(sExpiryDate, Int32)

            End If

            ' The information dialog with its timer enabled is shown while at most 30 days have
            ' passed. A negative elapsed count, meaning a stamp later than today, is rewritten as
            ' today minus 20. For example, on day 45000 the stored value 225899 gives a
            ' `LastCheckDate` of 44980 next time, so 20 days count as used.
            If CLng(Now.ToOADate) - LastCheckDate <= 30 Then

                If (CLng(Now.ToOADate) - LastCheckDate) < 0 Then Call IniFile.SaveValue(StringTable.GetString(12017) _
                                            , StringTable.GetString(22011), 270879 - CLng(Now.ToOADate) + 20, AppState.SettingsFile)
                Me.Show()

                logfrmInfo = New frmInfo()
                logfrmInfo.timMain.Enabled = True
                logfrmInfo.ShowDialog()
                logfrmInfo.Dispose()
            Else
                ' After more than 30 days, a positive stamp is replaced by a fixed string-table
                ' value. The end dialog and then the information dialog are shown, and
                ' registration is checked once more.
                If LastCheckDate > 0 Then

                    Call IniFile.SaveValue(StringTable.GetString(12017), StringTable.GetString(22011) _
                                                , StringTable.GetString(22030), AppState.SettingsFile)

                End If

                objfrmEnd = New frmEndTest()
                objfrmEnd.Tag = StringTable.GetString(3338)
                objfrmEnd.ShowDialog()
                objfrmEnd.Dispose()

                objfrmInfo = New frmInfo()
                objfrmInfo.ShowDialog()
                objfrmInfo.Dispose()

                SessionState.ProcessedCount = SessionState.CheckRegistration()

                If SessionState.ProcessedCount <> 25 Then 'the above form exited the program
                    ' `ChangedNameCount` is set to `-1` before closing, and `End` then stops the
                    ' process, so the rest of loading never runs.
                    ChangedNameCount = -1
                    Me.Close()
                    End
                End If

            End If
        Else
            Me.Show()

            'Check to see if we need to show splash
            FormState = IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(21556), AppState.SettingsFile)
            ' `ReadIntKey` gives `-1` for a missing key, which is nonzero, so the splash shows
            ' unless the key holds 0.
            If FormState <> 0 Then
                Me.mnuShowSplash.Checked = True
                objfrmMain = New frmInfo()
                objfrmMain.timMain.Enabled = True
                objfrmMain.ShowDialog()
                objfrmMain.Dispose()
            End If
        End If

        'Load my assistant

        Me.mnuShowAssistant.Checked = (IniFile.fstrGetProfileString(StringTable.GetString(885), StringTable.GetString(21664), AppState.SettingsFile) = StringTable.GetString(21679))
        ' The assistant menu is checked only when the stored text equals a string-table value.
        ' `ToggleAssistant` is then called directly with that menu item, so the assistant state
        ' matches the check mark.
        Call ToggleAssistant(Me.mnuShowAssistant, New System.EventArgs)

        ' From here on, `Resize` events reach `resizeForm`. One more explicit call lays out the
        ' now fully configured form.
        _isLoading = False

        resizeForm()

    End Sub

    ''' <summary>
    ''' While the form is loading, every layout change would raise this event, so it is skipped
    ''' until `InitializeMainForm` clears `_isLoading`.
    ''' </summary>
    Private Sub HandleResizeIfIdle(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

        If Not _isLoading Then resizeForm()

    End Sub

    ''' <summary>
    ''' `lbl2_1` is filled by `UpdateSelectedFileInfo`. An empty value means no file is shown, so
    ''' the three per-file buttons are disabled and the other two labels are cleared. Clearing those
    ''' labels does not re-enter this handler, since only `lbl2_1` is handled.
    ''' </summary>
    Private Sub UpdateLeftToolStrip(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lbl2_1.TextChanged

        If lbl2_1.Text = "" Then
            ControlHelper.SetEnabled(False, tlsLeft_Del1File, tlsLeft_EditMan, tlsLeft_Properties)
            lbl2_2.Text = ""
            lbl2_3.Text = ""
        Else
            ControlHelper.SetEnabled(True, tlsLeft_Del1File, tlsLeft_EditMan, tlsLeft_Properties)
        End If

    End Sub

#End Region

#Region "File Menu"

    ''' <summary>
    ''' `Label` is `Nothing` when the edit is cancelled, and then nothing is changed. Otherwise the
    ''' new name, with illegal characters removed, goes into sub-item 3 and the preview is
    ''' refreshed. `_isEditingLabel` is cleared in both cases, so `HandleMouseDown` can start
    ''' another edit.
    ''' </summary>
    Private Sub FinishLabelEdit(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles lstFiles.AfterLabelEdit

        Dim NewName As String

        NewName = eventArgs.Label

        If Not IsNothing(NewName) Then
            lstFiles.FocusedItem.SubItems(3).Text = ControlHelper.StripIllegalCharacters(NewName, "")
            refreshPreview()
        End If
        _isEditingLabel = False
    End Sub

    ''' <summary>
    ''' Shows the focused file's details in the three labels. This handler is also called from
    ''' `HandleArrowKeyUp` with `Nothing` arguments, which it never reads.
    ''' </summary>
    Private Sub UpdateSelectedFileInfo(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFiles.Click

        Dim objHasID3 As Boolean

        Call HideExtraColumns()

        With lstFiles

            ' An empty list clears `lbl2_1`, which makes `UpdateLeftToolStrip` disable the
            ' per-file buttons and clear the other labels.
            If .Items.Count = 0 Then

                lbl2_1.Text = ""

            Else

                ' When nothing is selected or focused, the first item is used, so the
                ' `FocusedItem` reads below always have an item.
                If .SelectedItems.Count = 0 Then
                    .Items(0).Selected = True
                    .FocusedItem = .Items(0)
                End If

                If IsNothing(.FocusedItem) Then .FocusedItem = .Items(0)

                lbl2_1.Text = .FocusedItem.SubItems(1).Text
                lbl2_2.Text = .FocusedItem.SubItems(2).Text
                lbl2_3.Text = .FocusedItem.SubItems(3).Text

                ' The preview image loads only while the image preview menu is checked, and the
                ' item's `Name` is used as the file path.
                If mnuImgPreview.Checked Then AppState.PreviewForm.loadPreviewImage(.FocusedItem.Name)

                ' The ID3 menus are enabled only when the lower-cased extension equals one
                ' string-table value.
                objHasID3 = (FileRenamer.GetFileExtension(.FocusedItem.Name, True).ToLower = StringTable.GetString(10581))
                ControlHelper.SetEnabled(objHasID3, mnuContext_ID3Data, mnuID3Data1)

            End If
        End With
    End Sub

#End Region

#Region "lstFiles headers"


    Private Sub SortByClickedColumn(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstFiles.ColumnClick
        ' Sorts by the clicked column, passing `SortOrder.None`.
        SortByColumn(lstFiles.Columns.Item(e.Column).Index, Windows.Forms.SortOrder.None)
    End Sub

#End Region

#Region "File Drag"

    ''' <summary>
    ''' Loads every dropped path in turn through `FileList.LoadFiles` and then refreshes the
    ''' preview.
    ''' </summary>
    Private Sub HandleFileDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles lstFiles.DragDrop

        If eventArgs.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim DroppedFiles() As String
            Dim Ctr As Integer

            ' The form shows a wait cursor while the left toolstrip keeps the normal cursor, and
            ' its cancel button is enabled so a long load can be stopped.
            Me.Cursor = Cursors.WaitCursor
            tlsLeft_CancelAction.Enabled = True
            Me.tlsLeft.Cursor = Cursors.Default

            'Check what was dropped to the listbox
            DroppedFiles = eventArgs.Data.GetData(DataFormats.FileDrop)

            ' A CancelFlag of 1 stops the remaining paths from loading. It is reset to 0 so the
            ' next drop is not stopped.
            For Ctr = 0 To DroppedFiles.Count - 1

                Call FileList.LoadFiles(DroppedFiles(Ctr), False)
                If AppState.CancelFlag = 1 Then
                    AppState.CancelFlag = 0
                    Exit For
                End If

            Next Ctr

            ' The cancel button is disabled again once loading ends, whether it finished or was
            ' cancelled.
            tlsLeft_CancelAction.Enabled = False

            refreshPreview()
            Me.Cursor = Cursors.Default

        End If

    End Sub

    Private Sub HandleDragEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles lstFiles.DragEnter

        ' Only file drops get an effect. Any other data keeps the `None` effect, so `DragDrop`
        ' does not fire for it.
        If eventArgs.Data.GetDataPresent(DataFormats.FileDrop) Then eventArgs.Effect = DragDropEffects.All

    End Sub

#End Region

    Private Sub HandleArrowKeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles lstFiles.KeyUp

        ' Only Up and Down refresh the labels. On key-up the selection has already moved, so the
        ' newly focused item is read. Other navigation keys do not refresh.
        If eventArgs.KeyCode = Keys.Down Or eventArgs.KeyCode = Keys.Up Then
            Call UpdateSelectedFileInfo(Nothing, Nothing)
        End If

    End Sub

    Private Sub HandleMouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstFiles.MouseDown

        ' `Static` keeps the last left-clicked item index across calls. `-1` means no previous
        ' click counts.
        Static lastClickedIndex As Integer = -1

        If (eventArgs.Button = System.Windows.Forms.MouseButtons.Right _
            And Not IsNothing(lstFiles.FocusedItem)) Then

            ' The context menu opens at the screen cursor position, and only when an item has
            ' focus.
            mnuContext.Show(MousePosition.X, MousePosition.Y)

        End If

        If eventArgs.Button = MouseButtons.Left Then
            With lstFiles

                If .Items.Count = 0 OrElse .FocusedItem Is Nothing Then
                    Exit Sub
                End If

                ' A second left press on the same focused item starts renaming, but only in
                ' large-icon view, when no edit is already running and the sender is not
                ' `Nothing`. The index is then reset, so the next rename again needs two presses.
                If lastClickedIndex = .FocusedItem.Index Then

                    If .View = View.LargeIcon And Not _isEditingLabel And Not IsNothing(eventSender) Then
                        _isEditingLabel = True
                        .FocusedItem.BeginEdit()

                        lastClickedIndex = -1
                    End If
                Else
                    lastClickedIndex = .FocusedItem.Index
                End If

            End With

            If lstFiles.View = View.Details Then
                ' In details view, the item under the pointer becomes the drag source that
                ' `HandleMouseMove` needs before it shows a drop marker.
                _currentItem = lstFiles.GetItemAt(eventArgs.X, eventArgs.Y)
            End If
        End If

    End Sub

    ''' <summary>
    ''' While the left button drags an item in details view, chooses which item the drop marker sits
    ''' next to and whether it goes above or below it.
    ''' </summary>
    Private Sub HandleMouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstFiles.MouseMove

        Dim MovetoY As Integer
        Dim OverItem As ListViewItem

        If lstFiles.View <> View.Details Then Exit Sub

        If eventArgs.Button = MouseButtons.Left And _
            Not _currentItem Is Nothing Then

            Me.Cursor = Cursors.Hand

            Try

                ' Y is clamped to one pixel above the bottom of the last item, so a pointer below
                ' the list still targets the last item. For example, if the last item's bottom is
                ' 340 and Y is 500, 339 is used. X is 0 so the hit test does not depend on the
                ' column.
                MovetoY = Math.Min(eventArgs.Y, lstFiles.Items(lstFiles.Items.Count - 1).GetBounds(ItemBoundsPortion.Entire).Bottom - 1)    'make sure Y is within range

                OverItem = lstFiles.GetItemAt(0, MovetoY)
                If OverItem Is Nothing Then Exit Sub
                ' The marker is only updated and repainted when the item under the pointer
                ' changes.
                If _dropMarkerItemName = OverItem.Name Then Exit Sub
                _dropMarkerItemName = OverItem.Name

                'To avoid flicker, only set this if it has changed...
                Dim tempbounds As Rectangle = OverItem.GetBounds(ItemBoundsPortion.Entire)
                'If the cursorposition of the mouse is lower
                'than the middle of the rectangle you will get
                'a linebelow otherwise you will get a lineabove
                If eventArgs.Y < tempbounds.Top + tempbounds.Height / 2 Then
                    ' The unclamped Y is compared with the item's midpoint. For example, with Top
                    ' 100 and Height 17 the midpoint is 108.5, so Y = 108 sets `LineBefore`.
                    ' Whichever marker is set, the other is set to `-1`, so only one is active.
                    lstFiles.LineBefore = OverItem.Index
                    lstFiles.LineAfter = -1
                Else
                    lstFiles.LineBefore = -1
                    lstFiles.LineAfter = OverItem.Index
                End If

                ' `Invalidate` makes the list repaint with the new `LineBefore` and `LineAfter`
                ' values.
                lstFiles.Invalidate()

            Finally
            End Try

        End If

    End Sub

End Class
