Public Module Mod_DataGrid
    ''' <summary>
    ''' Troca os cabeçalhos do Gride pelos comentários das colunas (information_schema). Para
    ''' cada i, as colunas cujo nome começa com Prefixes(i) recebem o comentário da coluna de
    ''' mesmo nome, sem o prefixo, de Schemas(i).Tables(i); Prefixes = Nothing vale para todas as
    ''' colunas.
    ''' </summary>
    Public Sub Fill_DataGrigView_Replace_Headers(ByRef Grid As DataGridView, ByVal Prefixes As String(), ByVal Tables As String(), ByVal Schemas As String(), ByVal Options As String())
        For lint_Idx As Integer = 0 To Tables.Length - 1
            Dim lstr_Prefix As String = If(Prefixes Is Nothing, "", Prefixes(lint_Idx))
            Dim lstr_Table As String = Tables(lint_Idx).Replace("`", "")
            Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection,
                .CommandText = "SELECT `COLUMN_NAME`, `COLUMN_COMMENT` FROM `information_schema`.`COLUMNS` WHERE `TABLE_SCHEMA` = ? AND `TABLE_NAME` = ? AND `COLUMN_COMMENT` <> ''"}
            lcmd.Parameters.Add(lcmd.CreateParameter("schema", ADODB.DataTypeEnum.adVarChar, , , Schemas(lint_Idx).Replace("`", "")))
            lcmd.Parameters.Add(lcmd.CreateParameter("table", ADODB.DataTypeEnum.adVarChar, , , lstr_Table))
            Dim lrst As ADODB.Recordset = lcmd.Execute()
            Dim ldic_Comments As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Do While Not lrst.EOF
                ldic_Comments(lrst.Fields("COLUMN_NAME").Value) = lrst.Fields("COLUMN_COMMENT").Value
                lrst.MoveNext()
            Loop
            For Each lcol As DataGridViewColumn In Grid.Columns
                If lcol.Name.StartsWith(lstr_Prefix, StringComparison.OrdinalIgnoreCase) AndAlso ldic_Comments.ContainsKey(lcol.Name.Substring(lstr_Prefix.Length)) Then
                    lcol.HeaderText = ldic_Comments(lcol.Name.Substring(lstr_Prefix.Length))
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Carrega em cada grade as linhas de Table (com ou sem crases) que atendem Criterion, no
    ''' banco Schema ("" = banco da empresa). As linhas carregadas substituem as da grade; as
    ''' colunas têm o nome do campo e, como cabeçalho, o comentário do campo no dicionário
    ''' (information_schema), quando houver. Uma grade chamada "Dwg_vw_[Table]" lê a visão
    ''' vw_[Table]. Order_By ordena (sem "ORDER BY"); Auto_Size ajusta as colunas ao conteúdo;
    ''' Clear_Selection deixa a grade sem linha selecionada; Status mostra a barra cheia e o
    ''' total de linhas. Nenhum chamador usa F2, e toda configuração de pesquisa (Setting)
    ''' carrega todas as linhas.
    ''' </summary>
    Public Sub Load_Sub_Tables_DataGridView(ByVal Table As String, ByVal Grids As DataGridView(), ByVal Criterion As String, Optional ByVal Order_By As String = "", Optional ByVal Auto_Size As Boolean = False, Optional ByVal Status As StatusStrip = Nothing, Optional ByVal Schema As String = "", Optional ByVal F2 As Boolean = False, Optional ByVal Setting As Integer = -1, Optional ByVal Clear_Selection As Boolean = False)
        Dim lstr_Schema As String = IIf(Schema.Replace("`", "").Trim.Length > 0, Schema, Falcon_Sup.Clas_Main.Integracao.BD_Falcon).ToString.Replace("`", "")
        Dim lint_Rows As Integer = 0

        For Each ldwg As DataGridView In Grids
            Dim lstr_Table As String = Table.Replace("`", "")
            If ldwg.Name.ToLower = ("Dwg_vw_" & lstr_Table).ToLower Then lstr_Table = "vw_" & lstr_Table

            Dim lstr_SQL As String = "SELECT * FROM `" & lstr_Schema & "`.`" & lstr_Table & "`" &
                                     IIf(Criterion.Trim.Length > 0, " WHERE " & Criterion, "") &
                                     IIf(Order_By.Trim.Length > 0, " ORDER BY " & Order_By, "")
            ldwg.DataSource = Nothing
            ldwg.Columns.Clear()
            ldwg.AutoGenerateColumns = True
            Falcon_Sup.Clas_MySQL.FillDataGrid(lstr_SQL, ldwg)

            ' Cabeçalhos do dicionário: o comentário de cada campo.
            Fill_DataGrigView_Replace_Headers(ldwg, Nothing, {lstr_Table}, {lstr_Schema}, Nothing)

            If Auto_Size Then ldwg.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            If Clear_Selection Then ldwg.ClearSelection()
            lint_Rows += CType(ldwg.DataSource, DataTable).Rows.Count
        Next

        If Status IsNot Nothing Then
            Dim lbar As ToolStripProgressBar = Status.Items.OfType(Of ToolStripProgressBar).FirstOrDefault
            If lbar IsNot Nothing Then
                lbar.Maximum = Math.Max(lint_Rows, 1)
                lbar.Value = lbar.Maximum
            End If
            Dim llbl As List(Of ToolStripStatusLabel) = Status.Items.OfType(Of ToolStripStatusLabel).ToList
            If llbl.Count > 1 Then llbl.First.Text = "100%"
            If llbl.Count > 0 Then llbl.Last.Text = lint_Rows & " Objeto(s)"
        End If
    End Sub
    ''' <summary>
    ''' Executa o SELECT e mostra as linhas no Gride. As colunas que o Gride já tem com o mesmo
    ''' nome ficam como estão (cabeçalho e ordem de exibição); as que faltam são criadas com o
    ''' nome e o tipo (ValueType) da coluna, para ordenar datas e números pelo valor. Quem quer
    ''' colunas novas limpa as colunas antes. NULL fica DBNull.
    ''' </summary>
    Public Sub Fill_DataGridView(ByVal SQL As String, ByRef Grid As DataGridView)
        Dim lrst As New ADODB.Recordset
        If Not Falcon_Sup.Clas_MySQL.Query_Consult(SQL, lrst, True, True) Then Exit Sub
        Grid.Rows.Clear()
        Dim lint_Index(lrst.Fields.Count - 1) As Integer
        Dim lbln_Typed(lrst.Fields.Count - 1) As Boolean
        For lint_Col As Integer = 0 To lrst.Fields.Count - 1
            Dim lstr_Name As String = lrst.Fields(lint_Col).Name
            lbln_Typed(lint_Col) = Grid.Columns.Contains(lstr_Name)
            If Not lbln_Typed(lint_Col) Then
                ' A ordenação fica com o menu do cabeçalho (Frm_Action_DataGridView).
                Grid.Columns(Grid.Columns.Add(lstr_Name, lstr_Name)).SortMode = DataGridViewColumnSortMode.Programmatic
            End If
            lint_Index(lint_Col) = Grid.Columns(lstr_Name).Index
        Next
        Do While Not lrst.EOF
            For lint_Col As Integer = 0 To lrst.Fields.Count - 1
                ' O tipo da coluna nova (e das suas células) é o do primeiro valor que não é NULL.
                If Not lbln_Typed(lint_Col) AndAlso Not IsDBNull(lrst.Fields(lint_Col).Value) Then
                    Grid.Columns(lint_Index(lint_Col)).ValueType = lrst.Fields(lint_Col).Value.GetType
                    Grid.Columns(lint_Index(lint_Col)).CellTemplate.ValueType = lrst.Fields(lint_Col).Value.GetType
                    lbln_Typed(lint_Col) = True
                End If
            Next
            Dim lrow As New DataGridViewRow
            lrow.CreateCells(Grid)
            For lint_Col As Integer = 0 To lrst.Fields.Count - 1
                lrow.Cells(lint_Index(lint_Col)).Value = lrst.Fields(lint_Col).Value
            Next
            Grid.Rows.Add(lrow)
            lrst.MoveNext()
        Loop
    End Sub
    ''' <summary>
    ''' Aplica ao Gride a ordem das colunas gravada para o usuário por
    ''' Save_Cnf_User_Display_Index_All_Columns (tabela cnf_user_display_index da empresa).
    ''' </summary>
    Public Sub Upd_DataGrigView_DisplayIndex(ByRef Grid As DataGridView)
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection,
            .CommandText = "SELECT `coluna`, `display_index` FROM `" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon.Replace("`", "") & "`.`cnf_user_display_index` " &
                           "WHERE `id_usuario` = ? AND `formulario` = ? AND `gride` = ? ORDER BY `display_index`"}
        lcmd.Parameters.Add(lcmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adInteger, , , Falcon_Sup.Clas_Main.Usuario.Id))
        lcmd.Parameters.Add(lcmd.CreateParameter("formulario", ADODB.DataTypeEnum.adVarChar, , , Grid.FindForm.Name))
        lcmd.Parameters.Add(lcmd.CreateParameter("gride", ADODB.DataTypeEnum.adVarChar, , , Grid.Name))
        Dim lrst As ADODB.Recordset = lcmd.Execute()
        ' Em ordem crescente cada coluna vai para o seu lugar sem tirar as anteriores do delas.
        Do While Not lrst.EOF
            If Grid.Columns.Contains(lrst.Fields("coluna").Value) AndAlso lrst.Fields("display_index").Value < Grid.Columns.Count Then
                Set_DataGridView_Column_DisplayIndex(Grid.Columns(lrst.Fields("coluna").Value), lrst.Fields("display_index").Value)
            End If
            lrst.MoveNext()
        Loop
    End Sub
    ''' <summary>
    ''' Põe a coluna na posição de exibição Value. No Mono, a coluna que chega a uma posição
    ''' ocupada fica do lado de onde veio (uma posição antes ou depois de Value); então ela (ou a
    ''' coluna que ficou em Value) é passada adiante para ficar exatamente em Value.
    ''' </summary>
    Public Sub Set_DataGridView_Column_DisplayIndex(ByVal Column As DataGridViewColumn, ByVal Value As Integer)
        Column.DisplayIndex = Value
        If Column.DisplayIndex > Value Then
            Column.DataGridView.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DisplayIndex = Value).DisplayIndex = Value + 2
        ElseIf Column.DisplayIndex < Value Then
            Column.DisplayIndex = Value + 1
        End If
    End Sub
    ''' <summary>Grava para o usuário a ordem de exibição (DisplayIndex) de todas as colunas do Gride.</summary>
    Public Sub Save_Cnf_User_Display_Index_All_Columns(ByVal Grid As DataGridView)
        Dim lstr_Table As String = "`" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon.Replace("`", "") & "`.`cnf_user_display_index`"
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection,
            .CommandText = "DELETE FROM " & lstr_Table & " WHERE `id_usuario` = ? AND `formulario` = ? AND `gride` = ?"}
        lcmd.Parameters.Add(lcmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adInteger, , , Falcon_Sup.Clas_Main.Usuario.Id))
        lcmd.Parameters.Add(lcmd.CreateParameter("formulario", ADODB.DataTypeEnum.adVarChar, , , Grid.FindForm.Name))
        lcmd.Parameters.Add(lcmd.CreateParameter("gride", ADODB.DataTypeEnum.adVarChar, , , Grid.Name))
        lcmd.Execute()
        lcmd.CommandText = "INSERT INTO " & lstr_Table & " (`id_usuario`, `formulario`, `gride`, `coluna`, `display_index`) VALUES (?, ?, ?, ?, ?)"
        lcmd.Parameters.Add(lcmd.CreateParameter("coluna", ADODB.DataTypeEnum.adVarChar))
        lcmd.Parameters.Add(lcmd.CreateParameter("display_index", ADODB.DataTypeEnum.adInteger))
        For Each lcol As DataGridViewColumn In Grid.Columns
            lcmd.Parameters(3).Value = lcol.Name
            lcmd.Parameters(4).Value = lcol.DisplayIndex
            lcmd.Execute()
        Next
    End Sub
    ''' <summary>
    ''' Grava as colunas visíveis e as linhas da grade no arquivo CSV que o usuário escolher (separado
    ''' por ";", que o Excel em português abre direto): o cabeçalho e depois o texto de cada célula.
    ''' </summary>
    Public Sub Export_DataGridView(ByVal Grid As DataGridView)
        Using lsfd As New SaveFileDialog With {.Filter = "Arquivo CSV (separado por ;)|*.csv", .DefaultExt = "csv", .Title = "Exportar resultado"}
            If lsfd.ShowDialog(Grid.FindForm) <> DialogResult.OK Then Exit Sub

            Dim llst_Columns As List(Of DataGridViewColumn) = Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
            Dim lsb_Text As New System.Text.StringBuilder
            lsb_Text.AppendLine(String.Join(";", llst_Columns.Select(Function(c) Csv_Value(c.HeaderText))))
            For Each ldgr_Row As DataGridViewRow In Grid.Rows
                If ldgr_Row.IsNewRow Then Continue For
                lsb_Text.AppendLine(String.Join(";", llst_Columns.Select(Function(c) Csv_Value(ldgr_Row.Cells(c.Index).FormattedValue))))
            Next
            IO.File.WriteAllText(lsfd.FileName, lsb_Text.ToString, System.Text.Encoding.UTF8)
        End Using
    End Sub

    ''' <summary>Um valor do CSV: entre aspas (com as aspas dobradas) quando tem ";", aspas ou quebra de linha.</summary>
    Private Function Csv_Value(ByVal Value As Object) As String
        Dim lstr_Value As String = If(Value, "").ToString
        If lstr_Value.IndexOfAny({";"c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then lstr_Value = """" & lstr_Value.Replace("""", """""") & """"
        Return lstr_Value
    End Function
End Module
