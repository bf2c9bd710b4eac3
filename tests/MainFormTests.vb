Imports Uninstaller

''' <summary>
''' Each test points local application data at a fresh temporary folder before building the window,
''' so the window's startup check sees only that folder.
''' </summary>
Public Class ProfileCheckTests

    <Fact>
    Sub LoadedWindowReportsTheProfileAndItsPath()
        Dim folder As String = MakeLocalData(True)
        Using form As New MainForm()
            form.Show()
            ' With a profile but no Cache folder or data files, the startup check still reports
            ' both folders as found.
            Assert.Equal({"Checking Google Chrome data folder....", "User profile found", "Checking Chrome Data Folder....", "Chrome Data Folder found"}, Lines(form))
            ' The expected path ends with a separator, matching the path CheckUserFolder builds.
            Assert.Equal("Selected user : " & folder & Path.DirectorySeparatorChar, form.StatusLabel.Text)
            Assert.True(form.DeleteDirectoryButton.Enabled AndAlso form.DeleteFileButton.Enabled)
        End Using
    End Sub

    <Fact>
    Sub WithoutProfileBothButtonsAreDisabled()
        ' Only the local data folder is created here, so the Default profile path does not exist.
        MakeLocalData(False)
        Using form As New MainForm()
            form.Show()
            Assert.Equal("User profile not found", Lines(form).Last())
            Assert.Equal("User profile not found.", form.StatusLabel.Text)
            Assert.False(form.DeleteDirectoryButton.Enabled OrElse form.DeleteFileButton.Enabled)
        End Using
    End Sub

    <Fact>
    Sub FullCheckReportsWhatIsThereAsFoundAndWhatIsMissingAsNotFound()
        Dim folder As String = MakeLocalData(True)
        Directory.CreateDirectory(Path.Combine(folder, "Cache"))
        ' With the Cache folder, these six files make the full check report nothing as not found.
        For Each name In {"Cookies", "Current Session", "Current Tabs", "History", "Web Data", "History-journal"}
            File.WriteAllText(Path.Combine(folder, name), "x")
        Next
        Using form As New MainForm()
            form.Show()
            form.RefreshAllItems()
            Assert.DoesNotContain(Lines(form), Function(line) line.EndsWith("not found"))
            Assert.StartsWith("Selected user : ", form.StatusLabel.Text)
            Assert.True(form.DeleteDirectoryButton.Enabled AndAlso form.DeleteFileButton.Enabled)

            ' Removing a single file must produce exactly one not-found line and disable both
            ' delete buttons, so one missing item is enough to block both deletions.
            File.Delete(Path.Combine(folder, "History"))
            form.RefreshAllItems()
            Assert.Equal({"Chrome History File not found"}, Lines(form).Where(Function(line) line.EndsWith("not found")))
            Assert.False(form.DeleteDirectoryButton.Enabled OrElse form.DeleteFileButton.Enabled)
        End Using
    End Sub

End Class

''' <summary>
''' Each worker is started through RunWorker on its own thread, the way the window runs it, and its
''' last result line is checked.
''' </summary>
Public Class DeleteWorkerTests

    <Fact>
    Sub CacheFolderIsDeletedWithAllThatItHolds()
        Dim cache As String = Path.Combine(MakeLocalData(True), "Cache")
        ' A nested folder and file check that the whole tree goes, not just an empty Cache folder.
        Directory.CreateDirectory(Path.Combine(cache, "data"))
        File.WriteAllText(Path.Combine(cache, "data", "f_000001"), "x")
        Using form As New MainForm()
            form.Show()
            RunWorker(AddressOf form.DeleteDirectoryWorker)
            Assert.False(Directory.Exists(cache))
            Assert.Equal("Cache has been deleted", Lines(form).Last())
        End Using
    End Sub

    <Fact>
    Sub MissingCacheFolderIsReported()
        MakeLocalData(True)
        Using form As New MainForm()
            form.Show()
            RunWorker(AddressOf form.DeleteDirectoryWorker)
            Assert.Equal("Cache folder not found", Lines(form).Last())
        End Using
    End Sub

    <Fact>
    Sub CookiesFileIsDeleted()
        Dim cookies As String = Path.Combine(MakeLocalData(True), "Cookies")
        File.WriteAllText(cookies, "x")
        Using form As New MainForm()
            form.Show()
            RunWorker(AddressOf form.DeleteFileWorker)
            Assert.False(File.Exists(cookies))
            Assert.Equal("Cookies has been deleted", Lines(form).Last())
        End Using
    End Sub

    <Fact>
    Sub MissingCookiesFileIsReported()
        MakeLocalData(True)
        Using form As New MainForm()
            form.Show()
            RunWorker(AddressOf form.DeleteFileWorker)
            ' The worker reports a missing Cookies file with this exact wording, so the assertion
            ' keeps it as it stands.
            Assert.Equal("Cookies folder not found", Lines(form).Last())
        End Using
    End Sub

    <Fact>
    Sub FilesTheBrowserHoldsAreReportedAsNotDeleted()
        Dim folder As String = MakeLocalData(True)
        Dim cacheFile As String = Path.Combine(folder, "Cache", "data_0")
        Dim cookies As String = Path.Combine(folder, "Cookies")
        Directory.CreateDirectory(Path.GetDirectoryName(cacheFile))
        File.WriteAllText(cacheFile, "x")
        File.WriteAllText(cookies, "x")
        ' Holding both files makes each delete fail, so the workers take their failure paths while
        ' the form stays open.
        Hold(cacheFile, True)
        Hold(cookies, True)
        Try
            Using form As New MainForm()
                form.Show()
                RunWorker(AddressOf form.DeleteDirectoryWorker)
                Assert.Equal("Cache could not be deleted", Lines(form).Last())
                RunWorker(AddressOf form.DeleteFileWorker)
                Assert.Equal("Cookies could not be deleted", Lines(form).Last())
                ' A failed delete must leave the Cookies file in place.
                Assert.True(File.Exists(cookies))
            End Using
        Finally
            ' Releasing the holds in Finally runs even after a failed assertion; otherwise the
            ' immutable file and read-only folder would stay behind.
            Hold(cacheFile, False)
            Hold(cookies, False)
        End Try
    End Sub

End Class
