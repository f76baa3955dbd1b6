' Fills an about dialog from the assembly's metadata when the form loads, and closes it on OK. The
' window title uses the assembly title, or the assembly name without its extension when the title
' is empty.
Partial Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Titel des Formulars festlegen.
        Dim applicationTitle As String
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("Info {0}", applicationTitle)
        ' Alle Texteigenschaften mit Assemblyinformationen initialisieren.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' Version.ToString gives every part of the version, for example 1.0.0.0.
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
