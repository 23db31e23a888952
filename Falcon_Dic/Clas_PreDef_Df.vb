Public Class Clas_PreDef_Df
    Public Shared Function Set_User_Table_Name(ByVal A As String, ByVal B As String) As String
        Return ""
    End Function
End Class
