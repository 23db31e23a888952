Public Class Str_Structure_Table
    Public Istr_Table_Name As String, Istr_Column_Name As String
End Class

Public Module Mod_Structure_Table
    Public Table_Structure As New List(Of Str_Structure_Table)
    Public Function Valid_Table_Exists(ByVal Table As String, ByVal Schema As String) As Boolean
        Return False
    End Function
    Public Function Valid_Column_Exists(ByVal Table As String, ByVal Column As String, ByVal Schema As String) As Boolean
        Return False
    End Function
    Public Function Get_Table_Comment(ByVal Table As String, ByVal Schema As String) As String
        Return ""
    End Function
    Public Function Get_Tables_Name_Contains(ByVal Contains As String, ByVal Not_Contains As String, ByVal Exclude As String, ByVal Schema As String) As String()
        Return Nothing
    End Function
End Module
