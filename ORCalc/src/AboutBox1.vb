Imports System.IO

Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' Fills the dialog's labels from the running assembly's metadata each time the form loads.
    ''' </summary>
    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ApplicationTitle As String
        ' An empty title falls back to the assembly name without its extension.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        LabelCopyright.Text = My.Application.Info.Copyright

    End Sub

    ''' <summary>
    ''' Closes the about dialog.
    ''' </summary>
    Private Sub OKButton_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

End Class
