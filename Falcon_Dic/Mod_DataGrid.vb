Public Module Mod_DataGrid
    Public Sub Fill_DataGrigView_Replace_Headers(ByRef Grid As DataGridView, ByVal Prefixes As String(), ByVal Tables As String(), ByVal Schemas As String(), ByVal Options As String())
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
            Dim lrst As New ADODB.Recordset
            If Not Falcon_Sup.Clas_MySQL.Query_Consult(lstr_SQL, lrst, True, True) Then Continue For

            ' O tipo de cada coluna vem do primeiro valor não nulo dela.
            Dim ldtb As New DataTable(lstr_Table)
            For i As Integer = 0 To lrst.Fields.Count - 1
                Dim ltyp As Type = GetType(String)
                lrst.MoveFirst()
                While Not lrst.EOF
                    If Not IsDBNull(lrst.Fields(i).Value) Then
                        ltyp = lrst.Fields(i).Value.GetType
                        Exit While
                    End If
                    lrst.MoveNext()
                End While
                ldtb.Columns.Add(lrst.Fields(i).Name, ltyp)
            Next
            lrst.MoveFirst()
            While Not lrst.EOF
                Dim lobj_Row(lrst.Fields.Count - 1) As Object
                For i As Integer = 0 To lrst.Fields.Count - 1
                    lobj_Row(i) = lrst.Fields(i).Value
                Next
                ldtb.Rows.Add(lobj_Row)
                lrst.MoveNext()
            End While
            lrst.Close()

            ldwg.DataSource = Nothing
            ldwg.Columns.Clear()
            ldwg.AutoGenerateColumns = True
            ldwg.DataSource = ldtb

            ' Cabeçalhos do dicionário: o comentário de cada campo.
            Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection,
                .CommandText = "SELECT `COLUMN_NAME`, `COLUMN_COMMENT` FROM `information_schema`.`COLUMNS` WHERE `TABLE_SCHEMA` = ? AND `TABLE_NAME` = ?"}
            lcmd.Parameters.Add(lcmd.CreateParameter("schema", ADODB.DataTypeEnum.adVarChar, , , lstr_Schema))
            lcmd.Parameters.Add(lcmd.CreateParameter("table", ADODB.DataTypeEnum.adVarChar, , , lstr_Table))
            Dim lrst_Comments As ADODB.Recordset = lcmd.Execute()
            While Not lrst_Comments.EOF
                Dim lcol As DataGridViewColumn = ldwg.Columns(lrst_Comments.Fields("COLUMN_NAME").Value.ToString)
                If lcol IsNot Nothing AndAlso lrst_Comments.Fields("COLUMN_COMMENT").Value.ToString.Trim.Length > 0 Then lcol.HeaderText = lrst_Comments.Fields("COLUMN_COMMENT").Value.ToString
                lrst_Comments.MoveNext()
            End While

            If Auto_Size Then ldwg.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            If Clear_Selection Then ldwg.ClearSelection()
            lint_Rows += ldtb.Rows.Count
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
    Public Sub Fill_DataGridView(ByVal SQL As String, ByRef Grid As DataGridView)
    End Sub
    Public Sub Upd_DataGrigView_DisplayIndex(ByRef Grid As DataGridView)
    End Sub
    Public Sub Save_Cnf_User_Display_Index_All_Columns(ByVal Grid As DataGridView)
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
