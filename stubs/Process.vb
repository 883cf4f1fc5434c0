' Stand-in for System.Diagnostics.Process.Start(fileName) under Mono. Mono 6.8 answers "Access
' denied" for any file that is not executable instead of handing it to the desktop, so this class
' hands the file to xdg-open (Debian's xdg-utils), which opens it with the desktop's program for
' its type, an .html file in the browser, with the Windows separator "\" of the program's paths as "/".
' Module1.ProcessStart reaches it as Process.
Friend Class Process
    Public Shared Sub Start(ByVal fileName As String)
        Dim info As New ProcessStartInfo("xdg-open", """" & fileName.Replace("\", "/") & """")
        info.UseShellExecute = False
        System.Diagnostics.Process.Start(info)
    End Sub
End Class
