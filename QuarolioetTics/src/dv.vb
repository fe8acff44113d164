''' <summary>
''' The password as RemoteClient sends it to the licence server: never in clear, and URL-safe,
''' since the form bodies are not escaped.
''' </summary>
Friend Module dv
    ''' <summary>
    ''' The password's one-way digest in hexadecimal digits (the same hash as the licence lines).
    ''' </summary>
    Friend Function cef(ByVal password As String) As String
        Return y.mp(password)
    End Function
End Module
