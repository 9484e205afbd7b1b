' TEMPORARY placeholder so that the compiler reaches method bodies; the rename-dialog work replaces it.
Public Class frmGetPos
    Inherits Form
End Class
