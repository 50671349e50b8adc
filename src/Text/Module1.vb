' Holds state shared between forms: wahl and the application folder.
Namespace Text
Module Module1
    Public wahl As Byte
    Public wahl1 As Byte
    Public wahl2 As Byte
    Public wahl3 As Byte
    Public CurDir As String
End Module
End Namespace
