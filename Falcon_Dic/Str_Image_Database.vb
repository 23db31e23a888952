''' <summary>
''' A value type whose only member is the public integer field Dummy.
''' </summary>
Public Structure Str_Image_Database
    Public Dummy As Integer
End Structure
