''' <summary>
''' Declares an empty module; it has no members and runs no code.
''' </summary>
Public Module Clas_Mensagem
End Module
