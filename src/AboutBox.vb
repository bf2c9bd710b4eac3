''' <summary>
''' Fills an About dialog from the assembly's metadata when the form loads, and closes it when OK is
''' clicked.
''' </summary>
Public NotInheritable Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        ' When no Title attribute is set, the title falls back to the assembly name with any final
        ' dotted segment removed.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.ProductNameLabel.Text = My.Application.Info.ProductName
        ' Version.ToString renders all four parts, for example 1.2.0.0.
        Me.VersionLabel.Text = String.Format("版本 {0}", My.Application.Info.Version.ToString)
        Me.CopyrightLabel.Text = My.Application.Info.Copyright
        Me.CompanyNameLabel.Text = My.Application.Info.CompanyName
        Me.DescriptionTextBox.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
