Imports App

Partial Class frmAutoUpdate
	''' <summary>
	''' Starts True so the first Activated event lays out the form; setFormMode clears it, so later
	''' activations keep the current layout.
	''' </summary>
	Dim blnModePending As Boolean = True

	''' <summary>
	''' Hides every mode-dependent control, then shows and arranges a subset chosen by the form's
	''' Tag, compared case-insensitively, so the "Download" set by cmdUpdate_Click matches
	''' "download". A Tag matching none of the three modes leaves those controls hidden and only
	''' recolors and centers the form.
	''' </summary>
	Public Sub setFormMode()
		Dim yPos As Integer

		blnModePending = False
		ControlHelper.SetVisible(False, cmdCancel, cmdOptUpdate, cmdUpdate, lblOptUpdateInfo, lblProgress1, lblProgress2, lblUpdateInfo, pgbMain)


		'=============================================================================
		' OPTIONAL UPDATE - SETS THE FORM MODE FOR THE OPTIONAL UPDATE VERSION FIRST ON
		'	 TOP. SECOND ON TOP IS THE PROGRESS INFO FROM PROCESSING THIS OPTIONAL VERSION
		'=============================================================================
		If Me.Tag.ToString.ToLower() = "optupdate" Then
			DialogHelper.TranslateForm(Me, "")
			ControlHelper.SetVisible(True, cmdCancel, lblProgress1, lblProgress2)

			' The optional-update layout uses fixed positions rather than stacking controls by
			' measured heights.
			cmdCancel.Top = 100
			Me.Height = 170

			ControlHelper.setFormColors(Me, RGB(0, 160, 255), RGB(255, 255, 255))
			Me.Refresh()
			AppState.MainForm.Refresh()
			StatusReporter.setStatus("")

			'=============================================================================
			' NON-OPTIONAL UPDATE
			'=============================================================================
		ElseIf Me.Tag.ToString.ToLower() = "update" Then
			DialogHelper.TranslateForm(Me, "Caption")

			ControlHelper.SetVisible(True, cmdCancel, lblProgress1, lblProgress2)

			' yPos stacks controls downward: each button adds its height plus 10 and each info
			' label its height plus 20, while a button with no info label adds 15. For example,
			' lblProgress1 at Top 20 with Height 13 gives 48; a 23-high cmdUpdate moves it to 81,
			' and with no update info it becomes 96.
			yPos = lblProgress1.Top + lblProgress1.Height + 15

			If cmdUpdate.Text <> "" Then
				cmdUpdate.Top = yPos
				yPos = cmdUpdate.Top + cmdUpdate.Height + 10
				cmdUpdate.Visible = True

				If lblUpdateInfo.Text <> "" Then
					lblUpdateInfo.Top = yPos
					yPos = lblUpdateInfo.Top + lblUpdateInfo.Height + 20
					lblUpdateInfo.Visible = True

				Else
					yPos = yPos + 15
				End If
			End If

			If cmdOptUpdate.Text <> "" Then
				cmdOptUpdate.Top = yPos
				yPos = cmdOptUpdate.Top + cmdOptUpdate.Height + 10
				cmdOptUpdate.Visible = True

				If lblOptUpdateInfo.Text <> "" Then
					lblOptUpdateInfo.Top = yPos
					yPos = lblOptUpdateInfo.Top + lblOptUpdateInfo.Height + 20
					lblOptUpdateInfo.Visible = True

				Else
					yPos = yPos + 15
				End If
			End If

			lblProgress2.Top = yPos

			cmdCancel.Top = (lblProgress2.Top + lblProgress2.Height + 15)
			' Adding the border and title size (Me.Height - ClientSize.Height) makes the client
			' area end 10 pixels below cmdCancel.
			Me.Height = (cmdCancel.Top + cmdCancel.Height) + (Me.Height - Me.ClientSize.Height) + 10

		ElseIf Me.Tag.ToString.ToLower() = "download" Then
			DialogHelper.TranslateForm(Me, "Download in Progress...")

			ControlHelper.SetVisible(True, lblProgress1, pgbMain)

			pgbMain.Top = lblProgress1.Top + lblProgress1.Height + 15
			Me.Height = (pgbMain.Top + pgbMain.Height) + (Me.Height - Me.ClientSize.Height) + 10

		End If

		ControlHelper.setFormColors(Me, RGB(0, 160, 255), RGB(255, 255, 255))

		Me.Refresh()

		Me.CenterToParent()
	End Sub

	Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Me.Close()

	End Sub

	''' <summary>
	''' Shared by both update buttons; the clicked button's tooltip supplies the download URL.
	''' Switching to Download mode first makes pgbMain visible before downloadFile reports progress
	''' into it.
	''' </summary>
	Private Sub cmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click, cmdOptUpdate.Click
		Dim strDownloadUrl As String

		Me.Tag = "Download"
		Call setFormMode()

		strDownloadUrl = ToolTip1.GetToolTip(CType(eventSender, Button))

		StatusReporter.downloadFile(strDownloadUrl, SettingsFolder & "setup.exe", pgbMain)

		' A failed download leaves no file (SettingsFolder ends in a separator).
		If System.IO.File.Exists(SettingsFolder & "setup.exe") AndAlso New System.IO.FileInfo(SettingsFolder & "setup.exe").Length > 100 Then
			' Files of 100 bytes or less count as failed, and the form then stays in Download
			' mode. On success, End stops the whole application right after starting the
			' installer.
			Dim msg As String = DialogHelper.GetText("2004", "2005")
			MsgBox(msg, MsgBoxStyle.Information, DialogHelper.GetText("2004", "2006"))
			Process.Start(SettingsFolder & "setup.exe")
			End
		End If

	End Sub

	Private Sub formAutoUpdate_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated
		' Activated fires on every activation; the flag limits the layout to the first one.
		If blnModePending = True Then
			Call setFormMode()
		End If
	End Sub
End Class
