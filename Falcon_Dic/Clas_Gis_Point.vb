''' <summary>
''' Holds a table name and a numeric id that point at one map record.
''' </summary>
Public Class Clas_Gis_Point
    Public table As String
    Public id As Double
End Class
