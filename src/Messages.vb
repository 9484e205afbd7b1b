''' <summary>
''' frmFindDuplications' constants. It lives in the root namespace so that the form's
''' Messages.X finds it before the imported App.LocalizedMessages.Messages array; it is a class,
''' so its names are not promoted into the namespace.
''' </summary>
Friend NotInheritable Class Messages
    ''' <summary>The help topic, after the help-file prefix.</summary>
    Friend Const HELP_FILE As String = ".chm::/html/dlgfindduplications.htm"
    ''' <summary>The size in front of each path: always 12 characters.</summary>
    Friend Const frmFindDuplications_SizeFormat As String = "000000000000"
    ''' <summary>Joins the paths of one group.</summary>
    Friend Const frmFindDuplications_PathSeparator As String = vbTab
    ''' <summary>Language key (in the form's section) of a group's caption.</summary>
    Friend Const frmFindDuplications_GroupCaptionKey As String = "GroupCaption"
    ''' <summary>Key prefix of the group nodes; _FirstGroupKey is the first group's key.</summary>
    Friend Const frmFindDuplications_GroupKeyPrefix As String = "P"
    Friend Const frmFindDuplications_FirstGroupKey As String = frmFindDuplications_GroupKeyPrefix & "1"
    ''' <summary>Placeholders of the group caption: group number and file count.</summary>
    Friend Const frmFindDuplications_GroupNumberField As String = "%GROUP%"
    Friend Const frmFindDuplications_FileCountField As String = "%COUNT%"
    ''' <summary>Language section, text key and title key of the "no duplicates" message.</summary>
    Friend Const frmFindDuplications_MessagesSection As String = "Messages"
    Friend Const frmFindDuplications_NoDuplicatesKey As String = "NoDuplicates"
    Friend Const frmFindDuplications_NoDuplicatesTitleKey As String = "NoDuplicatesTitle"

    Private Sub New()
    End Sub
End Class
