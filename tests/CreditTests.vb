Imports System.Net

Public Class CreditTests
    Private Const NewerBox As String = "The newest version of Numsys is already available. Do you want to update now?"
    ''' <summary>
    ''' The default settings instance is the one Form1 and credit read, so values set or reloaded
    ''' here are what the program sees.
    ''' </summary>
    Private ReadOnly Settings As Global.LandaTor.My.MySettings = Global.LandaTor.My.MySettings.Default

    ''' <summary>
    ''' Serves version as numsys_updater.txt from a server of this test's own on 127.0.0.1, points
    ''' update_url at it and runs action; returns the text of the box that action brings.
    ''' </summary>
    Private Function BoxServing(ByVal version As String, ByVal action As Action) As String
        ' Port 0 lets the system pick a free port; the probe is stopped at once so HttpListener
        ' can bind that same port.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim address = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        Using server As New HttpListener()
            server.Prefixes.Add(address)
            server.Start()
            ' Only the first request gets an answer: the version text as ASCII bytes, then Close
            ' ends the response.
            server.GetContextAsync().ContinueWith(
                Sub(request)
                    Dim body = Text.Encoding.ASCII.GetBytes(version)
                    request.Result.Response.OutputStream.Write(body, 0, body.Length)
                    request.Result.Response.Close()
                End Sub)
            ' Set after the server starts and before action runs, so the check that action
            ' triggers reads this address.
            Settings("update_url") = address & "numsys_updater.txt"
            Return BoxText(action)
        End Using
    End Function

    Private Function CheckServing(ByVal version As String) As String
        Return BoxServing(version, Sub() Click(Pages().credit.checkupdatebutt))
    End Function

    <Fact>
    Sub CheckForUpdates_offers_only_a_newer_version()
        Assert.Equal(NewerBox, CheckServing("9.9.9"))
        Assert.Equal("9.9.9", Pages().Form1.version.Text)
        ' An equal version, even with a trailing line feed, brings the up-to-date box, and the
        ' label shows the text as served.
        Assert.Equal("You already use the latest version of Numsys now, thank you for keeping up-to-date!", CheckServing(ProductVersion & vbLf))
        Assert.Equal(ProductVersion & vbLf, Pages().Form1.version.Text)
    End Sub

    <Fact>
    Sub Run_at_startup_saves_the_setting_and_the_Run_value()
        ' CreateSubKey opens the current user's Run key, making it if absent.
        Dim run = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        Dim page = Pages().credit
        ' Starting unticked makes the first click turn it on, whatever an earlier test left.
        page.run_startupcheck.Checked = False
        Click(page.run_startupcheck)
        ' Reload reads back the saved file, so the assertions check what the click saved, not just
        ' the value in memory.
        Settings.Reload()
        Assert.Equal("True", Settings.startup)
        Assert.Equal(Application.ExecutablePath, run.GetValue("LandaTor"))
        Click(page.run_startupcheck)
        Settings.Reload()
        Assert.Equal("False", Settings.startup)
        ' GetValue gives Nothing for an absent value, so unticking must remove the LandaTor entry.
        Assert.Null(run.GetValue("LandaTor"))
    End Sub

    <Fact>
    Sub Automatic_update_check_box_saves_its_setting()
        Dim page = Pages().credit
        page.updatecheck.Checked = True
        Click(page.updatecheck)
        Settings.Reload()
        Assert.Equal("False", Settings.auto_update)
        Click(page.updatecheck)
        Settings.Reload()
        Assert.Equal("True", Settings.auto_update)
    End Sub

    ''' <summary>
    ''' Saves both settings and opens a new main window, as a restart would; returns the text of
    ''' the box that its start brings, with 9.9.9 served.
    ''' </summary>
    Private Function Restart(ByVal autoUpdate As String, ByVal startup As String) As String
        Settings.auto_update = autoUpdate
        Settings.startup = startup
        Settings.Save()
        ' Clearing the My.Forms default instance makes the next access build a new Form1, whose
        ' Load then reads the saved settings.
        Global.LandaTor.My.MyProject.Forms.Form1 = Nothing
        Return BoxServing("9.9.9", Sub() Pages())
    End Function

    <Fact>
    Sub Form1_load_shows_the_saved_settings_and_checks_for_updates_when_asked()
        ' A first start: no saved settings, so both hold their built-in defaults until a save.
        For Each saved In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories)
            ' Only user.config files under a path naming the test host are removed.
            If saved.Contains("LandaTor.Tests") Then IO.File.Delete(saved)
        Next
        Settings.Reload()
        Global.LandaTor.My.MyProject.Forms.Form1 = Nothing
        Assert.Equal(NewerBox, BoxServing("9.9.9", Sub() Pages()))
        ' Saving and reading back gives True and False, the defaults this first start kept.
        Settings.Save()
        Settings.Reload()
        Assert.Equal({"True", "False"}, {Settings.auto_update, Settings.startup})
        Assert.Null(Restart("False", "True"))
        Assert.False(Pages().credit.updatecheck.Checked)
        Assert.True(Pages().credit.run_startupcheck.Checked)
        Assert.Equal(NewerBox, Restart("True", "False"))
        Assert.True(Pages().credit.updatecheck.Checked)
        Assert.False(Pages().credit.run_startupcheck.Checked)
    End Sub
End Class
