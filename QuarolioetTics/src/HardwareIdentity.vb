''' <summary>
''' Builds a hardware identity from the executable's drive and WMI queries, and matches it against
''' lines of a license file. ReadHardwareIds returns {disk serial, machine id, disk kind}.
''' VerifyLicense hashes serial plus machine id, cut to a length read from resources, and looks for
''' an equal line in the license file in the data folder. Two module flags record the outcome, and
''' IsLicenseValid is True only when both are set. VerifyLicense resets both flags first, so calling
''' IsLicenseValid before it returns False.
''' </summary>
Module HardwareIdentity
    'Recuperer le HDD ID
    Friend _licenseValid As Boolean = False
    Friend _licenseChecked As Boolean = False

    Friend Function ReadHardwareIds() As String()
        Try
            Dim diskKind As String = String.Empty
            Dim diskSerial As String = String.Empty
            Dim machineId As String = String.Empty
            Dim drive As String = Left(System.IO.Path.GetDirectoryName(Application.ExecutablePath).ToString, 2)
            ' When the drive equals a fixed resource value, WMI is skipped and fixed kind and
            ' serial values are used.
            If Not drive.Equals(ResourceStrings.GetString(1875663525)) Then
                Dim disk As New System.Management.ManagementObject(ResourceStrings.GetString(1875682589) + drive + ResourceStrings.GetString(1875658111))
                disk.Get()
                diskKind = disk(ResourceStrings.GetString(1875682496)).ToString()
                diskSerial = disk(ResourceStrings.GetString(1875682512)).ToString()
            Else
                diskKind = ResourceStrings.GetString(1875682537)
                diskSerial = ResourceStrings.GetString(1875682545)
            End If
            If diskKind.Equals(ResourceStrings.GetString(1875700906)) Then
                Dim diskObject As New System.Management.ManagementObject(ResourceStrings.GetString(1875682589) + drive + ResourceStrings.GetString(1875658111))
                diskObject.Get()
                ' The property value is repeated with a separator until the text reaches 16
                ' characters, then it is cut to exactly 16; e.g. a 6-character value plus a
                ' 1-character separator grows to 7, 14 and 21 characters and is trimmed to 16.
                While machineId.Length < 16
                    machineId &= diskObject(ResourceStrings.GetString(1875682432)).ToString + ResourceStrings.GetString(1875700947)
                End While
                machineId = Left(machineId, 16)
            ElseIf IsVirtualHardware() Then
                machineId = ResourceStrings.GetString(1875682447)
            Else
                Dim searcher As New Management.ManagementObjectSearcher(ResourceStrings.GetString(1875682470))
                ' With several results the last one's value wins; with none, machineId stays
                ' empty.
                For Each item As Management.ManagementObject In searcher.Get()
                    machineId = item(ResourceStrings.GetString(1875682384)).ToString()
                Next
            End If
            ' If this app setting exists at all, the disk serial is replaced by a fixed value,
            ' whatever the disk reports.
            If Not (Configuration.ConfigurationSettings.AppSettings(ResourceStrings.GetString(1875682406)) Is Nothing) Then
                diskSerial = ResourceStrings.GetString(1875682416)
            End If
            ' A combined length under 22 counts as failure. This throw, like any other error in
            ' the method, lands in the Catch, which returns a fixed triple instead of raising to
            ' the caller.
            If (diskSerial & machineId).Length < 22 Then
                Throw New System.Exception(ResourceStrings.GetString(1875682307))
            End If
            Return New String() {diskSerial, machineId, diskKind}
        Catch ex As Exception
            Return New String() {ResourceStrings.GetString(1875682351), ResourceStrings.GetString(1875682366), ResourceStrings.GetString(1875683281)}
        End Try
    End Function
    Friend Function VerifyLicense() As String()
        _licenseChecked = False
        _licenseValid = False
        Dim licenseLines As New List(Of String)
        ' Holds the number of characters to keep, parsed by CInt below; a non-numeric value sends
        ' control to the Catch, so the method returns Nothing.
        Dim keyLength As String = ResourceStrings.GetString(1875644181)
        Try
            ' A missing or unreadable license file is ignored and leaves the list empty, so no
            ' line matches and the method returns Nothing with _licenseChecked True.
            licenseLines = ReadLicenseFile(MainForm2.DataFolder & IO.Path.DirectorySeparatorChar & ResourceStrings.GetString(1875644194))
        Catch
        End Try
        Try
            Dim ids As String() = ReadHardwareIds()
            Dim serial As String = ids(0)
            Dim machineId As String = ids(1)
            Dim kind As String = ids(2)
            ' Left returns the whole string when keyLength exceeds its length.
            Dim hash As String = y.mp(Left(serial + machineId, CInt(keyLength)))
            For Each line As String In licenseLines
                If hash.Equals(line) Then
                    ' The array has upper bound 3, so it holds four slots and the last stays
                    ' Nothing. Because hash equals line here, their hash codes are equal, so
                    ' result(1) is always "0".
                    Dim result(3) As String
                    result(0) = (hash.GetHashCode & line.GetHashCode).GetHashCode.ToString
                    result(1) = (hash.GetHashCode Xor line.GetHashCode).ToString
                    result(2) = line.GetHashCode.ToString
                    _licenseChecked = True
                    Return result
                End If
            Next
            _licenseChecked = True
            _licenseValid = False
            Return Nothing
        Catch
            _licenseValid = False
            Return Nothing
        End Try
    End Function
    Friend Function IsVirtualHardware() As Boolean
        Dim isVirtual = False
        Try
            Dim searcher As New Management.ManagementObjectSearcher(ResourceStrings.GetString(1875683289), ResourceStrings.GetString(1875683310))
            For Each item As Management.ManagementObject In searcher.Get()
                ' Each object overwrites isVirtual, so only the last one decides; the property is
                ' compared case-insensitively with two resource values. A query failure returns
                ' whatever was set so far, or False if nothing was read.
                isVirtual = If(item(ResourceStrings.GetString(1875683218)).ToString.ToLower = ResourceStrings.GetString(1875683233).ToLower OrElse item(ResourceStrings.GetString(1875683218)).ToString.ToLower = ResourceStrings.GetString(1875683261).ToLower, True, False)
            Next
            Return isVirtual
        Catch ex As Exception
            Return isVirtual
        End Try
    End Function
    Friend Function IsLicenseValid() As Boolean
        Return _licenseChecked AndAlso _licenseValid
    End Function
    Private Function ReadLicenseFile(ByVal filePath As String) As List(Of String)
        Dim lines As New List(Of String)
        Dim reader As System.IO.StreamReader = New System.IO.StreamReader(filePath)
        While reader.Peek <> -1
            ' Lines are trimmed, so the match in VerifyLicense ignores surrounding whitespace.
            lines.Add(Trim(reader.ReadLine()))
        End While
        reader.Close()
        Dim blocked As String() = {ResourceStrings.GetString(1875683162)}
        ' Application.Exit returns to this method, so after the message the loop continues and the
        ' lines are still returned.
        For Each line As String In lines
            If blocked.Contains(line) Then
                MessageBox.Show(ResourceStrings.GetString(1875683077))
                Application.Exit()
            End If
        Next
        Return lines
    End Function
End Module
