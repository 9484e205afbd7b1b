Imports CydeDor
Namespace Global.App
    ''' <summary>
    ''' frmFileList's constants: its three section Tags, the pieces of the RTF clipboard text, and
    ''' the language and INI keys of its lists and messages.
    ''' </summary>
    Friend Module FileListConstants
        ''' <summary>The Tags frmMain gives frmFileList for the file, MP3 and EXIF lists.</summary>
        Friend ReadOnly strSECTION_FILELIST As String = StringTable.GetString(5878)
        Friend ReadOnly strSECTION_MP3INFO As String = StringTable.GetString(5744)
        Friend ReadOnly strSECTION_EXIFINFO As String = StringTable.GetString(6533)

        ''' <summary>The name of frmMain's status item.</summary>
        Friend ReadOnly MAINFORM_STATUSBAR_S4 As String = StringTable.GetString(6457)

        ''' <summary>
        ''' RTF pieces. A file line starts with strHtml_Tab, which becomes a line break in plain
        ''' text; the pieces used there hold no other RTF, so the plain text stays clean. The
        ''' details are "(title: value, ...)": strHtml_Sub_Size and strHtml_Sub_3 end in the two
        ''' characters ", " that the caller cuts after the last one.
        ''' </summary>
        Friend Const strHtml_Start As String = "{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Arial;}}\f0\fs20\b "
        Friend Const strHtml_Start_2 As String = "\b0\par "
        Friend Const strHtml_End As String = "\par "
        Friend Const strHtml_Tab As String = "\par "
        Friend Const strHtml_Path As String = "\par \par "
        Friend Const strHtml_Path_2 As String = "\par     "
        Friend Const strHtml_Sub As String = " ("
        Friend Const strHtml_Sub_2 As String = ": "
        Friend Const strHtml_Sub_Size As String = ", "
        Friend Const strHtml_Sub_3 As String = ", "
        Friend Const strHtml_Sub_4 As String = ")"
        Friend Const strHtml_Close As String = "\par }"

        Friend Const strFILEDATEFORMAT As String = "yyyy-MM-dd HH:mm"
        Friend ReadOnly strNEWLINE As String = Environment.NewLine
        Friend ReadOnly strNEWLINE_HEADER As String = Environment.NewLine

        ''' <summary>Language section and keys of the message boxes.</summary>
        Friend Const strLANGSECTION_MSGBOX As String = "Messages"
        Friend Const MsgBoxCopy2Clipboard_Text As String = "MsgBoxCopy2Clipboard_Text"
        Friend Const MsgBoxCopy2Clipboard_Title As String = "MsgBoxCopy2Clipboard_Title"
        Friend Const MsgBoxExportNoElement_Text As String = "MsgBoxExportNoElement_Text"
        Friend Const strMsgBoxExport2FileNoFilename_Text As String = "MsgBoxExport2FileNoFilename_Text"
        Friend Const strMsgBoxExport2FileNoFilename_Title As String = "MsgBoxExport2FileNoFilename_Title"
        ''' <summary>The argument of the export messages: a line break.</summary>
        Friend ReadOnly MsgBoxExport2File_Param As String = Environment.NewLine

        ''' <summary>Joins an element's key and caption, and the saved element order.</summary>
        Friend Const strKEY_SEPARATOR As String = "|"

        ''' <summary>Key prefixes of the MP3 and EXIF elements in the language section.</summary>
        Friend Const MP3INFO_KEY As String = "MP3Info_"
        Friend Const EXIFINFO_KEY As String = "EXIFInfo_"

        ''' <summary>INI keys, in the list's own section.</summary>
        Friend Const MP3INFO_KEY_OPTORDER As String = "OptOrder"
        Friend Const MP3INFO_KEY_OPTINFO As String = "OptInfo"
        Friend Const EXPORTTABLE_KEY_FILENAME As String = "ExportFileName"

        ''' <summary>Element keys of the file's folder, name and full path.</summary>
        Friend Const strSORTKEY_FILEDIRECTORY As String = "FileDirectory"
        Friend Const strSORTKEY_FILEFILENAME As String = "FileFileName"
        Friend Const strSORTKEY_FILEFULLPATH As String = "FileFullPath"

        Friend Const strEXPORT_FILENAME_TABLES As String = "Export"
        Friend Const strEXPORT_EXTENSION_TABLE As String = ".csv"
        Friend Const strDIALOGEXPORTFILTER As String = "CSV (*.csv)|*.csv|*.*|*.*"
        ''' <summary>cmbSeparator's entries, joined by ", ": TAB, semicolon and comma.</summary>
        Friend ReadOnly strSEPARATOR_LISTARRAY As String = My.Resources.strSEPARATOR_TABS & ", ;, ,"

        ''' <summary>Help topics, after the help-file prefix.</summary>
        Friend Const strHELP_EXPORTFILEINFOS As String = ".chm::/html/dlgfilelist.htm"
        Friend Const strHELP_MP3INFOS As String = ".chm::/html/dlgmp3infos.htm"
        Friend Const strHELP_EXIFINFOS As String = ".chm::/html/dlgexifinfos.htm"
    End Module
End Namespace
