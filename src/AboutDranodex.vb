''' <summary>
''' Fills an about dialog from the running application's assembly information when the form loads,
''' and closes the dialog when OK is clicked.
''' </summary>
Public NotInheritable Class AboutDranodex

    Private Sub AboutDranodex_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Set the about screen
        Dim ApplicationTitle As String
        ' If no assembly title is set, the assembly name with any extension removed is used
        ' instead.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("", ApplicationTitle)

        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = ""
        Me.LabelCompanyName.Text = ""
        Me.TextBoxDescription.Text = ""

    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
