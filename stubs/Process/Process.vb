' Stand-in for System.Diagnostics.Process where the program opens a web or mail address. Mono's
' shell execute finds xdg-open but never runs it, so an http: or mailto: address fails to start.
' This class, in the root namespace, is found first by the lines of src/ as they are, and starts
' xdg-open with the address as its one argument. Only the members that src/ calls.
Public Class Process

    Public Property StartInfo As New ProcessStartInfo

    Public Function Start() As Boolean
        Start(StartInfo)
        Return True
    End Function

    Public Shared Function Start(ByVal Info As ProcessStartInfo) As Diagnostics.Process
        Return Diagnostics.Process.Start(New ProcessStartInfo("xdg-open", """" & Info.FileName & """") With {.UseShellExecute = False})
    End Function

End Class
