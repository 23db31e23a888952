Public Module Mod_Object_Array
    Public Function Get_Rows_In_Specific_Column_DataGridView(ByVal Grid As DataGridView, ByVal Column As String) As Object()
        Return Nothing
    End Function
End Module
