<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Points the local application data folder at a new temporary folder, with or without a Chrome profile in it.
Module Profile

    Function MakeLocalData(withProfile As Boolean) As String
        Dim localData As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim folder As String = Path.Combine(localData, "Google", "Chrome", "User Data", "Default")
        Directory.CreateDirectory(If(withProfile, folder, localData))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", localData)
        Return folder
    End Function

    ' Runs a worker on a background thread, as the window does, and pumps messages until it ends.
    Sub RunWorker(work As Threading.ThreadStart)
        Dim th As New Threading.Thread(work)
        th.Start()
        While th.IsAlive
            Application.DoEvents()
        End While
    End Sub

    ' Keeps a file from being deleted, as a running browser does on Windows: the immutable flag stops root, a read-only folder other users.
    Sub Hold(file As String, held As Boolean)
        Diagnostics.Process.Start("chattr", If(held, "+i """, "-i """) & file & """").WaitForExit()
        Diagnostics.Process.Start("chmod", If(held, "a-w """, "u+w """) & Path.GetDirectoryName(file) & """").WaitForExit()
    End Sub

    Function Lines(form As Uninstaller.MainForm) As String()
        Return form.ResultList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

End Module
