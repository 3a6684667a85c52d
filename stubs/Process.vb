' Stand-in for the framework member Process.Start(String), compiled into the program when it is
' built off Windows (see README). Mono's Process.Start of a web or mail address throws; this one
' hands the address to xdg-open (Debian's xdg-utils), which opens the desktop's browser or mail
' program, or with no desktop runs the command in BROWSER. It waits for xdg-open to end and
' returns Nothing, as a shell start of an address does when it hands back no process.
Class Process

    Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Dim xdgOpen As New ProcessStartInfo("xdg-open", """" & fileName & """")
        xdgOpen.UseShellExecute = False
        System.Diagnostics.Process.Start(xdgOpen).WaitForExit()
        Return Nothing
    End Function

End Class
