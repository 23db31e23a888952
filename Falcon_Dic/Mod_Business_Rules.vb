Public Module Mod_Business_Rules
    Public Function Get_Criterion_Default_OrderService_Commercial_Open(ByVal Alias_Name As String) As String
        Return ""
    End Function
    Public Function Get_Criterion_Id_Un_Consumer_Id_Notable_Point(ByVal Id As Double) As String
        Return ""
    End Function
    Public Function Get_Criterion_Out_Details_Warehouse(ByVal Id As Double) As String
        Return ""
    End Function
    Public Const Message_Notable_Point_Not_Segment_Medium_Voltage As String = "O ponto notável informado já pertence a um segmento de média tensão!"
    Public Const Message_Notable_Point_Not_Segment_Low_Voltage As String = "O ponto notável informado já pertence a um segmento de baixa tensão!"
    ''' <summary>
    ''' Regra da divisão de segmento: o novo ponto notável não pode ser ponta de nenhum segmento de
    ''' média tensão (Criterion, quando informado, restringe os segmentos considerados).
    ''' </summary>
    Public Function IsValid_Notable_Point_Not_Segment_Medium_Voltage(ByVal Id_Notable_Point As Double, ByVal Criterion As String) As Boolean
        Return Not Valid_Notable_Point_In_Segment(Falcon_Dic.Clas_Objetos.CO_Table_Segmento_Media_Tensao, Id_Notable_Point, Criterion)
    End Function
    ''' <summary>A mesma regra para os segmentos de baixa tensão.</summary>
    Public Function IsValid_Notable_Point_Not_Segment_Low_Voltage(ByVal Id_Notable_Point As Double, ByVal Criterion As String) As Boolean
        Return Not Valid_Notable_Point_In_Segment(Falcon_Dic.Clas_Objetos.CO_Table_Segmento_Baixa_Tensao, Id_Notable_Point, Criterion)
    End Function
    ''' <summary>Verdadeiro quando algum segmento da tabela começa ou termina no ponto notável.</summary>
    Private Function Valid_Notable_Point_In_Segment(ByVal Table As String, ByVal Id_Notable_Point As Double, ByVal Criterion As String) As Boolean
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection,
            .CommandText = "SELECT COUNT(*) AS `qtde` FROM `" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon & "`.`" & Table & "` WHERE (`id_ponto_notavel_1` = ? OR `id_ponto_notavel_2` = ?)" & IIf(Criterion.Trim.Length > 0, " AND " & Criterion, "")}
        lcmd.Parameters.Add(lcmd.CreateParameter("ponto_1", ADODB.DataTypeEnum.adDouble, , , Id_Notable_Point))
        lcmd.Parameters.Add(lcmd.CreateParameter("ponto_2", ADODB.DataTypeEnum.adDouble, , , Id_Notable_Point))
        Return CLng(lcmd.Execute().Fields("qtde").Value) > 0
    End Function
    Public Function IsValid_Trf_Consumer_Unit_Notable_Point_Structure(ByVal Id_New As Double, ByVal Id_Old As Double, ByVal Criterion As String) As String
        Return ""
    End Function
End Module
