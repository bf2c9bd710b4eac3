Imports Uninstaller

Public Class DialogTests

    <Fact>
    Sub AboutWindowShowsProductNameAndVersion()
        ' Expected values come from the assembly's own name, so the test follows any rename or
        ' version change.
        Dim name As Reflection.AssemblyName = GetType(AboutBox).Assembly.GetName()
        Using about As New AboutBox()
            about.Show()
            Assert.Equal(name.Name, about.ProductNameLabel.Text)
            ' Contains rather than Equal lets the label carry text around the version number.
            Assert.Contains(name.Version.ToString(), about.VersionLabel.Text)
            about.OKButton.PerformClick()
            Assert.False(about.Visible)
        End Using
    End Sub

    <Fact>
    Sub HelpWindowShowsItsTextAndItsButtonClosesIt()
        Using helpWindow As New help()
            helpWindow.Show()
            Assert.Contains("Google Chrome profile folder", helpWindow.HelpTextBox.Text)
            ' Clicking OK must close the window, which leaves Visible false.
            helpWindow.OKButton.PerformClick()
            Assert.False(helpWindow.Visible)
        End Using
    End Sub

End Class
