<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.DeleteDirectoryButton = New System.Windows.Forms.Button
        Me.DeleteFileButton = New System.Windows.Forms.Button
        Me.Progress = New System.Windows.Forms.ProgressBar
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip
        Me.ExitButton = New System.Windows.Forms.ToolStripButton
        Me.WebsiteButton = New System.Windows.Forms.ToolStripButton
        Me.HelpButton = New System.Windows.Forms.ToolStripButton
        Me.AboutButton = New System.Windows.Forms.ToolStripButton
        Me.Status = New System.Windows.Forms.StatusStrip
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.InfoLabel = New System.Windows.Forms.Label
        Me.ResultList = New System.Windows.Forms.ListView
        Me.IconList = New System.Windows.Forms.ImageList(Me.components)
        Me.MainToolStrip.SuspendLayout()
        Me.Status.SuspendLayout()
        Me.SuspendLayout()
        '
        'DeleteDirectoryButton
        '
        Me.DeleteDirectoryButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteDirectoryButton.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.DeleteDirectoryButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteDirectoryButton.Location = New System.Drawing.Point(283, 220)
        Me.DeleteDirectoryButton.Name = "DeleteDirectoryButton"
        Me.DeleteDirectoryButton.Size = New System.Drawing.Size(122, 39)
        Me.DeleteDirectoryButton.TabIndex = 0
        Me.DeleteDirectoryButton.Text = "Create"
        Me.DeleteDirectoryButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DeleteDirectoryButton.UseVisualStyleBackColor = True
        '
        'DeleteFileButton
        '
        Me.DeleteFileButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteFileButton.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.DeleteFileButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteFileButton.Location = New System.Drawing.Point(119, 220)
        Me.DeleteFileButton.Name = "DeleteFileButton"
        Me.DeleteFileButton.Size = New System.Drawing.Size(145, 39)
        Me.DeleteFileButton.TabIndex = 1
        Me.DeleteFileButton.Text = "Remove"
        Me.DeleteFileButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DeleteFileButton.UseVisualStyleBackColor = True
        '
        'Progress
        '
        Me.Progress.Location = New System.Drawing.Point(97, 204)
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(326, 10)
        Me.Progress.TabIndex = 2
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitButton, Me.WebsiteButton, Me.HelpButton, Me.AboutButton})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Size = New System.Drawing.Size(511, 37)
        Me.MainToolStrip.TabIndex = 4
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'ExitButton
        '
        Me.ExitButton.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ExitButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(59, 34)
        Me.ExitButton.Text = "Log"
        '
        'WebsiteButton
        '
        Me.WebsiteButton.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.WebsiteButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.WebsiteButton.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.WebsiteButton.Name = "WebsiteButton"
        Me.WebsiteButton.Size = New System.Drawing.Size(132, 34)
        Me.WebsiteButton.Text = "Home Page"
        '
        'HelpButton
        '
        Me.HelpButton.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.HelpButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(66, 34)
        Me.HelpButton.Text = "Help"
        '
        'AboutButton
        '
        Me.AboutButton.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.AboutButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AboutButton.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.Size = New System.Drawing.Size(74, 34)
        Me.AboutButton.Text = "About"
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.Status.Location = New System.Drawing.Point(0, 308)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(511, 22)
        Me.Status.SizingGrip = False
        Me.Status.TabIndex = 6
        Me.Status.Text = "StatusStrip1"
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.StatusLabel.Text = "Ready"
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Location = New System.Drawing.Point(5, 291)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(303, 13)
        Me.InfoLabel.TabIndex = 12
        Me.InfoLabel.Text = """Google Chrome data will be cleared, please close google chrome before proceeding" & _
            """"
        '
        'ResultList
        '
        Me.ResultList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultList.Location = New System.Drawing.Point(119, 61)
        Me.ResultList.MultiSelect = False
        Me.ResultList.Name = "ResultList"
        Me.ResultList.Size = New System.Drawing.Size(286, 131)
        Me.ResultList.SmallImageList = Me.IconList
        Me.ResultList.TabIndex = 13
        Me.ResultList.UseCompatibleStateImageBehavior = False
        Me.ResultList.View = System.Windows.Forms.View.SmallIcon
        '
        'IconList
        '
        Me.IconList.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconList.Images.SetKeyName(0, "blue_arrow")
        Me.IconList.Images.SetKeyName(1, "Accept_Icon")
        Me.IconList.Images.SetKeyName(2, "cancel_icon")
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(511, 330)
        Me.Controls.Add(Me.ResultList)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.Progress)
        Me.Controls.Add(Me.DeleteFileButton)
        Me.Controls.Add(Me.DeleteDirectoryButton)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chrome Eraser"
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DeleteDirectoryButton As System.Windows.Forms.Button
    Friend WithEvents DeleteFileButton As System.Windows.Forms.Button
    Friend WithEvents Progress As System.Windows.Forms.ProgressBar
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ExitButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AboutButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents WebsiteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents HelpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResultList As System.Windows.Forms.ListView
    Friend WithEvents IconList As System.Windows.Forms.ImageList

End Class
