Imports CydeDor
Namespace Global.App
    ''' <summary>
    ''' The program's images, kept in Icons.resx beside this file. All are blank placeholders. The
    ''' toolbar images are also looked up by name through ResourceManager: the button's
    ''' ResourceName, key 4916 and the size ("16" or "32"), so those entries carry the look-ups'
    ''' values as their names.
    ''' </summary>
    Friend NotInheritable Class Icons
        ''' <summary>
        ''' The one manager behind every property below. It stays Nothing until ResourceManager is
        ''' first read, and after that the same instance is kept for as long as the process runs.
        ''' </summary>
        Private Shared resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' The constructor is private and empty, so no instance can be made. Every member is Shared
        ''' and is reached through the class name, as in Icons.Add.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' On first read this builds the manager over the assembly that holds Icons. Each later
        ''' read returns that same instance, so the named properties and the by-name toolbar
        ''' look-ups share one manager.
        ''' </summary>
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    ' The base name "CydeDor.Icons" is written out rather than taken from the
                    ' class's namespace. If it does not match the name under which Icons.resx is
                    ' embedded, every GetObject call below throws MissingManifestResourceException
                    ' instead of returning an image.
                    resourceMan = New Global.System.Resources.ResourceManager("CydeDor.Icons", GetType(Icons).Assembly)
                End If
                ' The field is set only once, in the branch above, so every caller after the first
                ' gets the stored manager without another assembly look-up.
                Return resourceMan
            End Get
        End Property

        Friend Shared ReadOnly Property Add() As Global.System.Drawing.Bitmap
            Get
                ' Every property here follows this pattern. GetObject with no culture argument
                ' looks for the current UI culture's entry and falls back to the neutral
                ' resources. A name that is not found comes back as Nothing, which CType passes
                ' through as a Nothing Bitmap. An entry of another type throws
                ' InvalidCastException.
                Return CType(ResourceManager.GetObject("Add"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The string given to GetObject selects the entry; the property's own name plays no part.
        ''' If the entry is renamed in Icons.resx, the string must change with it, or the property
        ''' quietly returns Nothing.
        ''' </summary>
        Friend Shared ReadOnly Property Apply_Large() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Apply_Large"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Arrow_down() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Arrow_down"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Arrow_left() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Arrow_left"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Arrow_right() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Arrow_right"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Arrow_up() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Arrow_up"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Back_Large() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Back_Large"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Cancel_16 and Cancel_32 are one image in two sizes. The toolbar look-up ends its key
        ''' with "16" or "32", so entries it reaches must keep that size text as the end of their
        ''' names.
        ''' </summary>
        Friend Shared ReadOnly Property Cancel_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cancel_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Cancel_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cancel_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Del_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Del_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property DelList_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DelList_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property DelList_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DelList_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property EditMan() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EditMan"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property GetPos() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GetPos"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Help_Large() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help_Large"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This name starts with a lower-case letter and is kept exactly. GetObject compares names
        ''' by case unless the manager's IgnoreCase is set, and it is never set here, so
        ''' "ImgPreview_32" would find nothing.
        ''' </summary>
        Friend Shared ReadOnly Property imgPreview_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgPreview_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MoveDown_Large() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MoveDown_Large"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MoveUp_Large() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MoveUp_Large"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Next_Large() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Next_Large"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Offset() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Offset"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' OK_16 and OK_32 form a size pair like Cancel_16 and Cancel_32. A button whose look-up
        ''' forms either name gets its image through the manager even without this property.
        ''' </summary>
        Friend Shared ReadOnly Property OK_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OK_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property OK_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OK_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' OK_32_Close is an entry of its own, not a size form of OK_32. Its name ends in "_Close"
        ''' rather than "16" or "32", so a look-up that ends its key with a size can never produce
        ''' it. It is reached only through this property or by its full name.
        ''' </summary>
        Friend Shared ReadOnly Property OK_32_Close() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OK_32_Close"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Open2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Open2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Open_16 and Open_32 are a size pair, and Open2 above is an entry of its own. Under the
        ''' rule for the toolbar key, Open2's name does not end in "16" or "32", so the size-ending
        ''' look-up cannot reach it.
        ''' </summary>
        Friend Shared ReadOnly Property Open_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Open_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Open_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Open_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Properties() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Properties"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Refresh_Large() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Refresh_Large"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Remove() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Remove"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Every Rename_ entry from here to Rename_Trim_32 ends in "_32" and has no 16-pixel entry
        ''' among these properties.
        ''' </summary>
        Friend Shared ReadOnly Property Rename_Capitalization_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_Capitalization_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Rename_DateTime_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_DateTime_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Rename_Fileextension_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_Fileextension_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Rename_Insert_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_Insert_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Rename_Move_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_Move_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Rename_NameStructure_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_NameStructure_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Rename_Numbering_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_Numbering_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Rename_PrefixSuffix_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_PrefixSuffix_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Rename_Remove_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_Remove_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Rename_Renumbering_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_Renumbering_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Rename_Trim_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename_Trim_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Every Script_ entry ends in "_32", as the Rename_ entries do.
        ''' </summary>
        Friend Shared ReadOnly Property Script_Execute_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Script_Execute_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Script_Record_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Script_Record_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Script_StartRun_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Script_StartRun_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Script_StopRecording_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Script_StopRecording_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Settings_32 and Undo_32 likewise name only a 32-pixel size.
        ''' </summary>
        Friend Shared ReadOnly Property Settings_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Settings_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Undo_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Undo_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Update_Large, like the other "_Large" entries, ends in "Large" rather than "16" or "32".
        ''' So the toolbar key, which always ends with one of those two sizes, cannot reach it, and
        ''' it is used only through this property.
        ''' </summary>
        Friend Shared ReadOnly Property Update_Large() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Update_Large"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
