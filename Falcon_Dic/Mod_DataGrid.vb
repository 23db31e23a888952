Public Module Mod_DataGrid
    Public Sub Fill_DataGrigView_Replace_Headers(ByRef Grid As DataGridView, ByVal Prefixes As String(), ByVal Tables As String(), ByVal Schemas As String(), ByVal Options As String())
    End Sub
    ''' <summary>
    ''' Carrega nas grades os registros da tabela que atendem ao critério, lidos da view vw_ da
    ''' tabela quando ela existe (Schema vazio = banco da empresa).
    ''' </summary>
    Public Sub Load_Sub_Tables_DataGridView(ByVal Table As String, ByVal Grids As DataGridView(), ByVal Criterion As String, Optional ByVal S1 As String = "", Optional ByVal F1 As Boolean = False, Optional ByVal Status As StatusStrip = Nothing, Optional ByVal Schema As String = "", Optional ByVal F2 As Boolean = False, Optional ByVal Setting As Integer = -1, Optional ByVal F3 As Boolean = False)
        Dim lstr_Schema As String = IIf(Schema.Replace("`", "").Trim.Length = 0, Falcon_Sup.Clas_Main.Integracao.BD_Falcon, Schema).ToString.Replace("`", "")
        Dim lstr_Table As String = Table.Replace("`", "")
        If Valid_Table_Exists("vw_" & lstr_Table, lstr_Schema) Then lstr_Table = "vw_" & lstr_Table
        For Each ldwg As DataGridView In Grids
            Falcon_Sup.Clas_MySQL.FillDataGrid("SELECT * FROM `" & lstr_Schema & "`.`" & lstr_Table & "`" & IIf(Criterion.Trim.Length > 0, " WHERE " & Criterion, ""), ldwg)
        Next
    End Sub
    ''' <summary>Executa o SELECT e mostra o resultado na grade.</summary>
    Public Sub Fill_DataGridView(ByVal SQL As String, ByRef Grid As DataGridView)
        Falcon_Sup.Clas_MySQL.FillDataGrid(SQL, Grid)
    End Sub
    Public Sub Upd_DataGrigView_DisplayIndex(ByRef Grid As DataGridView)
    End Sub
    Public Sub Save_Cnf_User_Display_Index_All_Columns(ByVal Grid As DataGridView)
    End Sub
    Public Sub Export_DataGridView(ByVal Grid As DataGridView)
    End Sub
End Module
