''' <summary>
''' The sex and height-unit values that the profile stores and Utilities tests: the male item of
''' the sex lists and the feet unit.
''' </summary>
Public Module SexeAndCoeff
    Public ReadOnly homme As String = ResourceStrings.GetString(1875657028)
    Public ReadOnly ft As String = ResourceStrings.GetString(1875657040)
End Module

''' <summary>
''' The title of the program's message boxes.
''' </summary>
Public Module Variables
    Public ReadOnly titreMsg As String = ResourceStrings.GetString(1875662761)
End Module

''' <summary>
''' The profile INI section, where the current weight the activity calories are scaled by is kept.
''' </summary>
Public Module ResourcesNames
    Public ReadOnly unite_cal As String = ResourceStrings.GetString(1875662820)
End Module

''' <summary>
''' The extension of the profile INI file.
''' </summary>
Public Module ConfigClient
    Public ReadOnly extenFich As String = ResourceStrings.GetString(1875662838)
End Module

''' <summary>
''' The description of an unused row of the planned-meals table, where its listing stops.
''' </summary>
Public Module my_session
    Public ReadOnly Autre As String = String.Empty
End Module

''' <summary>
''' The message shown when a food is given no name.
''' </summary>
Public Module AjouterAliment_Prog
    Public ReadOnly ALIMENTVIDE As String = ResourceStrings.GetString(1875664201)
End Module

''' <summary>
''' The choice passed to the DietXmlStore add routines: any value but 0 leaves the display as it is.
''' </summary>
Public Enum MonEnumCrenau As Byte
    LeCadre = 1
End Enum
