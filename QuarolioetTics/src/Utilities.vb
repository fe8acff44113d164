Imports Microsoft.Win32
Imports System.Security.Principal

Public Module Utilities

    ''' <summary>Méthode qui vérifie les caractéres interdit</summary>
    ''' <returns>retourne un boolean trues si pas de charaétre else False</returns>
    Function IsValidFileName(ByVal text As String) As Boolean
        ' Only |, * , the double quote and the apostrophe are rejected.
        If text.IndexOf("|") <> -1 OrElse text.IndexOf("*") <> -1 OrElse _
            text.IndexOf(Chr(34)) <> -1 OrElse text.IndexOf("'") <> -1 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Permet d'arrondir une une valeur Single
    ''' </summary>
    ''' <param name="nbArr">Nombre de décimales</param>
    ''' <returns>Retourn une valeur Single arrondi</returns>
    Function RoundTo(ByVal val As Single, ByVal nbArr As Integer) As Single
        ' Math.Round has no Single overload, so the value is widened to Double and narrowed back.
        ' Midpoints round to even.
        Return Math.Round(val, nbArr)
    End Function

    ''' <summary>
    ''' Permet d'arrondir une une valeur Double
    ''' </summary>
    ''' <param name="nbArr">Nombre de décimales</param>
    ''' <returns>Retourn une valeur Single arrondi</returns>
    Function RoundDoubleTo(ByVal val As Double, ByVal nbArr As Integer) As Single
        ' The Double result is narrowed to Single, so it can be off in the last digits.
        Return Math.Round(val, nbArr)
    End Function

    ''' <summary>
    ''' Convertion ascii
    ''' </summary>
    ''' <returns>Retourne une String Encoder dans un format ascii</returns>
    Function CyrillicToAscii(c As String) As String
        ' Encodes with code page 1251, then decodes as ASCII. Every byte above 127, and every
        ' character not in 1251, comes back as '?'.
        Return System.Text.Encoding.ASCII.GetString(System.Text.Encoding.GetEncoding(1251).GetBytes(c))
    End Function

    ''' <summary>
    ''' Permet de convertir le poids du kg / en Livre
    ''' </summary>
    ''' <param name="poids">en Kg</param>
    ''' <returns>Retourne le poids en Livre</returns>
    Function KilogramsToPounds(ByVal poids As Single) As Single
        ' Example: 80 kg gives 176.37 lb.
        Return RoundDoubleTo(poids * 2.20462262, 2)
    End Function

    ''' <summary>
    ''' Permet de convertir le poids du Livre en  kg / 
    ''' </summary>
    ''' <param name="poids">En Livre</param>
    ''' <returns>Retourne le poids en Kg</returns>
    Function PoundsToKilograms(ByVal poids As Single) As Single
        Return RoundDoubleTo(poids / 2.20462262, 2)
    End Function

    ''' <summary>
    ''' Permet de convertir la taille en cm / m|ft|' 
    ''' </summary>
    ''' <param name="taille">Cm</param>
    ''' <returns>Retourne le taille en m|ft|'</returns>
    Function CentimetersToFeetInches(ByVal taille As Integer) As Decimal
        ' Example: 180 cm gives 5 ft, 152.4 cm of which is the feet. The remaining 27.6 cm is
        ' 10.87 in, rounded to 11, so the result is 5.11.
        Dim pied As Integer = Math.Truncate(taille * 0.032808399)
        Dim pouce As Integer = CInt((taille - (pied / 0.032808399)) * 0.393700787)

        Dim val As String = pouce.ToString
        ' Inches are padded to two digits, so 170 cm gives 5.07 rather than 5.7.
        If val.Length = 1 Then
            val = "0" & CStr(pouce)
        Else
            pouce = CInt(val)
        End If

        Return pied + pouce / 100D
    End Function

    ''' <summary>
    ''' Permet de convertir la taille en cm / pied à cm 
    ''' </summary>
    ''' <param name="taille">pied</param>
    ''' <returns>Retourne le taille en cm </returns>
    Function FeetInchesToCentimeters(ByVal taille As String) As Integer
        Dim pied As Integer = 0
        Dim pouce As Integer = 0
        Dim tailles As String() = taille.Split(",") 'pied
        If tailles.Length > 1 Then
            pied = CInt(tailles(0))
            Dim poucetmp As String = tailles(1)
            ' A single digit after the separator counts as tens of inches. "5.1" is 5 ft 10 in,
            ' which matches how a Single 5.10 turns into the text "5.1".
            If poucetmp.Length = 1 Then
                pouce = CInt(poucetmp & "0")
            Else
                pouce = CInt(poucetmp)
            End If
        Else
            ' Both "," and "." are accepted as the separator, so text from either culture parses.
            Dim poucetails As String() = taille.Split(".") 'pied
            If poucetails.Length > 1 Then
                pied = CInt(poucetails(0))
                Dim poucetmp As String = poucetails(1)
                If poucetmp.Length = 1 Then
                    pouce = CInt(poucetmp & "0")
                Else
                    pouce = CInt(poucetmp)
                End If
            Else
                ' Without a separator the whole value is feet.
                pied = CInt(tailles(0))
            End If

        End If

        ' Example: "5.11" gives 152.4 + 27.94 = 180.34, returned as 180 cm.
        Return CInt(pied / 0.032808399 + pouce / 0.393700787)
    End Function

    ''' <summary>
    ''' Permet de calculer le MB
    ''' </summary>
    ''' <param name="Sexe">Sexe (H|F)</param>
    ''' <param name="P">Age</param>
    ''' <param name="taille">Taille en cm</param>
    ''' <param name="AP">Poids en kg</param>
    Function CalculateBasalEnergy(ByVal sexe As Byte, ByVal P As Integer, ByVal taille As Integer, ByVal AP As Single) As Integer
        Dim MB As Integer = 0

        ' 0 is man and 1 is woman. Any other value returns 0.
        If sexe = 0 Then
            ' Example: a man of 80 kg, 180 cm and 30 years gives about 1828. An age of 0 makes P ^
            ' -0.13 infinite, and CInt then throws OverflowException.
            MB = CInt(1.083 * (AP ^ 0.48) * ((taille * 0.01) ^ 0.5) * (P ^ -0.13) / 0.0041855)
        ElseIf sexe = 1 Then ' F
            MB = CInt((0.963 * (AP ^ 0.48) * ((taille * 0.01) ^ 0.5) * (P ^ -0.13)) / 0.0041855)
        End If

        Return MB
    End Function

    ''' <summary>
    ''' Permet de calculer le MB
    ''' </summary>
    ''' <param name="sexe">Sexe (H|F)</param>
    ''' <param name="dateN">Date de naissance de l'utilisateur</param>
    ''' <param name="taille">Taille en </param>
    ''' <param name="poids">Poids</param>
    ''' <param name="conversionPoids">Format du poids</param>
    ''' <param name="conversionTaille">Format Cm| ft|'</param>
    Function CalculateEnergyFromProfile(ByVal sexe As String, ByVal dateN As String, ByVal taille As Single, ByVal poids As Single, _
                        ByVal conversionPoids As String, ByVal conversionTaille As String) As Integer
        Dim s As Byte = 0
        Dim codeP As Single = Nothing
        Dim codeT As Integer = Nothing

        ' Any value other than SexeAndCoeff.homme is treated as a woman.
        If sexe.Equals(SexeAndCoeff.homme) Then
            s = 0
        Else
            s = 1
        End If

        'calcul de l'age
        Dim Age As Long = DateDiff(DateInterval.Year, CDate(dateN), Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

        If conversionTaille.Equals(SexeAndCoeff.ft) Then
            codeT = FeetInchesToCentimeters(CStr(taille))
        Else
            codeT = CInt(taille)
        End If

        If conversionPoids.Equals(ResourceStrings.GetString(1875658525)) Then
            codeP = PoundsToKilograms(poids)
        Else
            codeP = poids
        End If

        Return CalculateBasalEnergy(s, CInt(Age), codeT, codeP)
    End Function

    ''' <summary>
    ''' Permet de calculer le coefficient de l'activit utilisateur
    ''' </summary>
    ''' <param name="act">Act (Byte)</param>
    ''' <returns>Le coeeficient de l'activité</returns>
    Function GetActivityFactor(ByVal act As Byte) As Single
        Dim coeffAct As Single = 0F

        ' Values outside 0 to 4 return 0.
        If act = 0 Then
            coeffAct = 1.22F
        ElseIf act = 1 Then
            coeffAct = 1.37F
        ElseIf act = 2 Then
            coeffAct = 1.55F
        ElseIf act = 3 Then
            coeffAct = 1.72F
        ElseIf act = 4 Then
            coeffAct = 1.9F
        End If

        Return coeffAct
    End Function

    ''' <summary>
    ''' Permet de calculer l'imc
    ''' </summary>
    Function CalculateBodyMassIndex(ByVal poids As Single, ByVal taille As String, ByVal convPoids As String, _
                         ByVal convTaille As String) As Single
        Dim kilo As Single
        ' Holds centimetres, truncated to a whole number.
        Dim metre As Integer

        If convPoids.Equals(ResourceStrings.GetString(1875658525)) Then
            kilo = PoundsToKilograms(poids)
        Else
            kilo = poids
        End If

        If convTaille.Equals(SexeAndCoeff.ft) Then
            metre = CInt(FeetInchesToCentimeters(taille))
        Else
            metre = CInt(taille)
        End If

        ' Kilograms over centimetres squared, times 10000, gives kg/m². Example: 80 kg and 180 cm
        ' gives 24.69. A height of 0 gives Infinity, or NaN when the weight is also 0, rather than
        ' an exception.
        Return RoundTo(kilo / (metre * metre) * 10000, 2)
    End Function

    ''' <summary>
    ''' Ouverture du site web puis fermeture de l'application
    ''' </summary>
    Sub OpenWebsiteAndExit()

        ' The default browser opens the page, or, where the shell cannot open an address (Mono), the
        ' program 1875659703 as AppPaths' link does; Application.Exit then closes every open form.
        ' Called from a dialog, Mono's Application.Exit ends only that dialog's loop, so the
        ' process is ended here.
        Try
            System.Diagnostics.Process.Start(StringResources.DefaultText)
        Catch
            System.Diagnostics.Process.Start(ResourceStrings.GetString(1875659703), StringResources.DefaultText)
        End Try
        Application.Exit()
        Environment.Exit(0)

    End Sub

    ''' <summary>
    ''' Vérifie la valeur du registre : si la clé vaut 1, retourne True, sinon False
    ''' </summary>
    ''' <returns>bool</returns>
    Function HasRegistryFlag() As Boolean
        Dim resultat As Boolean

        ' Opened read-only, so administrator rights are not needed to read it.
        Dim subKEY As RegistryKey = Registry.LocalMachine.OpenSubKey(RegItemSystem.SubKeyValeur, False)

        ' A missing key or value gives False. The value must be a DWORD: a boxed Integer 1 equals
        ' 1, but a string "1" does not.
        resultat = subKEY IsNot Nothing AndAlso Object.Equals(subKEY.GetValue(RegItemSystem.SubKeyVerifCreerIcone), 1)

        Return resultat
    End Function

    ''' <summary>
    ''' Vérifier que l'application est bien en mode admin
    ''' </summary>
    ''' <returns>Return True si en mode admin | else False</returns>
    Function IsRunningAsAdministrator() As Boolean
        Dim id As WindowsIdentity = WindowsIdentity.GetCurrent
        Dim principal As New WindowsPrincipal(id)

        If principal.IsInRole(WindowsBuiltInRole.Administrator) = False Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Verif si Windows peu suivre sur le site
    ''' </summary>
    Function IsLegacyFlagEnabled() As Boolean
        ' As in HasRegistryFlag, a missing key or value returns False.
        Dim subKEY As RegistryKey = Registry.LocalMachine.OpenSubKey(RegItemSystem.SubKeyLocationVerifPageWeb, False)
        If subKEY Is Nothing Then
            Return False
        Else
            Dim RESULT As Object = subKEY.GetValue(RegItemSystem.SubValuePageWeb)
            If RESULT Is Nothing Then
                Return False
            Else
                Return RESULT.Equals(1)
            End If

        End If
    End Function

End Module
