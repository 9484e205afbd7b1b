' Adds "all files" and "subfolders" checkboxes to the extended open dialog, loading localized
' captions and restoring both checkbox states from the settings file on load. Checking "all files"
' enables subfolders and puts a localized all-files text into the file name. Unchecking it
' disables subfolders and clears the name. A path change reported by the base dialog sets the
' checkbox to match.
Imports App

Public NotInheritable Class frmOpenStandard
    Inherits ExtendedOpenDialog.OpenDialogMain

    Private mstrAllFilesText As String
    ''' <summary>
    ''' True except while the path-change handler syncs the checkbox, so an uncheck it causes leaves
    ''' the new path in place.
    ''' </summary>
    Private mblnClearOnUncheck As Boolean

    Public Sub New()
        mstrAllFilesText = DialogHelper.GetText(DialogHelper.OPEN_STANDARD_SECTION, "s32AllFiles")
        mblnClearOnUncheck = True

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub chkAllFiles_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAllFiles.CheckStateChanged
        If chkAllFiles.CheckState = CheckState.Checked Then
            chkSubFolders.Enabled = True
            DlgFileName = mstrAllFilesText
        Else
            chkSubFolders.Enabled = False
            ' Only a user uncheck clears the name; an uncheck from the path-change handler runs
            ' with this flag false.
            If mblnClearOnUncheck Then DlgFileName = ""
        End If
    End Sub

    Private Sub frmOpenStandard_EventFileNameChanged(ByVal owner As System.Windows.Forms.IWin32Window, ByVal newPath As String) Handles MyBase.EventFileNameChanged
        mblnClearOnUncheck = False

        ' An existing file or blank path unchecks the box; anything else, such as a folder, checks
        ' it, which replaces the name with the all-files text.
        If IO.File.Exists(newPath) Or newPath.Trim = "" Then
            chkAllFiles.CheckState = CheckState.Unchecked
        Else
            chkAllFiles.CheckState = CheckState.Checked
        End If
        mblnClearOnUncheck = True

    End Sub

    Private Sub frmOpenStandard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkAllFiles.Text = DialogHelper.GetText(OPEN_STANDARD_SECTION, "chkAllFiles")
        chkSubFolders.Text = DialogHelper.GetText(OPEN_STANDARD_SECTION, "chkSubFolders")
        DlgCmdCancelCaption = DialogHelper.GetText(Resource_Labels, "DlgCmdCancelCaption")
        DlgCmdOkCaption = DialogHelper.GetText(Resource_Labels, "DlgCmdOkCaption")
        DlgLblFileNameCaption = DialogHelper.GetText(OPEN_STANDARD_SECTION, "DlgLblFileNameCaption")
        DlgLblFileTypeCaption = DialogHelper.GetText(OPEN_STANDARD_SECTION, "DlgLblFileTypeCaption")
        DlgLblLookInCaption = DialogHelper.GetText(OPEN_STANDARD_SECTION, "DlgLblLookInCaption")

        Dim intStored As Integer
        intStored = IniFile.ReadIntKey(OPEN_STANDARD_SECTION, "b16ChkAllFiles",
                                    AppState.SettingsFile)
        ' -1 means nothing stored; a stored value is used as a CheckState and runs
        ' chkAllFiles_CheckStateChanged when it differs.
        If intStored <> -1 Then chkAllFiles.CheckState = intStored
        ' Read after the all-files state, so the restored "all files" state has already set
        ' whether subfolders is enabled.
        intStored = IniFile.ReadIntKey(OPEN_STANDARD_SECTION, "b16ChkSubDlgState",
                                    AppState.SettingsFile)
        If intStored <> -1 Then chkSubFolders.CheckState = intStored

    End Sub

End Class
