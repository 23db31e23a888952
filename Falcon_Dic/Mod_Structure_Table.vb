Public Class Str_Structure_Table
    Public Istr_Table_Name As String, Istr_Column_Name As String
End Class

Public Module Mod_Structure_Table
    Public Table_Structure As New List(Of Str_Structure_Table)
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
