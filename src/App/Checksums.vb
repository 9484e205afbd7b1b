' Keeps a built flag and a 256-entry integer table, indices 0 to 255.
Imports CydeDor
Namespace Global.App
    Friend Module Checksums
        Private tableBuilt As Boolean
        Private checksumTable(255) As Integer
    End Module
End Namespace
