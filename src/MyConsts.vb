''' <summary>
''' Constants used in files that do not import App: frmNameStructure's, and FONT_USUAL
''' (frmPictureIndex's designer). A structure names each element as "(Element)" and closes a
''' paired element with FUNCTION_TOGGLE &amp; "Element)".
''' </summary>
Friend Module MyConsts
    Friend Const HELP_ID_NAME_STRUCTURE As String = "NameStructure"
    ''' <summary>Appended to the captions of the name and structure labels.</summary>
    Friend Const CONTROL_TEXT_FIX As String = ":"

    ''' <summary>The structures file (NAME_STRUCTURES &amp; ".xml" in the settings folder).</summary>
    Friend Const NAME_STRUCTURES As String = "NameStructures"
    Friend Const XML_ROOT_NAME_STRUCTURES As String = "NameStructures"
    Friend Const XML_VALUE_SEPARATOR As String = "|"

    ''' <summary>Language sections, and the separator of an element's name and description.</summary>
    Friend Const LANGUAGE_SECTION_ELEMENTS As String = "NameStructureElements"
    Friend Const LANGUAGE_SECTION_MESSAGES As String = "Messages"
    Friend Const LANGUAGE_FILE_SEPERATOR As String = "|"

    ''' <summary>Key prefixes of the element groups in the elements section.</summary>
    Friend Const FUNCTION_FILE_CONTENT As String = "FileContent"
    Friend Const FUNCTION_FILE_ATTRIBUTES As String = "FileAttributes"
    Friend Const FUNCTION_FILE_NAME As String = "FileName"
    Friend Const FUNCTION_FILE_DATE_TIME As String = "FileDateTime"
    Friend Const FUNCTION_DATE_TIME As String = "DateTime"

    ''' <summary>The paired elements.</summary>
    Friend Const FUNCTION_COUNTER As String = "Counter"
    Friend Const FUNCTION_DUPLICATE_NUMBER As String = "DuplicateNumber"
    Friend Const FUNCTION_DUPLICATE_NAME As String = "DuplicateName"
    Friend Const FUNCTION_REMOVE_CHARS As String = "RemoveChars"
    Friend Const FUNCTION_REPLACE_CHARS As String = "ReplaceChars"
    ''' <summary>Opens a closing element: one "(" and no ")".</summary>
    Friend Const FUNCTION_TOGGLE As String = "(/"

    ''' <summary>Keys in the messages section.</summary>
    Friend Const MESSAGE_CHECK_BRACKET As String = "CheckBracket"
    Friend Const MESSAGE_CHECK_BRACKET_MISSING As String = "CheckBracketMissing"
    Friend Const MESSAGE_CHECK_BRACKET_USAGE_FORMAT As String = "CheckBracketUsageFormat"
    Friend Const MESSAGE_CHECK_NUMBER_FORMAT As String = "CheckNumberFormat"
    Friend Const MESSAGE_CAPTION_ERROR As String = "CaptionError"
    Friend Const QUESTION_STRUCTURE_DELETE As String = "QuestionStructureDelete"
    Friend Const MESSAGE_CAPTION_QUESTION_BEFORE_DELETE As String = "CaptionQuestionBeforeDelete"
    Friend Const BRACKET_OPEN As String = "BracketOpen"
    Friend Const BRACKET_CLOSE As String = "BracketClose"

    ''' <summary>A new structure's name, before its number.</summary>
    Friend Const TEMPLATE_STRUCTURE_NAME As String = "Structure "
    ''' <summary>cmdStructureOK's Tag: add a structure or change the focused one.</summary>
    Friend Const ACTION_NEW As String = "New"
    Friend Const ACTION_EDIT As String = "Edit"

    ''' <summary>Font families that exist on Linux too.</summary>
    Friend Const MAIN_FONT As String = "DejaVu Sans"
    Friend Const FIXED_FONT As String = "DejaVu Sans Mono"
    Friend Const FONT_USUAL As String = "DejaVu Sans"
End Module
