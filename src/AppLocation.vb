Module AppLocation

    ' The selected user's Google Chrome profile folder, ending with a path separator.
    Public User As String

End Module
