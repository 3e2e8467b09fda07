''' <summary>
''' On load, shows the program's product name and its assembly version after the word "Version".
''' </summary>
Public Class ContactUs
    Private Sub ContactUs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        namelab.Text = My.Application.Info.ProductName
        versionlab.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
