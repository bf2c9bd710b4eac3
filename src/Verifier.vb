Module Verifier

    ' Finds the current user's Google Chrome profile folder and stores it in AppLocation.User.
    Public Sub CheckUserFolder()
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Google", "Chrome", "User Data", "Default") & IO.Path.DirectorySeparatorChar

        If Not My.Computer.FileSystem.DirectoryExists(folder) Then
            Throw New IO.DirectoryNotFoundException("User profile not found: " & folder)
        End If
        AppLocation.User = folder
    End Sub

End Module
