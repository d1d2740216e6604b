''' <summary>
''' Two public strings, one value shared by every request in the process.
''' </summary>
Public Module variablen
    Public ueb_Benutzer As String
    Public ueb_Adresse As String
End Module
