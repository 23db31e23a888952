Public Class Str_Structure_Table
    Public Istr_Table_Name As String, Istr_Column_Name As String
End Class

Public Module Mod_Structure_Table
    ''' <summary>
    ''' Tabelas e colunas do banco da empresa (Integracao.BD_Falcon), as colunas de cada tabela juntas
    ''' e na ordem da tabela. É relida do information_schema a cada leitura, então o Recarregar do
    ''' Frm_Sql_Commander mostra as tabelas criadas depois.
    ''' </summary>
    Public ReadOnly Property Table_Structure As List(Of Str_Structure_Table)
        Get
            Dim llst_Structure As New List(Of Str_Structure_Table)
            Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection,
                .CommandText = "SELECT `TABLE_NAME`, `COLUMN_NAME` FROM `information_schema`.`COLUMNS` WHERE `TABLE_SCHEMA` = ? ORDER BY `TABLE_NAME`, `ORDINAL_POSITION`"}
            lcmd.Parameters.Add(lcmd.CreateParameter("schema", ADODB.DataTypeEnum.adVarChar, , , Falcon_Sup.Clas_Main.Integracao.BD_Falcon))
            Dim lrst As ADODB.Recordset = lcmd.Execute()
            While Not lrst.EOF
                llst_Structure.Add(New Str_Structure_Table With {.Istr_Table_Name = lrst.Fields("TABLE_NAME").Value.ToString,
                                                                 .Istr_Column_Name = lrst.Fields("COLUMN_NAME").Value.ToString})
                lrst.MoveNext()
            End While
            Return llst_Structure
        End Get
    End Property
    ''' <summary>
    ''' Verdadeiro quando a tabela ou view existe no banco (Schema vazio = banco da empresa). O
    ''' nome pode vir com ou sem crases.
    ''' </summary>
    Public Function Valid_Table_Exists(ByVal Table As String, ByVal Schema As String) As Boolean
        Dim lcmd_Table As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection, .CommandText = "SELECT COUNT(*) AS `qtde` FROM `information_schema`.`TABLES` WHERE `TABLE_SCHEMA` = ? AND `TABLE_NAME` = ?"}
        lcmd_Table.Parameters.Add(lcmd_Table.CreateParameter("schema", ADODB.DataTypeEnum.adVarChar, , , IIf(Schema.Trim.Length = 0, Falcon_Sup.Clas_Main.Integracao.BD_Falcon, Schema).Replace("`", "")))
        lcmd_Table.Parameters.Add(lcmd_Table.CreateParameter("table", ADODB.DataTypeEnum.adVarChar, , , Table.Replace("`", "")))
        Return CLng(lcmd_Table.Execute().Fields("qtde").Value) > 0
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
