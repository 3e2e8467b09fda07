' Shows the credits window's actions: opening the contact form, checking for updates, and toggling
' start-with-Windows and automatic update checks. The update check downloads the text at the
' update_url setting, shows it on Form1's version label, and compares it with the running version.
' The startup and auto-update checkboxes store "True" or "False" strings in My.Settings and save
' them right away.
Imports System.Net


Public Class credit
    Private Sub contactbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contactbutt.Click
        ContactUs.Show()
        ContactUs.Focus()
    End Sub

    Private Sub checkupdatebutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkupdatebutt.Click
        CheckForUpdates()
    End Sub

    Sub CheckForUpdates()
        ' Offline, no request is made; online, any failure in the request or read ends with a
        ' message.
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("Sorry! Your internet connection is unavailable. Please connect to the internet before checking for updates.", MsgBoxStyle.Critical, "LandaTor Updater")
        Else
            Try
                ' The whole response body is taken as the latest version string, so it must parse
                ' as a Version; malformed text throws and ends at the catch below.
                Dim oRequest As HttpWebRequest = CType(WebRequest.Create(My.Settings.update_url), HttpWebRequest)
                Dim oResponse As HttpWebResponse = CType(oRequest.GetResponse(), HttpWebResponse)
                Dim getStream = oResponse.GetResponseStream()
                Dim stream As New IO.StreamReader(getStream)
                Dim latestversion As String = stream.ReadToEnd()
                Dim currversion As String = Application.ProductVersion
                stream.Close()

                ' The label is set before the comparison, so it shows the fetched text even if
                ' parsing then fails.
                Form1.version.Text = latestversion
                ' Version compares each part as a number: 1.2.10 is newer than 1.2.9, though it
                ' sorts lower as plain text.
                If New Version(latestversion) > New Version(currversion) Then
                    Dim updatenow = MsgBox("The newest version of Numsys is already available. Do you want to update now?", MsgBoxStyle.YesNo, "LandaTor Updater")
                    If updatenow = vbYes Then
                        Process.Start("http://downloads.example/p/numsys.html")
                    End If
                Else
                    MsgBox("You already use the latest version of Numsys now, thank you for keeping up-to-date!", MsgBoxStyle.Information, "LandaTor Updater")
                End If
            Catch ex As Exception
                MsgBox("Sorry! The update check failed. Please try again later.", MsgBoxStyle.Critical, "LandaTor Updater")
            End Try
        End If
    End Sub

    Private Sub run_startupcheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles run_startupcheck.Click

        If run_startupcheck.Checked Then
            My.Settings.startup = "True"
            Try
                ' The Run value is named after the product and holds the executable path, so
                ' Windows launches the program at login.
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True).SetValue(Application.ProductName, Application.ExecutablePath)
            Catch ex As Exception

            End Try

        Else
            My.Settings.startup = "False"
            Try
                ' Errors here are swallowed, such as deleting a value that is absent, and the
                ' setting below is still saved.
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(Application.ProductName)
            Catch ex As Exception

            End Try
        End If


        My.Settings.Save()
    End Sub

    Private Sub updatecheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updatecheck.Click
        If updatecheck.Checked Then
            My.Settings.auto_update = "True"
        Else
            My.Settings.auto_update = "False"
        End If
        My.Settings.Save()
    End Sub
End Class
