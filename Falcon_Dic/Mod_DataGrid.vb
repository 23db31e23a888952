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
