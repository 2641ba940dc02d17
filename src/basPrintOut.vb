''' <summary>
''' Holds one shared, writable string field, Принт, set to "8" at start.
''' </summary>
Module basPrintOut
    Public Принт As String = "8"
End Module
