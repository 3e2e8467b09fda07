' Stand-in for System.Diagnostics.Process.Start(address) under Debian's Mono 6.8: its shell
' execute finds xdg-open on PATH but never runs it, and throws "Cannot find the specified file"
' (seen here). Compiled into LandaTor off Windows only, it hands the address to the xdg-open on
' PATH, as Mono's own Process.Start means to.
Friend NotInheritable Class Process
    Public Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start("xdg-open", """" & fileName & """")
    End Function
End Class
