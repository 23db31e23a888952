Public Module Mod_DataGrid
    Public Sub Fill_DataGrigView_Replace_Headers(ByRef Grid As DataGridView, ByVal Prefixes As String(), ByVal Tables As String(), ByVal Schemas As String(), ByVal Options As String())
    End Sub
    Public Sub Load_Sub_Tables_DataGridView(ByVal Table As String, ByVal Grids As DataGridView(), ByVal Criterion As String, Optional ByVal S1 As String = "", Optional ByVal F1 As Boolean = False, Optional ByVal Status As StatusStrip = Nothing, Optional ByVal Schema As String = "", Optional ByVal F2 As Boolean = False, Optional ByVal Setting As Integer = -1, Optional ByVal F3 As Boolean = False)
    End Sub
    Public Sub Fill_DataGridView(ByVal SQL As String, ByRef Grid As DataGridView)
    End Sub
    Public Sub Upd_DataGrigView_DisplayIndex(ByRef Grid As DataGridView)
    End Sub
    Public Sub Save_Cnf_User_Display_Index_All_Columns(ByVal Grid As DataGridView)
    End Sub
    Public Sub Export_DataGridView(ByVal Grid As DataGridView)
    End Sub
End Module
