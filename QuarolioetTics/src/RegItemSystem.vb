''' <summary>
''' The registry places that the installer writes under HKEY_LOCAL_MACHINE and Utilities reads:
''' the program's key with its icon-check flag (HasRegistryFlag) and its web-page flag
''' (IsLegacyFlagEnabled). Under Mono the key lives in Mono's registry store (README, Start).
''' </summary>
Friend NotInheritable Class RegItemSystem
    Friend Const SubKeyValeur As String = "SOFTWARE\QuarolioetTics"
    Friend Const SubKeyVerifCreerIcone As String = "VerifCreerIcone"
    Friend Const SubKeyLocationVerifPageWeb As String = "SOFTWARE\QuarolioetTics"
    Friend Const SubValuePageWeb As String = "VerifPageWeb"
End Class
