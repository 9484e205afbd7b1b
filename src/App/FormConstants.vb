Imports CydeDor
Namespace Global.App
    ''' <summary>
    ''' The constants that frmPictureIndex, frmInsert and frmPreview use unqualified.
    ''' </summary>
    Friend Module FormConstants
#Region "frmPictureIndex"
        ''' <summary>The help topic, after the help-file prefix.</summary>
        Friend Const HELP_FILE As String = ".chm::/html/dlgpictureindex.htm"
        ''' <summary>The profile store, an INI file: SettingsFolder &amp; PROFILE_DIR &amp; PICS_PROF_SUBDIR.</summary>
        Friend ReadOnly PROFILE_DIR As String = "Profiles" & IO.Path.DirectorySeparatorChar
        Friend Const PICS_PROF_SUBDIR As String = "PictureIndex.ini"
        ''' <summary>The PDF is built in SettingsFolder &amp; PDF_TEMP_DIR &amp; PDF_TEMP_FILE, then moved.</summary>
        Friend ReadOnly PDF_TEMP_DIR As String = "Temp" & IO.Path.DirectorySeparatorChar
        Friend Const PDF_TEMP_FILE As String = "PictureIndex.pdf"
        Friend Const PDF_FILE_EXT As String = ".pdf"
        ''' <summary>Joins a paper format's caption and code in cmbPaperFormat.</summary>
        Friend Const ITEM_SEPARATOR As String = "|"
        ''' <summary>The Tag of the built-in profile entry; no profile section can have it.</summary>
        Friend Const ITEM_TAG_STATIC As String = "<static>"
        ''' <summary>The start of the PDF's title.</summary>
        Friend ReadOnly PDF_TITLE_PREFIX As String = Application.ProductName
        ''' <summary>Keys of a profile. KEY_XMLNAME is followed by the language suffix.</summary>
        Friend Const KEY_XMLNAME As String = "XmlName"
        Friend Const KEY_NAME As String = "Name"
        Friend Const KEY_RENMODE As String = "RenMode"
        Friend Const KEY_RENMODE2 As String = "RenMode2"
        Friend Const KEY_RENMODE3 As String = "RenMode3"
        Friend Const KEY_RENMODE4 As String = "RenMode4"
        Friend Const KEY_RENMODE_P As String = "RenMode_P"
        Friend Const KEY_RENMODE_S As String = "RenMode_S"
        Friend Const KEY_RENMODE2_P As String = "RenMode2_P"
        Friend Const KEY_RENMODE2_S As String = "RenMode2_S"
        Friend Const KEY_PIC_NUMHORIZ As String = "PicNumHoriz"
        Friend Const KEY_PIC_NUMVERT As String = "PicNumVert"
        Friend Const KEY_PIC_MINDIST_X As String = "PicMinDistX"
        Friend Const KEY_PIC_MINDIST_Y As String = "PicMinDistY"
        ''' <summary>Stored values of the landscape flag, read back as 1 and 0.</summary>
        Friend Const VALUE_TRUE As String = "1"
        Friend Const VALUE_FALSE As String = "0"
        ''' <summary>The characters that may not stand in an XML name.</summary>
        Friend Const WRONG_XML_NAMECHAR As String = "[^A-Za-z0-9_.\-]"
        ''' <summary>The name of frmMain's status item.</summary>
        Friend ReadOnly tsInfo As String = StringTable.GetString(6457)
#End Region

#Region "frmInsert"
        ''' <summary>The help file, after the help-file prefix and a separator.</summary>
        Friend Const gstrFR_HELP_FILE As String = "dlginsert.htm"
        ''' <summary>The culture of the date-format preview.</summary>
        Friend Const gcstAppCulture As String = "en-US"
        ''' <summary>The character inserted for the blank (first) entry of cmbIntChr.</summary>
        Friend Const gstrINSERTCHAR_DEFAULT As String = " "
        ''' <summary>Characters refused in the insert text: "~" wraps it, "%" marks a field.</summary>
        Friend Const gstrCommandChars As String = "~%"
        ''' <summary>Language sections of the standard and advanced entries.</summary>
        Friend Const g_strStandard As String = "Standard"
        Friend Const g_strAdvanced As String = "Advanced"
        Friend Const g_strDashChar As String = " - "
#End Region

#Region "frmPreview"
        ''' <summary>The INI section of the preview window.</summary>
        Friend Const SP_Preview As String = "Preview"
#End Region
    End Module
End Namespace
