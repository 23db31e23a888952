''' <summary>
''' Pairs a version number with query text, both set by the constructor; ToString returns only the
''' query.
''' </summary>
Public Class Clas_Db_Update
    Public Property Versao As Long
    Public Property Query As String
    Public Sub New(ByVal Versao As Long, ByVal Query As String)
        Me.Versao = Versao : Me.Query = Query
    End Sub
    Public Overrides Function ToString() As String
        Return Query
    End Function
End Class
