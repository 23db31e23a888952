Public Module Mod_Business_Rules
    ''' <summary>
    ''' Critério das O.S. comerciais abertas (sem data de encerramento), com as colunas
    ''' prefixadas por Alias_Name & "_" (`os_dt_encerramento`).
    ''' </summary>
    Public Function Get_Criterion_Default_OrderService_Commercial_Open(ByVal Alias_Name As String) As String
        Return "`" & Alias_Name & "_dt_encerramento` IS NULL"
    End Function
    ''' <summary>Critério das cargas (unidades consumidoras, pontos de iluminação) ligadas ao ponto notável.</summary>
    Public Function Get_Criterion_Id_Un_Consumer_Id_Notable_Point(ByVal Id As Double) As String
        Return "`id_ponto_notavel` = " & Id
    End Function
    ''' <summary>Critério dos itens (saida_det) da requisição do almoxarifado Id.</summary>
    Public Function Get_Criterion_Out_Details_Warehouse(ByVal Id As Double) As String
        Return "`id_saida` = " & Falcon_Sup.Clas_Main.Set_Double_MySql(Id)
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
    ''' <summary>
    ''' Regra da transferência de cargas entre pontos notáveis: os dois pontos precisam estar
    ''' cadastrados. Devolve "" quando a transferência pode ser feita, senão a mensagem a mostrar.
    ''' Criterion ("`id` IN(...)") traz as unidades da tela; a regra não depende delas.
    ''' </summary>
    Public Function IsValid_Trf_Consumer_Unit_Notable_Point_Structure(ByVal Id_New As Double, ByVal Id_Old As Double, ByVal Criterion As String) As String
        If Falcon_Sup.Mod_Hand.Get_Count_Registry_Table(Clas_Objetos.CO_Table_Ponto_Notavel, "`id` = " & Id_Old, Falcon_Sup.Clas_Main.Integracao.BD_Falcon) = 0 Then
            Return "O ponto notável origem não está cadastrado!"
        End If
        If Falcon_Sup.Mod_Hand.Get_Count_Registry_Table(Clas_Objetos.CO_Table_Ponto_Notavel, "`id` = " & Id_New, Falcon_Sup.Clas_Main.Integracao.BD_Falcon) = 0 Then
            Return "O ponto notável destino não está cadastrado!"
        End If
        Return ""
    End Function
End Module
