Public Class Clas_Pesquisa
    Public Shared Sub Search_Table_Dinamic(ByVal Form As Form, ByVal Method As String, ByVal Table As String, ByVal S1 As String, ByVal S2 As String, ByVal O As Object, ByVal S3 As String, ByVal N As Integer, ByVal F1 As Boolean, ByVal F2 As Boolean, ByVal F3 As Boolean, ByVal S4 As String)
    End Sub
End Class
