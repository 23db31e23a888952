Public Class Clas_PreDef_Df
    ''' <summary>
    ''' Campos padrão de movimentação para o fim de um INSERT/UPDATE ... SET: quem alterou o
    ''' registro (Usuario.Id) e quando. A = apelido da tabela, que qualifica as colunas; B =
    ''' prefixo dos nomes das colunas. Começa com ", ", para vir logo depois do último campo.
    ''' </summary>
    Public Shared Function Set_User_Table_Name(ByVal A As String, ByVal B As String) As String
        Dim lstr_Alias As String = If(A.Trim = "", "", "`" & A.Replace("`", "") & "`.")
        Return ", " & lstr_Alias & "`" & B & "id_usuario` = " & Falcon_Sup.Clas_Main.Usuario.Id &
               ", " & lstr_Alias & "`" & B & "dt_ultima_movimentacao` = CURRENT_TIMESTAMP()"
    End Function
End Class
