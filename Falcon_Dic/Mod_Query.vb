Public Module Mod_Query
    Public Function Get_Id_Substation_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer) As Double
        Return 0
    End Function
    Public Function Get_Id_Feeder_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer, ByVal Id_Substation As Long) As Double
        Return 0
    End Function
    Public Function Get_Id_Un_Transformer_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer, ByVal Id_Substation As Long, ByVal Id_Feeder As Long) As Double
        Return 0
    End Function
    Public Function Get_Id_Un_Seccionador_In_Un_Transformer(ByVal Id_Un_Transformer As Long, ByVal Id_Substation As Long, ByVal Id_Feeder As Long) As Double
        Return 0
    End Function
    Public Function Get_Id_Un_Seccionador_In_Segment_Medium_Voltage_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer, ByVal Id_Substation As Long, ByVal Id_Feeder As Long) As Double
        Return 0
    End Function
    Public Sub Set_FromTo_Notable_Point(ByVal Form As Form, ByVal Id As Double, ByVal Group As String)
    End Sub
    Public Function Trf_Notable_Point_Lighting_Point(ByVal Id_Old As Double, ByVal Id_New As Double, ByVal Id As Double, ByVal Id_Substation As Double, ByVal Id_Feeder As Double, ByVal Id_Un_Transformer As Double) As Boolean
        Return False
    End Function
    Public Function Trf_Notable_Point_Consumer_Unit(ByVal Id_Old As Double, ByVal Id_New As Double, ByVal Id As Double, ByVal Id_Substation As Double, ByVal Id_Feeder As Double, ByVal Id_Un_Seccionador As Double, ByVal Id_Un_Transformer As Double) As Boolean
        Return False
    End Function
    Public Sub Set_Dmv_Requisicao_Almoxarifado(ByVal Form As Form, ByVal Id As Double, ByVal Sequencia_Os As Double, ByVal Protocolo As Double, ByVal Sub_Protocolo As Integer, ByVal Flag As Boolean, ByVal Text As String)
    End Sub
    ''' <summary>
    ''' Junta dois segmentos de média tensão: o segmento 2 passa a ir do ponto Id_Pnt_2_1 (fonte,
    ''' coordenadas F_) ao ponto Id_Pnt_1_2 (carga, coordenadas S_) com os totais informados, e o
    ''' segmento 1 é apagado. Verdadeiro quando tudo foi gravado.
    ''' </summary>
    Public Function Join_Segment_Medium_Voltage(ByVal Id_Segment_2 As Double, ByVal Id_Pnt_2_1 As Double, ByVal F_Nox_1_1 As Double, ByVal F_Noy_1_1 As Double, ByVal Id_Pnt_1_2 As Double, ByVal S_Nox_2_1 As Double, ByVal S_Noy_2_1 As Double, ByVal Id_Segment_1 As Double, ByVal Vl_Comprimento As Double, ByVal Vl_Total_Comprimento As Double, ByVal Vl_Comprimento_Extra As Double, ByVal Vl_Total_Kg_Fase As Double, ByVal Vl_Total_Kg_Neutro As Double) As Boolean
        Return Join_Segment(Falcon_Dic.Clas_Objetos.CO_Table_Segmento_Media_Tensao, Id_Segment_2, Id_Pnt_2_1, F_Nox_1_1, F_Noy_1_1, Id_Pnt_1_2, S_Nox_2_1, S_Noy_2_1, Id_Segment_1, Vl_Comprimento, Vl_Total_Comprimento, Vl_Comprimento_Extra, Vl_Total_Kg_Fase, Vl_Total_Kg_Neutro)
    End Function
    ''' <summary>O mesmo que Join_Segment_Medium_Voltage, para os segmentos de baixa tensão.</summary>
    Public Function Join_Segment_Lower_Voltage(ByVal Id_Segment_2 As Double, ByVal Id_Pnt_2_1 As Double, ByVal F_Nox_1_1 As Double, ByVal F_Noy_1_1 As Double, ByVal Id_Pnt_1_2 As Double, ByVal S_Nox_2_1 As Double, ByVal S_Noy_2_1 As Double, ByVal Id_Segment_1 As Double, ByVal Vl_Comprimento As Double, ByVal Vl_Total_Comprimento As Double, ByVal Vl_Comprimento_Extra As Double, ByVal Vl_Total_Kg_Fase As Double, ByVal Vl_Total_Kg_Neutro As Double) As Boolean
        Return Join_Segment(Falcon_Dic.Clas_Objetos.CO_Table_Segmento_Baixa_Tensao, Id_Segment_2, Id_Pnt_2_1, F_Nox_1_1, F_Noy_1_1, Id_Pnt_1_2, S_Nox_2_1, S_Noy_2_1, Id_Segment_1, Vl_Comprimento, Vl_Total_Comprimento, Vl_Comprimento_Extra, Vl_Total_Kg_Fase, Vl_Total_Kg_Neutro)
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

    Private Function Join_Segment(ByVal Table As String, ByVal Id_Segment_2 As Double, ByVal Id_Pnt_2_1 As Double, ByVal F_Nox_1_1 As Double, ByVal F_Noy_1_1 As Double, ByVal Id_Pnt_1_2 As Double, ByVal S_Nox_2_1 As Double, ByVal S_Noy_2_1 As Double, ByVal Id_Segment_1 As Double, ByVal Vl_Comprimento As Double, ByVal Vl_Total_Comprimento As Double, ByVal Vl_Comprimento_Extra As Double, ByVal Vl_Total_Kg_Fase As Double, ByVal Vl_Total_Kg_Neutro As Double) As Boolean
        Dim lstr_Table As String = "`" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon & "`.`" & Table & "`"
        Try
            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("START TRANSACTION")
            If Execute_Command("UPDATE " & lstr_Table & " SET `id_ponto_notavel_1` = ?, `f_nox` = ?, `f_noy` = ?, `id_ponto_notavel_2` = ?, `s_nox` = ?, `s_noy` = ?, `vl_comprimento` = ?, `vl_total_comprimento` = ?, `vl_comprimento_extra` = ?, `vl_total_kg_fase` = ?, `vl_total_kg_neutro` = ? WHERE `id` = ?",
                               Id_Pnt_2_1, F_Nox_1_1, F_Noy_1_1, Id_Pnt_1_2, S_Nox_2_1, S_Noy_2_1, Vl_Comprimento, Vl_Total_Comprimento, Vl_Comprimento_Extra, Vl_Total_Kg_Fase, Vl_Total_Kg_Neutro, Id_Segment_2) = 1 AndAlso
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
