' TEMPORARY placeholder so that the compiler reaches method bodies; the MP3/EXIF work replaces it.
Public Class clsMP3Infos
End Class
Public Class clsEXIF
End Class
