''' <summary>
''' Carries out HTTP exchanges with endpoints held as resource strings: a reachability probe, a
''' comparison of downloaded text with an expected value, and three form posts that differ in their
''' fields and endpoints. Every request sets Proxy to Nothing, so the system proxy is bypassed. Each
''' post builds a UTF-8 body and writes it before reading the reply. On failure it shows a message
''' box and returns one shared fallback resource value, so callers get a string rather than an
''' exception.
''' </summary>
Friend NotInheritable Class RemoteClient

    Friend Shared Function CheckConnectivity() As Boolean
        Try
            Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create(ResourceStrings.GetString(1875643225))
            request.Proxy = Nothing
            ' Error statuses make GetResponse throw, and the Catch turns that into False; only
            ' status 200 yields True.
            Dim response As System.Net.HttpWebResponse = request.GetResponse()
            response.Close()
            If response.StatusCode = Net.HttpStatusCode.OK Then Return True Else Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Friend Shared Function CompareRemoteText(ByVal expected As String) As Boolean
        Try
            Dim client As New Net.WebClient
            client.Proxy = Nothing
            Dim remoteText As String
            ' Encoding.Default decodes with the system's default code page before the comparison.
            Dim reader As New IO.StreamReader(client.OpenRead(ResourceStrings.GetString(1875683045)), System.Text.Encoding.Default)
            remoteText = reader.ReadToEnd
            reader.Close()
            reader.Dispose()
            client.Dispose()
            ' The result is inverted: True means the remote text differs from expected. A download
            ' failure also gives False, the same as a match.
            If remoteText.Equals(expected) = False Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Friend Shared Function SubmitActivation(ByVal code As String, ByVal user As String, ByVal password As String,
                              ByVal kind As Byte, ByVal name As String) As String
        Try
            ' Fields are joined with resource separators. Only name is URI-escaped, while user and
            ' the transformed code and password are inserted as they are. kind is appended as its
            ' decimal value, e.g. 3 becomes "3".
            Dim body As Byte() = Text.Encoding.UTF8.GetBytes(ResourceStrings.GetString(1875682960) &
                                                 System.Uri.EscapeUriString(name) & ResourceStrings.GetString(1875682978) & user &
                                                 ResourceStrings.GetString(1875682988) & dv.cef(password) &
                                                 ResourceStrings.GetString(1875683005) & XmlTextCodec.fl(code) &
                                                 ResourceStrings.GetString(1875682894) & kind)
            Dim request As System.Net.HttpWebRequest = Net.WebRequest.Create(ResourceStrings.GetString(1875682907))
            With request
                ' Measured in bytes of the UTF-8 body, not characters, and it must equal the count
                ' written to the request stream below.
                .ContentLength = body.Length
                .ContentType = ResourceStrings.GetString(1875682827)
                .Method = ResourceStrings.GetString(1875651691)
                ' 100000 ms, i.e. 100 seconds, applies to GetRequestStream and GetResponse.
                .Timeout = 100000
                .Proxy = Nothing
            End With
            Dim requestStream As IO.Stream = request.GetRequestStream()
            requestStream.Write(body, 0, body.Length)
            requestStream.Close()
            Dim response As Net.HttpWebResponse = request.GetResponse()
            Dim reader As New IO.StreamReader(response.GetResponseStream(), Text.Encoding.UTF8)
            Dim answer As String = reader.ReadToEnd
            response.Close()
            reader.Close()
            ' Two known answers are passed back as their resource values. Any other reply becomes
            ' the same fallback value the Catch returns, so callers cannot tell an unexpected
            ' reply from a network failure.
            If answer.Equals(ResourceStrings.GetString(1875657758)) Then
                Return ResourceStrings.GetString(1875657758)
            ElseIf answer.Equals(ResourceStrings.GetString(1875657140)) Then
                Return ResourceStrings.GetString(1875657140)
            Else
                Return ResourceStrings.GetString(1875680398)
            End If
        Catch ex As Exception
            ' The message box blocks the calling thread until it is dismissed, and only then is
            ' the fallback returned.
            MessageBox.Show(ResourceStrings.GetString(1875651702), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return ResourceStrings.GetString(1875680398)
        End Try
    End Function
    Friend Shared Function SubmitRegistration(ByVal user As String, ByVal password As String,
                              ByVal kind As Byte, ByVal name As String) As String
        Try
            ' Same body as SubmitActivation without the code field, posted to a different
            ' endpoint.
            Dim body As Byte() = Text.Encoding.UTF8.GetBytes(ResourceStrings.GetString(1875682960) &
                                                 System.Uri.EscapeUriString(name) & ResourceStrings.GetString(1875682978) & user &
                                                 ResourceStrings.GetString(1875682988) & dv.cef(password) &
                                                 ResourceStrings.GetString(1875682894) & kind)
            Dim request As System.Net.HttpWebRequest = Net.WebRequest.Create(ResourceStrings.GetString(1875682867))
            With request
                .ContentLength = body.Length
                .ContentType = ResourceStrings.GetString(1875682827)
                .Method = ResourceStrings.GetString(1875651691)
                .Timeout = 100000
                .Proxy = Nothing
            End With
            Dim requestStream As IO.Stream = request.GetRequestStream()
            requestStream.Write(body, 0, body.Length)
            requestStream.Close()
            Dim response As Net.HttpWebResponse = request.GetResponse()
            Dim reader As New IO.StreamReader(response.GetResponseStream(), Text.Encoding.UTF8)
            Dim answer As String = reader.ReadToEnd
            response.Close()
            reader.Close()
            If answer.Equals(ResourceStrings.GetString(1875657758)) Then
                Return ResourceStrings.GetString(1875657758)
            ElseIf answer.Equals(ResourceStrings.GetString(1875680398)) Then
                Return ResourceStrings.GetString(1875680398)
            Else
                ' Any reply other than the two known values is treated as a payload. Spaces become
                ' '+' before it is passed to XmlTextCodec.fm, whose result is returned; a failure
                ' there lands in the Catch and gives the fallback.
                Return XmlTextCodec.fm(answer.Replace(" "c, "+"c))
            End If
        Catch ex As Exception
            ' Unlike SubmitActivation, the exception message is appended to the shown text.
            MessageBox.Show(ResourceStrings.GetString(1875681763) & ex.Message, ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return ResourceStrings.GetString(1875680398)
        End Try
    End Function
    Friend Shared Function SubmitVerification(ByVal user As String, ByVal password As String) As String
        Try
            ' Uses SubmitRegistration's endpoint, but with a different leading field, an added
            ' trailing field, and no name or kind.
            Dim body As Byte() = Text.Encoding.UTF8.GetBytes(ResourceStrings.GetString(1875681779) &
                                                user & ResourceStrings.GetString(1875682988) & dv.cef(password) &
                                                ResourceStrings.GetString(1875681788))
            Dim request As System.Net.HttpWebRequest = Net.WebRequest.Create(ResourceStrings.GetString(1875682867))
            With request
                .ContentLength = body.Length
                .ContentType = ResourceStrings.GetString(1875682827)
                .Method = ResourceStrings.GetString(1875651691)
                .Timeout = 100000
                .Proxy = Nothing
            End With
            Dim requestStream As IO.Stream = request.GetRequestStream()
            requestStream.Write(body, 0, body.Length)
            requestStream.Close()
            Dim response As Net.HttpWebResponse = request.GetResponse()
            Dim reader As New IO.StreamReader(response.GetResponseStream(), Text.Encoding.UTF8)
            Dim answer As String = reader.ReadToEnd
            response.Close()
            reader.Close()
            ' The raw reply is returned unchecked, so a reply equal to the fallback value looks
            ' the same as a failure to the caller.
            Return answer
        Catch ex As Exception
            MessageBox.Show(ResourceStrings.GetString(1875681763) & ex.Message, ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return ResourceStrings.GetString(1875680398)
        End Try
    End Function
End Class
