Public Module Mod_Query
    ''' <summary>
    ''' Critério dos segmentos de rede que tocam o ponto notável: Position 1 ou 2 é a ponta do
    ''' segmento (`id_ponto_notavel_1` / `_2`); qualquer outro valor aceita as duas pontas.
    ''' </summary>
    Private Function Get_Criterion_Segment_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer) As String
        Select Case Position
            Case 1, 2
                Return "`id_ponto_notavel_" & Position & "` = " & Id_Notable_Point
            Case Else
                Return "(`id_ponto_notavel_1` = " & Id_Notable_Point & " OR `id_ponto_notavel_2` = " & Id_Notable_Point & ")"
        End Select
    End Function

    ''' <summary>
    ''' Primeiro valor positivo de Field nos segmentos de baixa tensão (Low_Voltage) ou de média e
    ''' baixa tensão que tocam o ponto notável e atendem o critério extra; 0 quando não há.
    ''' </summary>
    Private Function Get_Id_Flow_In_Notable_Point(ByVal Field As String, ByVal Id_Notable_Point As Long, ByVal Position As Integer, ByVal Criterion As String, ByVal Low_Voltage As Boolean) As Double
        Dim lstr_Criterion As String = Get_Criterion_Segment_Notable_Point(Id_Notable_Point, Position) & " AND `" & Field & "` > 0" & Criterion
        Dim ldbl_Id As Double = Falcon_Sup.Mod_Hand.Get_Value_Field_Table(Field, Clas_Objetos.CO_Table_Segmento_Baixa_Tensao, lstr_Criterion, 0, Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
        If ldbl_Id = 0 AndAlso Not Low_Voltage Then ldbl_Id = Falcon_Sup.Mod_Hand.Get_Value_Field_Table(Field, Clas_Objetos.CO_Table_Segmento_Media_Tensao, lstr_Criterion, 0, Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
        Return ldbl_Id
    End Function

    ''' <summary>Subestação que alimenta o ponto notável (pelos segmentos de rede ligados a ele); 0 quando não há.</summary>
    Public Function Get_Id_Substation_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer) As Double
        Return Get_Id_Flow_In_Notable_Point("id_subestacao", Id_Notable_Point, Position, "", False)
    End Function

    ''' <summary>Alimentador da subestação que chega ao ponto notável; 0 quando não há.</summary>
    Public Function Get_Id_Feeder_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer, ByVal Id_Substation As Long) As Double
        Return Get_Id_Flow_In_Notable_Point("id_alimentador", Id_Notable_Point, Position, " AND `id_subestacao` = " & Id_Substation, False)
    End Function

    ''' <summary>Unidade transformadora da rede de baixa tensão que chega ao ponto notável; 0 quando não há.</summary>
    Public Function Get_Id_Un_Transformer_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer, ByVal Id_Substation As Long, ByVal Id_Feeder As Long) As Double
        Return Get_Id_Flow_In_Notable_Point("id_un_transformador", Id_Notable_Point, Position, " AND `id_subestacao` = " & Id_Substation & " AND `id_alimentador` = " & Id_Feeder, True)
    End Function

    ''' <summary>Unidade seccionadora que protege a unidade transformadora; 0 quando não há.</summary>
    Public Function Get_Id_Un_Seccionador_In_Un_Transformer(ByVal Id_Un_Transformer As Long, ByVal Id_Substation As Long, ByVal Id_Feeder As Long) As Double
        Return Falcon_Sup.Mod_Hand.Get_Value_Field_Table("id", Clas_Objetos.CO_Table_Un_Seccionador, "`id_un_transformador` = " & Id_Un_Transformer, 0, Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
    End Function

    ''' <summary>Unidade seccionadora do segmento de média tensão que chega ao ponto notável; 0 quando não há.</summary>
    Public Function Get_Id_Un_Seccionador_In_Segment_Medium_Voltage_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer, ByVal Id_Substation As Long, ByVal Id_Feeder As Long) As Double
        Return Falcon_Sup.Mod_Hand.Get_Value_Field_Table("id_un_seccionador", Clas_Objetos.CO_Table_Segmento_Media_Tensao, Get_Criterion_Segment_Notable_Point(Id_Notable_Point, Position) & " AND `id_un_seccionador` > 0 AND `id_subestacao` = " & Id_Substation & " AND `id_alimentador` = " & Id_Feeder, 0, Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
    End Function

    ''' <summary>
    ''' Preenche o grupo (Group = CO_Rule_GroupBox_Old/New) do formulário com o ponto notável Id:
    ''' Txt_Id/Sg/Ds_Ponto_Notavel_[Group], Txt_Id/Sg/Ds_Regiao_[Group] e Dtp_Dt_Instalacao_[Group].
    ''' Ponto não cadastrado deixa o código e limpa os demais campos.
    ''' </summary>
    Public Sub Set_FromTo_Notable_Point(ByVal Form As Form, ByVal Id As Double, ByVal Group As String)
        Dim lcmd_Point As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection, .CommandText = "SELECT `sigla`, `descricao`, `id_regiao`, `sg_regiao`, `ds_regiao`, `dt_instalacao` FROM `" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon.Replace("`", "") & "`.`" & Clas_Objetos.CO_View_Ponto_Notavel & "` WHERE `id` = ?"}
        lcmd_Point.Parameters.Add(lcmd_Point.CreateParameter("id", ADODB.DataTypeEnum.adDouble, , , Id))
        Dim lrst_Point As ADODB.Recordset = lcmd_Point.Execute()
        Dim lbln_Found As Boolean = lrst_Point.RecordCount > 0
        Set_Text_Control(Form, "Txt_Id_Ponto_Notavel_" & Group, Id)
        ' Campo do ponto notável e o controle que o mostra.
        Dim larr_Fields(,) As String = {{"sigla", "Txt_Sg_Ponto_Notavel"}, {"descricao", "Txt_Ds_Ponto_Notavel"}, {"id_regiao", "Txt_Id_Regiao"}, {"sg_regiao", "Txt_Sg_Regiao"}, {"ds_regiao", "Txt_Ds_Regiao"}}
        For lint_Index As Integer = 0 To larr_Fields.GetUpperBound(0)
            Set_Text_Control(Form, larr_Fields(lint_Index, 1) & "_" & Group, If(lbln_Found, lrst_Point.Fields(larr_Fields(lint_Index, 0)).Value, ""))
        Next
        For Each lctr_Date As Control In Form.Controls.Find("Dtp_Dt_Instalacao_" & Group, True)
            If lbln_Found AndAlso Not IsDBNull(lrst_Point.Fields("dt_instalacao").Value) Then CType(lctr_Date, DateTimePicker).Value = lrst_Point.Fields("dt_instalacao").Value
        Next
    End Sub

    ''' <summary>Escreve o valor (nulo vira "") no Text dos controles com esse nome.</summary>
    Private Sub Set_Text_Control(ByVal Form As Form, ByVal Name As String, ByVal Value As Object)
        For Each lctr_Control As Control In Form.Controls.Find(Name, True)
            lctr_Control.Text = IIf(IsDBNull(Value), "", Value).ToString
        Next
    End Sub

    ''' <summary>
    ''' Transfere o ponto de iluminação Id do ponto notável Id_Old para Id_New, com o fluxo elétrico
    ''' do destino. Verdadeiro quando o registro foi transferido.
    ''' </summary>
    Public Function Trf_Notable_Point_Lighting_Point(ByVal Id_Old As Double, ByVal Id_New As Double, ByVal Id As Double, ByVal Id_Substation As Double, ByVal Id_Feeder As Double, ByVal Id_Un_Transformer As Double) As Boolean
        Return Trf_Notable_Point_Load(Clas_Objetos.CO_Table_Ponto_Iluminacao, "", New Object() {Id_New, Id_Substation, Id_Feeder, Id_Un_Transformer, Id, Id_Old})
    End Function

    ''' <summary>
    ''' Transfere a unidade consumidora Id do ponto notável Id_Old para Id_New, com o fluxo elétrico
    ''' do destino (inclusive a unidade seccionadora). Verdadeiro quando o registro foi transferido.
    ''' </summary>
    Public Function Trf_Notable_Point_Consumer_Unit(ByVal Id_Old As Double, ByVal Id_New As Double, ByVal Id As Double, ByVal Id_Substation As Double, ByVal Id_Feeder As Double, ByVal Id_Un_Seccionador As Double, ByVal Id_Un_Transformer As Double) As Boolean
        Return Trf_Notable_Point_Load(Clas_Objetos.CO_Table_Un_Consumidor, ", `id_un_seccionador` = ?", New Object() {Id_New, Id_Substation, Id_Feeder, Id_Un_Transformer, Id_Un_Seccionador, Id, Id_Old})
    End Function

    ''' <summary>UPDATE da transferência: os valores vão na ordem dos "?" (destino, fluxo, [seccionadora], id, origem).</summary>
    Private Function Trf_Notable_Point_Load(ByVal Table As String, ByVal Extra_Fields As String, ByVal Values As Object()) As Boolean
        Dim lobj_Affected As Object = 0
        Dim lcmd_Transfer As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection, .CommandText = "UPDATE `" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon.Replace("`", "") & "`.`" & Table & "` SET `id_ponto_notavel` = ?, `id_subestacao` = ?, `id_alimentador` = ?, `id_un_transformador` = ?" & Extra_Fields & " WHERE `id` = ? AND `id_ponto_notavel` = ?"}
        For Each lobj_Value As Object In Values
            lcmd_Transfer.Parameters.Add(lcmd_Transfer.CreateParameter("", ADODB.DataTypeEnum.adDouble, , , lobj_Value))
        Next
        Try
            lcmd_Transfer.Execute(lobj_Affected)
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        End Try
        Return CLng(lobj_Affected) > 0
    End Function
    ''' <summary>
    ''' Busca a requisição Id do almoxarifado (saida) e preenche os campos da requisição do
    ''' formulário (Txt_Id_Saida_Almox, Txt_Ds_Saida_Almox, datas de requisição e saída, ordem,
    ''' sub-ordem e tipo). Quando não encontra, o código volta a 0 e os campos ficam vazios.
    ''' </summary>
    Public Sub Set_Dmv_Requisicao_Almoxarifado(ByVal Form As Form, ByVal Id As Double, ByVal Sequencia_Os As Double, ByVal Protocolo As Double, ByVal Sub_Protocolo As Integer, ByVal Flag As Boolean, ByVal Text As String)
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection,
            .CommandText = "SELECT * FROM `" & Falcon_Sup.Clas_Main.Integracao.BD_Almox.Replace("`", "") & "`.`saida` WHERE `id` = ?"}
        lcmd.Parameters.Add(lcmd.CreateParameter("id", ADODB.DataTypeEnum.adDouble, , , Id))
        Dim lrst As ADODB.Recordset = lcmd.Execute()
        Dim lstr_Fields As String() = {"descricao", "dt_requisicao", "dt_saida", "ordem", "sub_ordem", "tipo_ordem"}
        Dim lstr_Controls As String() = {"Txt_Ds_Saida_Almox", "Txt_Data_Requisicao_Almox", "Txt_Data_Saida_Almox", "Txt_Ordem_Saida_Almox", "Txt_Sub_Ordem_Saida_Almox", "Txt_Tipo_Ordem_Saida_Almox"}
        If lrst.RecordCount > 0 Then
            Clas_Objetos.Set_Value_Field_Id(Form, "Txt_Id_Saida_Almox", lrst.Fields("id").Value)
            Clas_Objetos.Set_Value_Field_Id(Form, "Txt_Id_Ordem_Saida_Almox", lrst.Fields("id_ordem").Value)
            For lint_Idx As Integer = 0 To lstr_Fields.Length - 1
                Dim lobj_Value As Object = lrst.Fields(lstr_Fields(lint_Idx)).Value
                If IsDBNull(lobj_Value) Then lobj_Value = ""
                If TypeOf lobj_Value Is Date Then lobj_Value = Format(lobj_Value, "dd/MM/yyyy")
                Clas_Objetos.Set_Value_Field_Value_String(Form, lstr_Controls(lint_Idx), lobj_Value)
            Next
        Else
            Clas_Objetos.Set_Value_Field_Id(Form, "Txt_Id_Saida_Almox", 0)
            Clas_Objetos.Set_Value_Field_Id(Form, "Txt_Id_Ordem_Saida_Almox", 0)
            For Each lstr_Control As String In lstr_Controls
                Clas_Objetos.Set_Value_Field_Value_String(Form, lstr_Control, "")
            Next
        End If
    End Sub
    ''' <summary>
    ''' Junta dois segmentos de média tensão: o segmento 2 passa a ir do ponto Id_Pnt_2_1 (fonte,
    ''' com as suas coordenadas F_) ao ponto Id_Pnt_1_2 (carga, com as coordenadas S_ do segmento 1)
    ''' com os totais informados, e o segmento 1 é apagado. As coordenadas recebidas são as do ponto
    ''' comum e não são gravadas. Verdadeiro quando tudo foi gravado.
    ''' </summary>
    Public Function Join_Segment_Medium_Voltage(ByVal Id_Segment_2 As Double, ByVal Id_Pnt_2_1 As Double, ByVal F_Nox_1_1 As Double, ByVal F_Noy_1_1 As Double, ByVal Id_Pnt_1_2 As Double, ByVal S_Nox_2_1 As Double, ByVal S_Noy_2_1 As Double, ByVal Id_Segment_1 As Double, ByVal Vl_Comprimento As Double, ByVal Vl_Total_Comprimento As Double, ByVal Vl_Comprimento_Extra As Double, ByVal Vl_Total_Kg_Fase As Double, ByVal Vl_Total_Kg_Neutro As Double) As Boolean
        Return Join_Segment(Falcon_Dic.Clas_Objetos.CO_Table_Segmento_Media_Tensao, Id_Segment_2, Id_Pnt_2_1, Id_Pnt_1_2, Id_Segment_1, Vl_Comprimento, Vl_Total_Comprimento, Vl_Comprimento_Extra, Vl_Total_Kg_Fase, Vl_Total_Kg_Neutro)
    End Function
    ''' <summary>O mesmo que Join_Segment_Medium_Voltage, para os segmentos de baixa tensão.</summary>
    Public Function Join_Segment_Lower_Voltage(ByVal Id_Segment_2 As Double, ByVal Id_Pnt_2_1 As Double, ByVal F_Nox_1_1 As Double, ByVal F_Noy_1_1 As Double, ByVal Id_Pnt_1_2 As Double, ByVal S_Nox_2_1 As Double, ByVal S_Noy_2_1 As Double, ByVal Id_Segment_1 As Double, ByVal Vl_Comprimento As Double, ByVal Vl_Total_Comprimento As Double, ByVal Vl_Comprimento_Extra As Double, ByVal Vl_Total_Kg_Fase As Double, ByVal Vl_Total_Kg_Neutro As Double) As Boolean
        Return Join_Segment(Falcon_Dic.Clas_Objetos.CO_Table_Segmento_Baixa_Tensao, Id_Segment_2, Id_Pnt_2_1, Id_Pnt_1_2, Id_Segment_1, Vl_Comprimento, Vl_Total_Comprimento, Vl_Comprimento_Extra, Vl_Total_Kg_Fase, Vl_Total_Kg_Neutro)
    End Function
    ''' <summary>
    ''' Divide o segmento de média tensão no ponto notável: o segmento passa a terminar no ponto e
    ''' um segmento novo, cópia dele, vai do ponto à carga original. O ponto fica no meio do
    ''' segmento e comprimentos e pesos se dividem ao meio. Verdadeiro quando tudo foi gravado.
    ''' </summary>
    Public Function Divide_Segmento_Media_Tensao(ByVal Id_Segment As Double, ByVal Id_Notable_Point As Double) As Boolean
        Return Divide_Segment(Falcon_Dic.Clas_Objetos.CO_Table_Segmento_Media_Tensao, Id_Segment, Id_Notable_Point)
    End Function
    ''' <summary>O mesmo que Divide_Segmento_Media_Tensao, para os segmentos de baixa tensão.</summary>
    Public Function Divide_Segmento_Baixa_Tensao(ByVal Id_Segment As Double, ByVal Id_Notable_Point As Double) As Boolean
        Return Divide_Segment(Falcon_Dic.Clas_Objetos.CO_Table_Segmento_Baixa_Tensao, Id_Segment, Id_Notable_Point)
    End Function

