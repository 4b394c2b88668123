' Stand-in for the shell execution of Process.Start under Mono (Debian's Mono 6.8): for a URL, a document or a
' folder it throws Win32Exception («Cannot find the specified file», «Access denied») even with xdg-open
' installed, an upstream Mono fault. Here what Mono's shell execution can't open goes to the system's opener,
' xdg-open, which opens URLs in the user's browser ($BROWSER where set) and files and folders with their
' programs; a path's backslashes (the program's RealDirectoryPath) become slashes for it. Programs started by
' name (chrome.exe, notepad.exe) start as before, their arguments read as Windows reads them: Mono parses them
' as a shell does, where a backslash outside quotes escapes the next letter, so each is doubled to stay.
' Compiled into the program: the program's own Process.Start calls, in its root namespace, reach this class
' before System.Diagnostics.Process.
Friend Class Process

    Public Shared Function Start(fileName As String) As System.Diagnostics.Process
        Return Start(New ProcessStartInfo(fileName))
    End Function

    Public Shared Function Start(fileName As String, arguments As String) As System.Diagnostics.Process
        Return Start(New ProcessStartInfo(fileName, arguments))
    End Function

    Public Shared Function Start(startInfo As ProcessStartInfo) As System.Diagnostics.Process
        startInfo.Arguments = startInfo.Arguments.Replace("\", "\\")
        Try
            Return System.Diagnostics.Process.Start(startInfo)
        Catch ex As System.ComponentModel.Win32Exception When startInfo.UseShellExecute AndAlso startInfo.Arguments = ""
            Dim target = startInfo.FileName
            If Not target.Contains("://") Then target = target.Replace("\"c, "/"c)
            Return System.Diagnostics.Process.Start(New ProcessStartInfo("xdg-open", """" & target & """") With {.UseShellExecute = False})
        End Try
    End Function

End Class
