<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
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
    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ProductNameLabel As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents CompanyNameLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox))
		Me.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
		Me.LogoPictureBox = New System.Windows.Forms.PictureBox
		Me.ProductNameLabel = New System.Windows.Forms.Label
		Me.VersionLabel = New System.Windows.Forms.Label
		Me.CopyrightLabel = New System.Windows.Forms.Label
		Me.CompanyNameLabel = New System.Windows.Forms.Label
		Me.DescriptionTextBox = New System.Windows.Forms.TextBox
		Me.OKButton = New System.Windows.Forms.Button
		Me.TableLayoutPanel.SuspendLayout()
		CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TableLayoutPanel
		'
		Me.TableLayoutPanel.ColumnCount = 2
		Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
		Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.0!))
		Me.TableLayoutPanel.Controls.Add(Me.LogoPictureBox, 0, 0)
		Me.TableLayoutPanel.Controls.Add(Me.ProductNameLabel, 1, 0)
		Me.TableLayoutPanel.Controls.Add(Me.VersionLabel, 1, 1)
		Me.TableLayoutPanel.Controls.Add(Me.CopyrightLabel, 1, 2)
		Me.TableLayoutPanel.Controls.Add(Me.CompanyNameLabel, 1, 3)
		Me.TableLayoutPanel.Controls.Add(Me.DescriptionTextBox, 1, 4)
		Me.TableLayoutPanel.Controls.Add(Me.OKButton, 1, 5)
		Me.TableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel.Location = New System.Drawing.Point(9, 9)
		Me.TableLayoutPanel.Name = ""
		Me.TableLayoutPanel.RowCount = 6
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 43.68932!))
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 17.47573!))
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel.Size = New System.Drawing.Size(363, 206)
		Me.TableLayoutPanel.TabIndex = 0
		'
		'LogoPictureBox
		'
		Me.LogoPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LogoPictureBox.Image = CType(resources.GetObject(""), System.Drawing.Image)
		Me.LogoPictureBox.Location = New System.Drawing.Point(3, 3)
		Me.LogoPictureBox.Name = ""
		Me.TableLayoutPanel.SetRowSpan(Me.LogoPictureBox, 6)
		Me.LogoPictureBox.Size = New System.Drawing.Size(113, 200)
		Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.LogoPictureBox.TabIndex = 0
		Me.LogoPictureBox.TabStop = False
		'
		'ProductNameLabel
		'
		Me.ProductNameLabel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ProductNameLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ProductNameLabel.Location = New System.Drawing.Point(125, 0)
		Me.ProductNameLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
		Me.ProductNameLabel.MaximumSize = New System.Drawing.Size(0, 17)
		Me.ProductNameLabel.Name = ""
		Me.ProductNameLabel.Size = New System.Drawing.Size(235, 17)
		Me.ProductNameLabel.TabIndex = 0
		Me.ProductNameLabel.Text = ""
		Me.ProductNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'VersionLabel
		'
		Me.VersionLabel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.VersionLabel.Location = New System.Drawing.Point(125, 20)
		Me.VersionLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
		Me.VersionLabel.MaximumSize = New System.Drawing.Size(0, 17)
		Me.VersionLabel.Name = ""
		Me.VersionLabel.Size = New System.Drawing.Size(235, 17)
		Me.VersionLabel.TabIndex = 0
		Me.VersionLabel.Text = ""
		Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'CopyrightLabel
		'
		Me.CopyrightLabel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CopyrightLabel.Location = New System.Drawing.Point(125, 40)
		Me.CopyrightLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
		Me.CopyrightLabel.MaximumSize = New System.Drawing.Size(0, 17)
		Me.CopyrightLabel.Name = ""
		Me.CopyrightLabel.Size = New System.Drawing.Size(235, 17)
		Me.CopyrightLabel.TabIndex = 0
		Me.CopyrightLabel.Text = ""
		Me.CopyrightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'CompanyNameLabel
		'
		Me.CompanyNameLabel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CompanyNameLabel.Location = New System.Drawing.Point(125, 60)
		Me.CompanyNameLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
		Me.CompanyNameLabel.MaximumSize = New System.Drawing.Size(0, 17)
		Me.CompanyNameLabel.Name = ""
		Me.CompanyNameLabel.Size = New System.Drawing.Size(235, 17)
		Me.CompanyNameLabel.TabIndex = 0
		Me.CompanyNameLabel.Text = ""
		Me.CompanyNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'DescriptionTextBox
		'
		Me.DescriptionTextBox.Dock = System.Windows.Forms.DockStyle.Fill
		Me.DescriptionTextBox.Location = New System.Drawing.Point(125, 83)
		Me.DescriptionTextBox.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
		Me.DescriptionTextBox.Multiline = True
		Me.DescriptionTextBox.Name = ""
		Me.DescriptionTextBox.ReadOnly = True
		Me.DescriptionTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.DescriptionTextBox.Size = New System.Drawing.Size(235, 82)
		Me.DescriptionTextBox.TabIndex = 0
		Me.DescriptionTextBox.TabStop = False
		Me.DescriptionTextBox.Text = resources.GetString("")
		'
		'OKButton
		'
		Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.OKButton.Location = New System.Drawing.Point(285, 180)
		Me.OKButton.Name = ""
		Me.OKButton.Size = New System.Drawing.Size(75, 23)
		Me.OKButton.TabIndex = 0
		Me.OKButton.Text = ""
		'
		'AboutBox
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.OKButton
		Me.ClientSize = New System.Drawing.Size(381, 224)
		Me.Controls.Add(Me.TableLayoutPanel)
		Me.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = ""
		Me.Padding = New System.Windows.Forms.Padding(9)
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = ""
		Me.TableLayoutPanel.ResumeLayout(False)
		Me.TableLayoutPanel.PerformLayout()
		CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents CopyrightLabel As System.Windows.Forms.Label

End Class
