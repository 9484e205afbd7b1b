' TEMPORARY placeholder so that the compiler reaches method bodies; the main-window work replaces it.
Public Class frmEditMan
    Inherits Form
End Class
Public Class frmEndTest
    Inherits Form
End Class
Namespace Global.ExtendedOpenDialog
    Public Class OpenDialogMain
        Inherits UserControl
        Public Event EventFileNameChanged(owner As IWin32Window, newPath As String)
    End Class
End Namespace
