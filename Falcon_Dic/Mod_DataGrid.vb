Public Module Mod_DataGrid
    Public Sub Fill_DataGrigView_Replace_Headers(ByRef Grid As DataGridView, ByVal Prefixes As String(), ByVal Tables As String(), ByVal Schemas As String(), ByVal Options As String())
    End Sub
    ''' <summary>
    ''' Carrega em cada grade os registros de `Schema`.`Table` (Schema vazio = banco da empresa) que
    ''' atendem o critério; as linhas carregadas substituem o conteúdo da grade e as colunas levam
    ''' os nomes das colunas do banco.
    ''' </summary>
    Public Sub Load_Sub_Tables_DataGridView(ByVal Table As String, ByVal Grids As DataGridView(), ByVal Criterion As String, Optional ByVal S1 As String = "", Optional ByVal F1 As Boolean = False, Optional ByVal Status As StatusStrip = Nothing, Optional ByVal Schema As String = "", Optional ByVal F2 As Boolean = False, Optional ByVal Setting As Integer = -1, Optional ByVal F3 As Boolean = False)
        Dim lrst_Rows As New ADODB.Recordset
        Dim lstr_Schema As String = IIf(Schema.Trim.Length = 0, Falcon_Sup.Clas_Main.Integracao.BD_Falcon, Schema).Replace("`", "")
        If Not Falcon_Sup.Clas_MySQL.Query_Consult("SELECT * FROM `" & lstr_Schema & "`.`" & Table.Replace("`", "") & "`" & IIf(Criterion.Trim.Length > 0, " WHERE " & Criterion, ""), lrst_Rows, True, True) Then Exit Sub
        For Each ldgv_Grid As DataGridView In Grids
            Dim ldtb_Rows As New DataTable
            For lint_Col As Integer = 0 To lrst_Rows.Fields.Count - 1
                ldtb_Rows.Columns.Add(lrst_Rows.Fields(lint_Col).Name, GetType(Object))
            Next
            lrst_Rows.MoveFirst()
            While Not lrst_Rows.EOF
                Dim lobj_Values(lrst_Rows.Fields.Count - 1) As Object
                For lint_Col As Integer = 0 To lrst_Rows.Fields.Count - 1
                    lobj_Values(lint_Col) = lrst_Rows.Fields(lint_Col).Value
                Next
                ldtb_Rows.Rows.Add(lobj_Values)
                lrst_Rows.MoveNext()
            End While
            ldgv_Grid.DataSource = ldtb_Rows
        Next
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
