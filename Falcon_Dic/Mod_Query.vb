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
    Public Function Join_Segment_Medium_Voltage(ByVal Id_Segment_2 As Double, ByVal Id_Pnt_2_1 As Double, ByVal F_Nox_1_1 As Double, ByVal F_Noy_1_1 As Double, ByVal Id_Pnt_1_2 As Double, ByVal S_Nox_2_1 As Double, ByVal S_Noy_2_1 As Double, ByVal Id_Segment_1 As Double, ByVal Vl_Comprimento As Double, ByVal Vl_Total_Comprimento As Double, ByVal Vl_Comprimento_Extra As Double, ByVal Vl_Total_Kg_Fase As Double, ByVal Vl_Total_Kg_Neutro As Double) As Boolean
        Return False
    End Function
    Public Function Join_Segment_Lower_Voltage(ByVal Id_Segment_2 As Double, ByVal Id_Pnt_2_1 As Double, ByVal F_Nox_1_1 As Double, ByVal F_Noy_1_1 As Double, ByVal Id_Pnt_1_2 As Double, ByVal S_Nox_2_1 As Double, ByVal S_Noy_2_1 As Double, ByVal Id_Segment_1 As Double, ByVal Vl_Comprimento As Double, ByVal Vl_Total_Comprimento As Double, ByVal Vl_Comprimento_Extra As Double, ByVal Vl_Total_Kg_Fase As Double, ByVal Vl_Total_Kg_Neutro As Double) As Boolean
        Return False
    End Function
    Public Function Divide_Segmento_Media_Tensao(ByVal Id_Segment As Double, ByVal Id_Notable_Point As Double) As Boolean
        Return False
    End Function
    Public Function Divide_Segmento_Baixa_Tensao(ByVal Id_Segment As Double, ByVal Id_Notable_Point As Double) As Boolean
        Return False
    End Function
End Module
