Imports System.Runtime.InteropServices
Imports System.Text

Public Module IniFile


    'GPPS qui permet de récupérer un champ
    Declare Function GetPrivateProfileStringA Lib "Kernel32" Alias "GetPrivateProfileStringA" ( _
    ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpDefault As String, _
    ByVal lpReturnedString As String, _
    ByVal nSize As Short, _
    ByVal lpFileName As String) As Integer
    'WPPS qui permet d'écrire un champ
    Declare Function WritePrivateProfileStringA Lib "Kernel32" Alias "WritePrivateProfileStringA" ( _
    ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpString As String, _
    ByVal lpFileName As String) As Integer

    'GPPS pour la lecture d'une section complète qui sera disposée dans une collection nom/valeur
    Declare Function GetPrivateProfileSectionA Lib "Kernel32" Alias "GetPrivateProfileSectionA" ( _
        ByVal lpAppName As String, _
        ByVal lpReturnedString As IntPtr, _
        ByVal nSize As Integer, _
        ByVal lpFileName As String) As Short
    ''' <summary>
    ''' Permet d'écrire un champ dans un fichier
    ''' </summary>
    ''' <param name="section">Section concernée</param>
    ''' <param name="champ">Champ</param>
    ''' <param name="valeur">Valeur à attribuer</param>
    ''' <param name="nomFichier">Nom complet du fichier + son chemin</param>
    ''' <returns>Vrai si ok faux sinon</returns>
    Public Function WriteIniValue(ByVal section As String, _
    ByVal champ As String, ByVal valeur As String, _
    ByVal nomFichier As String) As Boolean
        'On va écrire le champ dans le fichier
        Dim ret As Long = WritePrivateProfileStringA(section, champ, valeur, nomFichier)

        ' The API returns zero on failure.
        If ret <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Permet de lire un champ dans un fichier ini
    ''' </summary>
    ''' <param name="section">Section concernée</param>
    ''' <param name="champ">Champ</param>
    ''' <param name="valeurDefaut">Valeur par défaut si le champ est absent</param>
    ''' <param name="valeur">Valeur dans un string passé en ByRef</param>
    ''' <param name="nomFichier">Chemin complet du fichier</param>
    ''' <returns>un entier indiquant le nombre de caractère renvoyés</returns>
    Public Function ReadIniValue(ByVal section As String, _
    ByVal champ As String, ByVal valeurDefaut As String, ByRef valeur As String, _
    ByVal nomFichier As String) As Integer
        Dim taille As Integer 'taille de la string lue
        If champ = String.Empty Then
            ' The buffer is prefilled because the API writes into this text, up to nSize
            ' characters.
            valeur = Space(1025)
            taille = GetPrivateProfileStringA(section, Nothing, String.Empty, valeur, 1024, nomFichier)
        Else
            valeur = Space(255)
            taille = GetPrivateProfileStringA(section, champ, valeurDefaut, valeur, 255, nomFichier)
        End If
        valeur = Trim(valeur) 'on vire les espaces
        If Len(valeur) <> 0 Then
            ' The API leaves a null after the text, and Trim keeps it. For example, "2.5", a null
            ' and spaces trim to four characters, and this step drops the null to give "2.5".
            valeur = Mid(valeur, 1, Len(valeur) - 1)
        End If
        Return taille
    End Function
    ''' <summary>
    ''' Récupère toutes les valeurs contenues dans une section et les dispose 
    ''' dans une collection de style [nomDuChamp,valeurDuChamp]
    ''' </summary>
    ''' <param name="NomFichier">Chemin complet du fichier</param>
    ''' <param name="nomSection">Nom de la section</param>
    ''' <returns>Une collection nom/valeur, Nothing si la section est vide</returns>
    Public Function ReadIniSection(ByVal NomFichier As String, _
    ByVal nomSection As String) As Collections.Specialized.NameValueCollection

        Dim taille As Short 'taille du buffer
        Dim I As Integer
        Dim premEgal As Integer
        Dim sb As New StringBuilder(32767)
        Dim Lst As New Collections.Specialized.NameValueCollection()
        Dim s As String
        Dim nomValeur As String
        Dim buffer As IntPtr
        Dim nbCaractereMax As Integer = 32767

        'Dimension du buffer

        buffer = Marshal.AllocHGlobal(nbCaractereMax * _
        Marshal.SizeOf(Char.MinValue))
        taille = GetPrivateProfileSectionA(nomSection, buffer, _
        32767, NomFichier)

        If taille > 0 Then

            For I = 0 To taille - 1

                ' The A function writes one byte per character, so reading taille bytes copies the
                ' whole section.
                sb.Append(Convert.ToChar(Marshal.ReadByte(buffer, I)))

            Next

            ' The count excludes only the final null. So "a=1", null, "b=2", null keeps a trailing
            ' null, and removing it stops Split from yielding an empty entry.
            sb.Remove(sb.Length - 1, 1)
            For Each chpValeur As String In sb.ToString.Split(New Char() {Convert.ToChar(0)})
                'On recherche la position du premier égal
                premEgal = chpValeur.IndexOf(ResourceStrings.GetString(1875657783), StringComparison.OrdinalIgnoreCase)
                ' Lines without the separator are ignored.
                If premEgal > -1 Then
                    'Enregistre la chaine avant le premEgal
                    nomValeur = chpValeur.Substring(0, premEgal)
                    s = chpValeur.Substring(premEgal + 1)
                    'On ajoute l'élément
                    Lst.Add(nomValeur, s)
                End If
            Next
        Else
            ' Callers get Nothing, not an empty collection, for a missing or empty section.
            Lst = Nothing
        End If

        ' The buffer is freed on both paths, after the bytes are copied into sb.
        Marshal.FreeHGlobal(buffer)
        Return Lst

    End Function
End Module
