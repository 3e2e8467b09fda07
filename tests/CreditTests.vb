Imports System.Net

Public Class CreditTests
    ''' <summary>
    ''' Serves version as numsys_updater.txt from a server of this test's own on 127.0.0.1, points
    ''' update_url at it and clicks "Check for updates"; returns the text of the box that it brings.
    ''' </summary>
    Private Function CheckServing(ByVal version As String) As String
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim address = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        Using server As New HttpListener()
            server.Prefixes.Add(address)
            server.Start()
            server.GetContextAsync().ContinueWith(
                Sub(request)
                    Dim body = Text.Encoding.ASCII.GetBytes(version)
                    request.Result.Response.OutputStream.Write(body, 0, body.Length)
                    request.Result.Response.Close()
                End Sub)
            Global.LandaTor.My.MySettings.Default("update_url") = address & "numsys_updater.txt"
            Return BoxText(Sub() Click(Pages().credit.checkupdatebutt))
        End Using
    End Function

    <Fact>
    Sub CheckForUpdates_offers_only_a_newer_version()
        Assert.Equal("The newest version of Numsys is already available. Do you want to update now?", CheckServing("9.9.9"))
        Assert.Equal("9.9.9", Pages().Form1.version.Text)
        Assert.Equal("You already use the latest version of Numsys now, thank you for keeping up-to-date!", CheckServing(ProductVersion))
        Assert.Equal(ProductVersion, Pages().Form1.version.Text)
    End Sub
End Class
