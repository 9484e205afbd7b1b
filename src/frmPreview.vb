' Shows an image file from the main form's file list at a selectable zoom. A hidden full-size
' PictureBox holds the decoded image, and the visible imgPreview is resized from it by the zoom
' factor. blnLoadingPreview is True from construction until the first Activated or Shown event, so
' zoom changes before then do not trigger a reload. Window bounds and the zoom index are read from
' the settings file on Load and saved on close. Closing also unchecks the main form's preview
' toggles and clears AppState.PreviewForm.
Imports System.IO
Imports App

Public NotInheritable Class frmPreview
    Inherits System.Windows.Forms.Form

    Private blnLoadingPreview As Boolean
    Private imgPreviewFull As PictureBox

    ''' <summary>
    ''' Passing "[History]" skips file loading and only rescales the image already held. Any
    ''' failure, such as a missing file or no zoom selection, clears the visible image.
    ''' </summary>
    Public Sub loadPreviewImage(ByRef strImgFile As String)

		Try

			If strImgFile <> "[History]" Then
				Using objImgStream As FileStream = New FileStream(strImgFile, FileMode.Open, FileAccess.Read)

					' A copy keeps the image usable once the stream is closed; the old one is freed.
					Dim objOld As Image = imgPreviewFull.Image
					Using objImg As Image = Image.FromStream(objImgStream)
						imgPreviewFull.Image = New Bitmap(objImg)
					End Using
					' AutoSize does not size this PictureBox, which sits on no form, under Mono.
					imgPreviewFull.Size = imgPreviewFull.Image.Size
					If objOld IsNot Nothing Then objOld.Dispose()

					objImgStream.Close()
				End Using
			End If

			Dim dblZoom As Double
			Dim strZoom As String

			strZoom = cmbZoom.SelectedItem.ToString

			If strZoom = "AutoSize" Then
				' AutoSize scales by the axis that overflows the panel more, so both sides fit.
				' For example, an 800x400 image in a 400x400 panel gives 2 > 1, so the zoom is 0.5
				' and the result is 400x200.
				If (imgPreviewFull.Width / panMain.Width) > (imgPreviewFull.Height / panMain.Height) Then
					dblZoom = panMain.Width / imgPreviewFull.Width
				Else
					dblZoom = panMain.Height / imgPreviewFull.Height
				End If
			Else
				' An item such as "150%" becomes 150 / 100 = 1.5.
				dblZoom = CSng(Replace(cmbZoom.SelectedItem.ToString, "%", "")) / 100
			End If

			imgPreview.Width = imgPreviewFull.Width * dblZoom
			imgPreview.Height = imgPreviewFull.Height * dblZoom

			imgPreview.Image = imgPreviewFull.Image

		Catch ex As Exception
			imgPreview.Image = Nothing

		End Try

	End Sub

	Private Sub cmbZoom_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbZoom.SelectedIndexChanged

		' Selecting the saved zoom index during Load fires this handler before any file is chosen,
		' so the flag suppresses that call.
		If blnLoadingPreview = False Then
			loadPreviewImage("[History]")
		End If
	End Sub

	Private Sub frmPreview_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated, MyBase.Shown

		' Loads the focused file only on the first activation; later activations keep the current
		' image. Shown stands in where the window manager does not activate the new window.
		If (blnLoadingPreview = True And AppState.MainForm.lstFiles.Items.Count > 0) AndAlso AppState.MainForm.lstFiles.FocusedItem IsNot Nothing Then
			loadPreviewImage(AppState.MainForm.lstFiles.FocusedItem.Name)
		End If
		' The flag is cleared even when nothing was loaded, so later zoom changes rescale whatever
		' image is current.
		blnLoadingPreview = False

	End Sub
	Private Sub frmPreview_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		imgPreviewFull.SizeMode = PictureBoxSizeMode.AutoSize

		Text = Replace(My.Application.Info.ProductName & ": " & DialogHelper.GetText(Me.Name, StringTable.GetString(12876)), "&", "")

		With Me

			Try

				Dim intAppW As Integer = IniFile.ReadIntKey(SP_Preview, "Width", AppState.SettingsFile)

				' A stored size is applied only if it exceeds the minimum and fits the primary
				' working area. Otherwise the designer size stays.
				If (intAppW > .MinimumSize.Width) And (intAppW <= Screen.PrimaryScreen.WorkingArea.Width) Then
					.Width = intAppW
				End If

				Dim intAppH As Integer = IniFile.ReadIntKey(SP_Preview, "Height", AppState.SettingsFile)

				If (intAppH > .MinimumSize.Height) And (intAppH <= Screen.PrimaryScreen.WorkingArea.Height) Then
					.Height = intAppH
				End If

				Dim intAppLeft As Integer = IniFile.ReadIntKey(SP_Preview, "Left", AppState.SettingsFile)

				' The stored position is kept only while at least 20 px of the window stays on
				' screen, and a value of -1 falls back to 0. With Width 500, a Left of -470 passes
				' because -480 <= -470.
				.Left = IIf((intAppLeft >= 20 - .Width) And (intAppLeft <> -1) And (intAppLeft < (Screen.PrimaryScreen.WorkingArea.Width - 20)), intAppLeft, 0)

				Dim intAppTop As Integer = IniFile.ReadIntKey(SP_Preview, "Top", AppState.SettingsFile)

				.Top = IIf(intAppTop >= 20 - .Height And (intAppTop <> -1) And (intAppTop < Screen.PrimaryScreen.WorkingArea.Height - 20), intAppTop, 0)

				ControlHelper.FillComboBox(cmbZoom, "", 1)

				Dim intImgScale As Integer = IniFile.ReadIntKey(SP_Preview, "imgScale", AppState.SettingsFile)

				' A negative stored index leaves the combo unselected, and the first load then
				' clears the image.
				If intImgScale >= 0 Then
					cmbZoom.SelectedIndex = intImgScale
				End If

			Catch ex As Exception

			End Try

		End With

	End Sub

	Private Sub frmPreview_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

		IniFile.SaveValue(SP_Preview, "Left", CStr(Left), AppState.SettingsFile)
		IniFile.SaveValue(SP_Preview, "Top", CStr(Top), AppState.SettingsFile)
		IniFile.SaveValue(SP_Preview, "Width", CStr(Width), AppState.SettingsFile)
		IniFile.SaveValue(SP_Preview, "Height", CStr(Height), AppState.SettingsFile)
		' The index is stored so the next Load can restore the same zoom.
		IniFile.SaveValue(SP_Preview, "imgScale", CStr(cmbZoom.SelectedIndex), AppState.SettingsFile)

		AppState.MainForm.mnuImgPreview.Checked = False
		AppState.MainForm.tlsMain_ImgPreview.Checked = False

		AppState.PreviewForm = Nothing

	End Sub

	Public Sub New()
		MyBase.New()

		' The flag stays True until the first Activated or Shown event loads the focused file.
		blnLoadingPreview = True

		imgPreviewFull = New PictureBox

		InitializeComponent()
	End Sub
End Class
