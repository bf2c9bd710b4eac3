' Checks a Chrome user data folder through Verifier.CheckUserFolder and AppLocation.User, reports
' each step as a line in ResultList, and deletes either the Cache directory or the Cookies file on
' request. ReloadItems runs on load and again before each delete; it rebuilds the list and
' disables both delete buttons when the profile check throws. Each delete button asks for
' confirmation, starts a marquee, disables its buttons and hands the work to a background thread.
' The workers send list entries and the final re-enabling of controls back through Invoke, so
' controls are only touched on the UI thread.
Imports System.IO
Imports System.Threading

Public Class MainForm

    ''' <summary>
    ''' Control.Invoke takes a Delegate, and a lambda has no delegate type of its own, so every
    ''' lambda passed to Invoke is wrapped in this parameterless type first.
    ''' </summary>
    Private Delegate Sub UiAction()

#Region "Local Sub's and Functions"

#Region "CheckFolder_sub"
    ''' <summary>
    ''' Clears the list, then runs the profile check. The found entries are added only when
    ''' CheckUserFolder returns without throwing, and the data folder is reported as found without
    ''' being tested on disk. Any exception becomes a failure entry, and both delete buttons are
    ''' disabled.
    ''' </summary>
    Public Sub RefreshItems()

        Me.ResultList.Items.Clear()


        ' In the check methods, ImageIndex 0 goes with progress messages, 1 with found entries and
        ' 2 with not-found entries.
        Me.ResultList.Items.Add("Checking Google Chrome data folder....").ImageIndex = 0
        Try
            Call Verifier.CheckUserFolder()
            ' AppLocation.User is read only after the check returns, so the status shows the value
            ' it holds at that point.
            Me.StatusLabel.Text = "Selected user : " & AppLocation.User

            Me.ResultList.Items.Add("User profile found").ImageIndex = 1

            Me.ResultList.Items.Add("Checking Chrome Data Folder....").ImageIndex = 0

            Me.ResultList.Items.Add("Chrome Data Folder found").ImageIndex = 1

        Catch ex As Exception
            Me.ResultList.Items.Add("User profile not found").ImageIndex = 2
            Me.StatusLabel.Text = "User profile not found."
            Me.DeleteDirectoryButton.Enabled = False
            Me.DeleteFileButton.Enabled = False
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Tests the data folder, then the Cache directory and the Cookies, Current Session, Current
    ''' Tabs, History, Web Data and History-journal files under it, adding a found or not-found line
    ''' for each. Each test repeats CheckUserFolder and adds "User profile found" again. No Try
    ''' surrounds these calls, so an exception from CheckUserFolder leaves this method and the list
    ''' stays partly filled.
    ''' </summary>
    Public Sub RefreshAllItems()
        Me.ResultList.Items.Clear()


        Me.ResultList.Items.Add("Checking Google Chrome data folder....").ImageIndex = 0

        Call Verifier.CheckUserFolder()
        Me.StatusLabel.Text = "Selected user : " & AppLocation.User

        Me.ResultList.Items.Add("User profile found").ImageIndex = 1

        Me.ResultList.Items.Add("Checking Chrome Data Folder....").ImageIndex = 0

        ' A missing item disables delete buttons, but a found item never enables them, so one miss
        ' keeps them off for the rest of this pass.
        If My.Computer.FileSystem.DirectoryExists(AppLocation.User) Then
            Me.ResultList.Items.Add("Chrome Data Folder found").ImageIndex = 1
        Else
            Me.ResultList.Items.Add("Chrome Data Folder not found").ImageIndex = 2
            Me.StatusLabel.Text = "Cache folder not found."
            Me.DeleteDirectoryButton.Enabled = False
            Me.DeleteFileButton.Enabled = False
        End If

        ' check cache start here
        Call Verifier.CheckUserFolder()
        Me.StatusLabel.Text = "Selected user : " & AppLocation.User

        Me.ResultList.Items.Add("User profile found").ImageIndex = 1

        Me.ResultList.Items.Add("Checking Chrome Cache Folder....").ImageIndex = 0

        ' Paths are built by plain concatenation, so AppLocation.User must end with a separator. A
        ' value like "C:\Data\" gives "C:\Data\Cache", while "C:\Data" would test "C:\DataCache".
        If My.Computer.FileSystem.DirectoryExists(AppLocation.User & "Cache") Then
            Me.ResultList.Items.Add("Chrome Cache Folder found").ImageIndex = 1
        Else
            Me.ResultList.Items.Add("Chrome Cache Folder not found").ImageIndex = 2
            Me.StatusLabel.Text = "Cache folder not found."
            Me.DeleteDirectoryButton.Enabled = False
            Me.DeleteFileButton.Enabled = False
        End If


        Call Verifier.CheckUserFolder()
        Me.StatusLabel.Text = "Selected user : " & AppLocation.User

        Me.ResultList.Items.Add("User profile found").ImageIndex = 1

        Me.ResultList.Items.Add("Checking Chrome Cookies Folder....").ImageIndex = 0

        ' Cookies is tested with FileExists, so a directory of that name counts as missing.
        If My.Computer.FileSystem.FileExists(AppLocation.User & "Cookies") Then
            Me.ResultList.Items.Add("Chrome Cookies Folder found").ImageIndex = 1
        Else
            Me.ResultList.Items.Add("Chrome Cookies Folder not found").ImageIndex = 2
            Me.StatusLabel.Text = "Cache folder not found."
            Me.DeleteDirectoryButton.Enabled = False
            Me.DeleteFileButton.Enabled = False
        End If

        Call Verifier.CheckUserFolder()
        Me.StatusLabel.Text = "Selected user : " & AppLocation.User

        Me.ResultList.Items.Add("User profile found").ImageIndex = 1

        Me.ResultList.Items.Add("Checking Chrome Current Session File....").ImageIndex = 0

        If My.Computer.FileSystem.FileExists(AppLocation.User & "Current Session") Then
            Me.ResultList.Items.Add("Chrome Current Session File found").ImageIndex = 1
        Else
            Me.ResultList.Items.Add("Chrome Chrome Current Session File not found").ImageIndex = 2
            Me.StatusLabel.Text = "Cache folder not found."
            Me.DeleteDirectoryButton.Enabled = False
            Me.DeleteFileButton.Enabled = False
        End If

        Call Verifier.CheckUserFolder()
        Me.StatusLabel.Text = "Selected user : " & AppLocation.User

        Me.ResultList.Items.Add("User profile found").ImageIndex = 1

        Me.ResultList.Items.Add("Checking Chrome Current Tabs File....").ImageIndex = 0

        If My.Computer.FileSystem.FileExists(AppLocation.User & "Current Tabs") Then
            Me.ResultList.Items.Add("Chrome Current Tabs File found").ImageIndex = 1
        Else
            Me.ResultList.Items.Add("Chrome Current Tabs File not found").ImageIndex = 2
            Me.StatusLabel.Text = "Cache folder not found."
            Me.DeleteDirectoryButton.Enabled = False
            Me.DeleteFileButton.Enabled = False
        End If

        Call Verifier.CheckUserFolder()
        Me.StatusLabel.Text = "Selected user : " & AppLocation.User

        Me.ResultList.Items.Add("User profile found").ImageIndex = 1

        Me.ResultList.Items.Add("Checking Chrome History File....").ImageIndex = 0

        If My.Computer.FileSystem.FileExists(AppLocation.User & "History") Then
            Me.ResultList.Items.Add("Chrome History File found").ImageIndex = 1
        Else
            Me.ResultList.Items.Add("Chrome History File not found").ImageIndex = 2
            Me.StatusLabel.Text = "Cache folder not found."
            Me.DeleteDirectoryButton.Enabled = False
            Me.DeleteFileButton.Enabled = False
        End If

        Call Verifier.CheckUserFolder()
        Me.StatusLabel.Text = "Selected user : " & AppLocation.User

        Me.ResultList.Items.Add("User profile found").ImageIndex = 1

        Me.ResultList.Items.Add("Checking Chrome Web Data File....").ImageIndex = 0

        If My.Computer.FileSystem.FileExists(AppLocation.User & "Web Data") Then
            Me.ResultList.Items.Add("Chrome Web Data File found").ImageIndex = 1
        Else
            Me.ResultList.Items.Add("Chrome Web Data File not found").ImageIndex = 2
            Me.StatusLabel.Text = "Cache folder not found."
            Me.DeleteDirectoryButton.Enabled = False
            Me.DeleteFileButton.Enabled = False
        End If

        Call Verifier.CheckUserFolder()
        Me.StatusLabel.Text = "Selected user : " & AppLocation.User

        Me.ResultList.Items.Add("User profile found").ImageIndex = 1

        Me.ResultList.Items.Add("Checking Chrome History Journal File....").ImageIndex = 0

        If My.Computer.FileSystem.FileExists(AppLocation.User & "History-journal") Then
            Me.ResultList.Items.Add("Chrome History Journal File found").ImageIndex = 1
        Else
            Me.ResultList.Items.Add("Chrome History Journal File not found").ImageIndex = 2
            Me.StatusLabel.Text = "Cache folder not found."
            Me.DeleteDirectoryButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' ReloadItems runs first so the list and status show the current profile before the user
    ''' confirms. If the check throws there, the buttons are disabled, but this handler still goes
    ''' on to the prompt.
    ''' </summary>
    Private Sub DeleteOperation(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteDirectoryButton.Click


        ReloadItems()


        Dim dr As DialogResult

        dr = MessageBox.Show("Are you sure you want to continue?", "Confirm deletion operation", MessageBoxButtons.YesNo)
        If dr = DialogResult.Yes Then

            Me.Progress.Style = ProgressBarStyle.Marquee
            Me.Progress.MarqueeAnimationSpeed = 10
            ' Both delete buttons are disabled before the thread starts, so neither delete can be
            ' launched again until DeleteDirectoryWorker re-enables them.
            Me.DeleteDirectoryButton.Enabled = False
            Me.DeleteFileButton.Enabled = False


            ' Start th through this approach

            Dim th As New Threading.Thread(AddressOf DeleteDirectoryWorker)
            ' A background thread does not keep the process alive, so closing the program does not
            ' wait for a delete that is still running.
            th.IsBackground = True

            th.Start()


        Else
            ' On No, the list keeps the fresh check results plus this entry, and the buttons and
            ' progress bar stay as they were.
            Me.ResultList.Items.Add("Deletion interrupted").ImageIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' Same flow as DeleteOperation, but it starts DeleteFileWorker for the Cookies file.
    ''' </summary>
    Private Sub RemoveOperation(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFileButton.Click


        ReloadItems()


        Dim dr As DialogResult

        dr = MessageBox.Show("Are you sure you want to continue?", "Confirm deletion operation", MessageBoxButtons.YesNo)
        If dr = DialogResult.Yes Then

            Me.Progress.Style = ProgressBarStyle.Marquee
            Me.Progress.MarqueeAnimationSpeed = 10

            ' Only DeleteFileButton is disabled, so DeleteDirectoryButton stays usable while the
            ' file worker runs.
            Me.DeleteFileButton.Enabled = False

            ' Start th through this approach

            Dim th As New Threading.Thread(AddressOf DeleteFileWorker)
            th.IsBackground = True

            th.Start()


        Else
            Me.ResultList.Items.Add("Removal interrupted").ImageIndex = 0

        End If

    End Sub


    ''' <summary>
    ''' Has no Handles clause. When it is called, End stops the whole program at once.
    ''' </summary>
    Private Sub Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    ''' <summary>
    ''' Runs on the thread started by DeleteOperation. Every UI change goes through Invoke, which
    ''' runs the lambda on the UI thread and waits for it, so entries appear in the order they are
    ''' sent. DeleteAllContents removes the Cache directory with all its files and subfolders. Any
    ''' exception, such as a file still in use, becomes a failure entry instead of ending the
    ''' thread.
    ''' </summary>
    Public Sub DeleteDirectoryWorker()

        If My.Computer.FileSystem.DirectoryExists(AppLocation.User & "Cache") Then
            Me.ResultList.Invoke(New UiAction(Sub() Me.ResultList.Items.Add("Cache folder found").ImageIndex = 0))
            Try
                My.Computer.FileSystem.DeleteDirectory(AppLocation.User & "Cache", FileIO.DeleteDirectoryOption.DeleteAllContents)

                Me.ResultList.Invoke(New UiAction(Sub() Me.ResultList.Items.Add("Cache has been deleted").ImageIndex = 0))
            Catch ex As Exception
                Me.ResultList.Invoke(New UiAction(Sub() Me.ResultList.Items.Add("Cache could not be deleted").ImageIndex = 2))
            End Try


        Else

            Me.ResultList.Invoke(New UiAction(Sub() Me.ResultList.Items.Add("User profile found").ImageIndex = 0))
            Me.ResultList.Invoke(New UiAction(Sub() Me.ResultList.Items.Add("Cache folder not found").ImageIndex = 0))

        End If
        ' Runs on every path (deleted, failed or not found), so the marquee speed drops to 0 and
        ' both buttons come back after each attempt. Style is left at Marquee.
        Me.Invoke(New UiAction(Sub()
                                   Me.Progress.MarqueeAnimationSpeed = 0
                                   Me.DeleteDirectoryButton.Enabled = True
                                   Me.DeleteFileButton.Enabled = True
                               End Sub))
    End Sub


    ''' <summary>
    ''' Started by RemoveOperation, this is the single-file counterpart of DeleteDirectoryWorker.
    ''' DeleteFile removes just the Cookies file, and a failure is caught and reported as an entry.
    ''' </summary>
    Public Sub DeleteFileWorker()

        If My.Computer.FileSystem.FileExists(AppLocation.User & "Cookies") Then
            Me.ResultList.Invoke(New UiAction(Sub() Me.ResultList.Items.Add("Cookies folder found").ImageIndex = 0))
            Try
                My.Computer.FileSystem.DeleteFile(AppLocation.User & "Cookies")

                Me.ResultList.Invoke(New UiAction(Sub() Me.ResultList.Items.Add("Cookies has been deleted").ImageIndex = 0))
            Catch ex As Exception
                Me.ResultList.Invoke(New UiAction(Sub() Me.ResultList.Items.Add("Cookies could not be deleted").ImageIndex = 2))
            End Try

        Else

            Me.ResultList.Invoke(New UiAction(Sub() Me.ResultList.Items.Add("User profile found").ImageIndex = 2))
            Me.ResultList.Invoke(New UiAction(Sub() Me.ResultList.Items.Add("Cookies folder not found").ImageIndex = 0))

        End If
        ' Re-enables only DeleteFileButton, the one button RemoveOperation disabled.
        Me.Invoke(New UiAction(Sub()
                                   Me.Progress.MarqueeAnimationSpeed = 0
                                   Me.DeleteFileButton.Enabled = True
                               End Sub))
    End Sub

    ''' <summary>
    ''' Runs the profile check once at startup so the list and status label are filled before any
    ''' button is used.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Call ReloadItems()

    End Sub

#End Region

    ''' <summary>
    ''' Called at load and before each delete prompt, with the same steps as RefreshItems. On
    ''' failure it disables both delete buttons, and nothing here enables them again after a later
    ''' successful check.
    ''' </summary>
    Public Sub ReloadItems()

        Me.ResultList.Items.Clear()


        Me.ResultList.Items.Add("Checking Google Chrome data folder....").ImageIndex = 0
        Try
            Call Verifier.CheckUserFolder()
            Me.StatusLabel.Text = "Selected user : " & AppLocation.User

            Me.ResultList.Items.Add("User profile found").ImageIndex = 1

            Me.ResultList.Items.Add("Checking Chrome Data Folder....").ImageIndex = 0

            Me.ResultList.Items.Add("Chrome Data Folder found").ImageIndex = 1

        Catch ex As Exception
            Me.ResultList.Items.Add("User profile not found").ImageIndex = 2
            Me.StatusLabel.Text = "User profile not found."
            Me.DeleteDirectoryButton.Enabled = False
            Me.DeleteFileButton.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' End terminates the program immediately, taking any running background delete thread with it.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        End
    End Sub

    Private Sub WebsiteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteButton.Click
        ' Passing an address string to Process.Start hands it to the shell, which opens it in the
        ' default browser.
        Process.Start("http://www.vendor.example")
    End Sub

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click
        ' ShowDialog blocks input to this form until the box is closed; My.Forms supplies the
        ' default instance.
        My.Forms.AboutBox.ShowDialog()
    End Sub

    Private Sub HelpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpButton.Click
        ' Shown modally through the My.Forms default instance, like the about box.
        My.Forms.help.ShowDialog()
    End Sub

End Class
