Imports App

Public NotInheritable Class frmOpenStandard
    Inherits ExtendedOpenDialog.OpenDialogMain

    Private s64AllFiles As String
    Private b31StartUp As Boolean

    Public Sub New()
        s64AllFiles = DialogHelper.GetText(DialogHelper.sRegTexts, "s32AllFiles")
        b31StartUp = True

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub chkAllFiles_Routine(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAllFiles.CheckStateChanged
        If chkAllFiles.CheckState = CheckState.Checked Then
            chkSubFolders.Enabled = True
            DlgFileName = s64AllFiles
        Else
            chkSubFolders.Enabled = False
            If b31StartUp Then DlgFileName = ""
        End If
    End Sub

    Private Sub EventFileNameChanged_Routine(ByVal owner As System.Windows.Forms.IWin32Window, ByVal newPath As String) Handles MyBase.EventFileNameChanged
        ' Off while this handler sets the box, so unchecking All keeps the path just entered
        ' rather than blanking it.
        b31StartUp = False

        ' An existing file or blank name unchecks All; anything else, such as a folder, checks it
        ' and puts the all-files text in the name.
        If IO.File.Exists(newPath) Or newPath.Trim = "" Then
            chkAllFiles.CheckState = CheckState.Unchecked
        Else
            chkAllFiles.CheckState = CheckState.Checked
        End If
        ' Back on so unticking All by hand clears the name.
        b31StartUp = True

    End Sub

    Private Sub frmOpenStandard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkAllFiles.Text = DialogHelper.GetText(sRegTexts, "chkAllFiles")
        chkSubFolders.Text = DialogHelper.GetText(sRegTexts, "chkSubFolders")
        DlgCmdCancelCaption = DialogHelper.GetText(Resource_Labels, "DlgCmdCancelCaption")
        DlgCmdOkCaption = DialogHelper.GetText(Resource_Labels, "DlgCmdOkCaption")
        DlgLblFileNameCaption = DialogHelper.GetText(sRegTexts, "DlgLblFileNameCaption")
        DlgLblFileTypeCaption = DialogHelper.GetText(sRegTexts, "DlgLblFileTypeCaption")
        DlgLblLookInCaption = DialogHelper.GetText(sRegTexts, "DlgLblLookInCaption")

        Dim s32Ap_Temp As Integer
        s32Ap_Temp = PathTracker.ReadIntKey(sRegTexts, "b16ChkAllFiles",
                                    AppState.SearchPattern)
        ' -1 means nothing stored; a stored value is used as a CheckState and runs
        ' chkAllFiles_Routine when it differs.
        If s32Ap_Temp <> -1 Then chkAllFiles.CheckState = s32Ap_Temp
        s32Ap_Temp = PathTracker.ReadIntKey(sRegTexts, "b16ChkSubDlgState",
                                    AppState.SearchPattern)
        If s32Ap_Temp <> -1 Then chkSubFolders.CheckState = s32Ap_Temp

    End Sub

End Class
