' Stand-in for the registration (licence) service that checks a registration code against the
' machine's serial. It cannot be had here, and it refuses every code.
Public Class RegCheck
    Public Shared Function Verify(ByVal serial As String, ByVal code As String) As Boolean
        Return False
    End Function
End Class
