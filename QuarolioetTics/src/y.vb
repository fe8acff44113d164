''' <summary>
''' The licence digest. HardwareIdentity.VerifyLicense compares each line of the licence file
''' with mp of the machine's key, so mp must be a one-way hash with a stable text form.
''' </summary>
Friend Module y
    ''' <summary>
    ''' SHA-256 of the text's UTF-8 bytes, as 64 upper-case hexadecimal digits.
    ''' </summary>
    Friend Function mp(ByVal text As String) As String
        Using sha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
            Return BitConverter.ToString(sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(text))).Replace("-", String.Empty)
        End Using
    End Function
End Module
