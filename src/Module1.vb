''' <summary>
''' Shared globals: Form1 sets curdir, which Form2 uses to find listview.rtf; wahl selects Form2's
''' excerpt.
''' </summary>
Module Module1
    Public curdir As String
    Public wahl As Byte
    Public wahl1 As Byte
    Public wahl2 As Byte
    Public wahl3 As Byte

End Module
