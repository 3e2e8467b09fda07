Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        version.Text = Application.ProductVersion
        ' The three borderless forms are the pages of this window.
        hostpage(numsys, numpage)
        hostpage(Solform, solpage)
        hostpage(credit, creditpage)
        ' Mono saves a setting that still holds its built-in default as an empty value, which the
        ' next start can't read; a setting given its own value is saved as it is.
        My.Settings.auto_update = My.Settings.auto_update
        My.Settings.startup = My.Settings.startup
        ' Setting Checked from code saves nothing: credit's handlers run on a click only.
        credit.updatecheck.Checked = My.Settings.auto_update
        credit.run_startupcheck.Checked = My.Settings.startup
        If My.Settings.auto_update = "True" Then
            credit.CheckForUpdates()
        End If
    End Sub

    Private Sub hostpage(ByVal page As Form, ByVal tab As TabPage)
        page.TopLevel = False
        tab.Controls.Add(page)
        page.Show()
    End Sub
End Class
