''' <summary>
''' Declares a module that has no members or code.
''' </summary>
Public Module Clas_Font
End Module