#Region "Segmentos condutores"

    Private Function Join_Segment(ByVal Table As String, ByVal Id_Segment_2 As Double, ByVal Id_Pnt_2_1 As Double, ByVal Id_Pnt_1_2 As Double, ByVal Id_Segment_1 As Double, ByVal Vl_Comprimento As Double, ByVal Vl_Total_Comprimento As Double, ByVal Vl_Comprimento_Extra As Double, ByVal Vl_Total_Kg_Fase As Double, ByVal Vl_Total_Kg_Neutro As Double) As Boolean
        Dim lstr_Table As String = "`" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon & "`.`" & Table & "`"
        Try
            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("START TRANSACTION")
            If Execute_Command("UPDATE " & lstr_Table & " AS `s2` JOIN " & lstr_Table & " AS `s1` ON `s1`.`id` = ? SET `s2`.`id_ponto_notavel_1` = ?, `s2`.`id_ponto_notavel_2` = ?, `s2`.`s_nox` = `s1`.`s_nox`, `s2`.`s_noy` = `s1`.`s_noy`, `s2`.`vl_comprimento` = ?, `s2`.`vl_total_comprimento` = ?, `s2`.`vl_comprimento_extra` = ?, `s2`.`vl_total_kg_fase` = ?, `s2`.`vl_total_kg_neutro` = ? WHERE `s2`.`id` = ?",
                               Id_Segment_1, Id_Pnt_2_1, Id_Pnt_1_2, Vl_Comprimento, Vl_Total_Comprimento, Vl_Comprimento_Extra, Vl_Total_Kg_Fase, Vl_Total_Kg_Neutro, Id_Segment_2) = 1 AndAlso
               Execute_Command("DELETE FROM " & lstr_Table & " WHERE `id` = ?", Id_Segment_1) = 1 Then
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("COMMIT")
                Return True
            End If
            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("ROLLBACK")
        Catch ex As Exception
            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("ROLLBACK")
        End Try
        Return False
    End Function

    Private Function Divide_Segment(ByVal Table As String, ByVal Id_Segment As Double, ByVal Id_Notable_Point As Double) As Boolean
        Dim lstr_Table As String = "`" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon & "`.`" & Table & "`"
        Dim lstr_Halves As String = "`vl_comprimento` = `vl_comprimento` / 2, `vl_total_comprimento` = `vl_total_comprimento` / 2, `vl_comprimento_extra` = `vl_comprimento_extra` / 2, `vl_total_kg_fase` = `vl_total_kg_fase` / 2, `vl_total_kg_neutro` = `vl_total_kg_neutro` / 2"
        Try
            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("START TRANSACTION")
            ' A cópia é feita numa tabela temporária, assim leva todas as colunas do segmento.
            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("DROP TEMPORARY TABLE IF EXISTS `tmp_divide_segmento`")
            Execute_Command("CREATE TEMPORARY TABLE `tmp_divide_segmento` AS SELECT * FROM " & lstr_Table & " WHERE `id` = ?", Id_Segment)
            Execute_Command("UPDATE `tmp_divide_segmento` SET `id` = (SELECT MAX(`id`) + 1 FROM " & lstr_Table & "), `id_ponto_notavel_1` = ?, `f_nox` = (`f_nox` + `s_nox`) / 2, `f_noy` = (`f_noy` + `s_noy`) / 2, " & lstr_Halves, Id_Notable_Point)
            If Execute_Command("UPDATE " & lstr_Table & " SET `id_ponto_notavel_2` = ?, `s_nox` = (`f_nox` + `s_nox`) / 2, `s_noy` = (`f_noy` + `s_noy`) / 2, " & lstr_Halves & " WHERE `id` = ?", Id_Notable_Point, Id_Segment) = 1 AndAlso
               Execute_Command("INSERT INTO " & lstr_Table & " SELECT * FROM `tmp_divide_segmento`") = 1 Then
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("COMMIT")
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("DROP TEMPORARY TABLE IF EXISTS `tmp_divide_segmento`")
                Return True
            End If
            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("ROLLBACK")
        Catch ex As Exception
            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("ROLLBACK")
        End Try
        Return False
    End Function

    ''' <summary>Executa o comando com os valores nos "?", em ordem; devolve os registros afetados.</summary>
    Private Function Execute_Command(ByVal SQL As String, ParamArray Values As Object()) As Integer
        Dim lobj_Affected As Object = 0
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection, .CommandText = SQL}
        For Each lobj_Value As Object In Values
            lcmd.Parameters.Add(lcmd.CreateParameter("valor", ADODB.DataTypeEnum.adDouble, , , lobj_Value))
        Next
        lcmd.Execute(lobj_Affected)
        Return CInt(lobj_Affected)
    End Function

#End Region
End Module
