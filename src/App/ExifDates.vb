Imports CydeDor

Namespace Global.App
	Friend Module ExifDates

		''' <summary>
		''' Reads the EXIF date taken of main-list row index, writes it into column 6 as
		''' "yyyy-MM-dd HH:mm:ss" (like the file dates in columns 4 and 5) and returns it. A file
		''' without one gets key 21163's text, so it is not read again.
		''' </summary>
		Friend Function ReadDateTaken(ByVal index As Integer) As String
			Dim strDate As String = ""
			Dim dtmTaken As Date
			Dim objExif As clsEXIF

			With AppState.MainForm.lstFiles.Items(index)
				objExif = New clsEXIF(.Name)
				If objExif.isLoaded Then strDate = objExif.DateTimeOriginal
				objExif.Dispose()
				' EXIF writes "yyyy:MM:dd HH:mm:ss".
				If Date.TryParseExact(strDate, "yyyy:MM:dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dtmTaken) OrElse Date.TryParse(strDate, dtmTaken) Then strDate = Format(dtmTaken, "yyyy-MM-dd HH:mm:ss")
				If strDate = "" Then strDate = StringTable.GetString(21163)
				.SubItems(6).Text = strDate
			End With
			Return strDate
		End Function

	End Module
End Namespace
