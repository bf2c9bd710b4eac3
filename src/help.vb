''' <summary>
''' Dialog that shows help text; its OK button closes it.
''' </summary>
Public NotInheritable Class help

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
