' Stand-in for the shell's address handler behind Process.Start(URL), which Mono cannot open here:
' the address goes to xdg-open, a named browser gets it as its argument.
Public Class Process

    Public Shared Function Start(url As String) As Diagnostics.Process
        Return Start("xdg-open", url)
    End Function

    Public Shared Function Start(fileName As String, arguments As String) As Diagnostics.Process
        Return Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(fileName, arguments) With {.UseShellExecute = False})
    End Function
End Class
