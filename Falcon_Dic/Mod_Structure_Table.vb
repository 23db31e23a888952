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
        Return Get_Information_Schema("SELECT COUNT(*) AS `valor` FROM `information_schema`.`TABLES` WHERE `TABLE_SCHEMA` = ? AND `TABLE_NAME` = ?", Schema, Table) > 0
    End Function
    ''' <summary>Verdadeiro quando a tabela ou view tem a coluna.</summary>
    Public Function Valid_Column_Exists(ByVal Table As String, ByVal Column As String, ByVal Schema As String) As Boolean
        Return Get_Information_Schema("SELECT COUNT(*) AS `valor` FROM `information_schema`.`COLUMNS` WHERE `TABLE_SCHEMA` = ? AND `TABLE_NAME` = ? AND `COLUMN_NAME` = ?", Schema, Table, Column.Replace("`", "")) > 0
    End Function
    ''' <summary>O comentário da tabela (ex.: "Cadastro de Ponto Notável"); vazio quando não há.</summary>
    Public Function Get_Table_Comment(ByVal Table As String, ByVal Schema As String) As String
        Return Get_Information_Schema("SELECT `TABLE_COMMENT` AS `valor` FROM `information_schema`.`TABLES` WHERE `TABLE_SCHEMA` = ? AND `TABLE_NAME` = ?", Schema, Table).ToString
    End Function
    ''' <summary>
    ''' Nomes das tabelas do banco que contêm Contains e não contêm Not_Contains, em ordem
    ''' alfabética. Names_List (nomes separados por vírgula), quando informada, limita o
    ''' resultado às tabelas da lista. Sem nenhuma, devolve uma lista vazia.
    ''' </summary>
    Public Function Get_Tables_Name_Contains(ByVal Contains As String, ByVal Not_Contains As String, ByVal Names_List As String, ByVal Schema As String) As String()
        Dim llst_Names As New List(Of String)
        Dim llst_Filter As List(Of String) = Names_List.Split(","c).Select(Function(n) n.Replace("`", "").Trim.ToLower).Where(Function(n) n.Length > 0).ToList
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection,
            .CommandText = "SELECT `TABLE_NAME` FROM `information_schema`.`TABLES` WHERE `TABLE_SCHEMA` = ? AND `TABLE_NAME` LIKE CONCAT('%', ?, '%') AND (? = '' OR `TABLE_NAME` NOT LIKE CONCAT('%', ?, '%')) ORDER BY `TABLE_NAME`"}
        With lcmd.Parameters
            .Add(lcmd.CreateParameter("schema", ADODB.DataTypeEnum.adVarChar, , , Get_Schema(Schema)))
            .Add(lcmd.CreateParameter("contem", ADODB.DataTypeEnum.adVarChar, , , Contains))
            .Add(lcmd.CreateParameter("nao_contem", ADODB.DataTypeEnum.adVarChar, , , Not_Contains))
            .Add(lcmd.CreateParameter("nao_contem", ADODB.DataTypeEnum.adVarChar, , , Not_Contains))
        End With
        Dim lrst As ADODB.Recordset = lcmd.Execute()
        While Not lrst.EOF
            If llst_Filter.Count = 0 OrElse llst_Filter.Contains(lrst.Fields(0).Value.ToString.ToLower) Then llst_Names.Add(lrst.Fields(0).Value.ToString)
            lrst.MoveNext()
        End While
        Return llst_Names.ToArray
    End Function

    ''' <summary>O banco sem crases; vazio = banco da empresa.</summary>
    Private Function Get_Schema(ByVal Schema As String) As String
        Return IIf(Schema.Replace("`", "").Trim.Length = 0, Falcon_Sup.Clas_Main.Integracao.BD_Falcon, Schema).ToString.Replace("`", "")
    End Function

    ''' <summary>Primeiro valor da consulta ao dicionário (banco, tabela e o que mais vier); vazio quando não há.</summary>
    Private Function Get_Information_Schema(ByVal SQL As String, ByVal Schema As String, ByVal Table As String, ParamArray Values As String()) As Object
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection, .CommandText = SQL}
        lcmd.Parameters.Add(lcmd.CreateParameter("schema", ADODB.DataTypeEnum.adVarChar, , , Get_Schema(Schema)))
        lcmd.Parameters.Add(lcmd.CreateParameter("tabela", ADODB.DataTypeEnum.adVarChar, , , Table.Replace("`", "")))
        For Each lstr_Value As String In Values
            lcmd.Parameters.Add(lcmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, , , lstr_Value))
        Next
        Dim lrst As ADODB.Recordset = lcmd.Execute()
        If lrst.RecordCount > 0 Then Return lrst.Fields("valor").Value
        Return ""
    End Function
End Module
