' TEMPORARY placeholder so that the compiler reaches method bodies; the PDF work replaces it.
Public Class clsPDF
End Class
