Public Class Clas_PreDef_Df
    ''' <summary>
    ''' Campos padrão de movimentação para o fim de um INSERT/UPDATE ... SET: quem alterou o
    ''' registro (Usuario.Id) e quando. Alias_Name = apelido da tabela, que qualifica as colunas; Prefix =
    ''' prefixo dos nomes das colunas. Começa com ", ", para vir logo depois do último campo.
    ''' </summary>
    Public Shared Function Set_User_Table_Name(ByVal Alias_Name As String, ByVal Prefix As String) As String
        Dim lstr_Alias As String = If(Alias_Name.Trim = "", "", "`" & Alias_Name.Replace("`", "") & "`.")
        Return ", " & lstr_Alias & "`" & Prefix & "id_usuario` = " & Falcon_Sup.Clas_Main.Usuario.Id &
               ", " & lstr_Alias & "`" & Prefix & "dt_ultima_movimentacao` = CURRENT_TIMESTAMP()"
    End Function
End Class
