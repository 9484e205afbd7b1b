Imports CydeDor

Namespace Global.App
	''' <summary>
	''' Files and folders named on the command line, loaded at start-up.
	''' </summary>
	Friend Module CommandLine

		''' <summary>
		''' Fills arr with the command-line arguments after the program's own path; no arguments
		''' give an empty array.
		''' </summary>
		Friend Sub CommandLineArgs(ByRef arr() As String)
			arr = Environment.GetCommandLineArgs().Skip(1).ToArray()
		End Sub

		''' <summary>
		''' Loads each file, or each folder's files, named in arr, and refreshes the list.
		''' </summary>
		Friend Sub LoadFilesFromCMD(ByVal arr() As String)
			If arr.Length = 0 Then Exit Sub
			FileList.LoadPathList(New List(Of String)(arr), False)
		End Sub

	End Module
End Namespace
