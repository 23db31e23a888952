Public Class Clas_Objetos
    Public Const CO_Form_List_Prefix As String = "Frm_List"
    Public Const CO_TextBox_Id As String = "Txt_Id"
    Public Const CO_Button_Search As String = "Btn_Localiza"
    Public Const CO_Method_Button_Search_Sub_Tables As String = "Btn_Localiza_Sub_Tabelas_Click"
    Public Const CO_Method_Search_Default As String = "Localizar"
    Public Const CO_Navigate_Broad As String = ""
    Public Const CO_Rule_GroupBox_New As String = "New"
    Public Const CO_Rule_GroupBox_Old As String = "Old"
    Public Const CO_Table_Configuracoes As String = "configuracoes"
    Public Const CO_Table_Out_Details_Warehouse As String = "saida_det"
    Public Const CO_Table_Alimentador As String = "alimentador", CO_Table_Subestacao As String = "subestacao", CO_Table_Ponto_Notavel As String = "ponto_notavel"
    Public Const CO_Table_Un_Seccionador As String = "un_seccionador", CO_Table_Un_Transformador As String = "un_transformador", CO_Table_Un_Consumidor As String = "un_consumidor"
    Public Const CO_Table_Ponto_Iluminacao As String = "ponto_iluminacao", CO_Table_Ramal_Ligacao As String = "ramal_ligacao", CO_Table_Segmento_Baixa_Tensao As String = "segmento_baixa_tensao"
    Public Const CO_Table_Segmento_Media_Tensao As String = "segmento_media_tensao", CO_Table_Un_Compensador_Reativo As String = "un_compensador_reativo"
    Public Const CO_Table_Eq_Transformador As String = "eq_transformador", CO_Table_Eq_Seccionador As String = "eq_seccionador"
    Public Const CO_View_Un_Consumidor As String = "vw_un_consumidor", CO_View_Ponto_Iluminacao As String = "vw_ponto_iluminacao", CO_View_Ramal_Ligacao As String = "vw_ramal_ligacao"
    Public Const CO_View_Segmento_Baixa_Tensao As String = "vw_segmento_baixa_tensao", CO_View_Eq_Transformador As String = "vw_eq_transformador", CO_View_Un_Seccionador As String = "vw_un_seccionador"
    Public Const CO_View_Eq_Seccionador As String = "vw_eq_seccionador", CO_View_Un_Compensador_Reativo As String = "vw_un_compensador_reativo", CO_View_Ponto_Notavel As String = "vw_ponto_notavel"
    Public Const CO_Column_Id_Un_Transformador As String = "id_un_transformador", CO_Column_Id_Tipo_Fase_Conexao As String = "id_tipo_fase_conexao", CO_Column_Id_Segmento_Condutor As String = "id_segmento_condutor"
    Public Const CO_Column_Id_Material_Almox_Fase As String = "id_material_almox_fase", CO_Column_Id_Material_Almox_Neutro As String = "id_material_almox_neutro"
    Public Const CO_Column_Id_Ponto_Notavel_1 As String = "id_ponto_notavel_1", CO_Column_Id_Ponto_Notavel_2 As String = "id_ponto_notavel_2"
    Public Shared ReadOnly Property CO_Criterion_Setting_Parameters_Acess As String
        Get
            Return ""
        End Get
    End Property
    Public Shared Function CO_Criterio_Setting_Parameters_Filter(ByVal Criterion As String) As String
        Return ""
    End Function
    Public Shared Function Get_Fields_Control(ByVal Form As Control, ByVal Table As String, ByVal Value As Integer, ByVal Text As String, ByVal Flag As Boolean) As Control()
        Return Nothing
    End Function
    Public Shared Sub Search_Sub_Table_Click(ByVal Form As Form, ByVal Button As Button, ByVal A As String, ByVal B As String, ByVal C As String, ByVal Flag As Boolean)
    End Sub
    Public Shared Sub Set_Format_Field_Decimal(ByVal Form As Control, ByVal Table As String)
    End Sub
    Public Shared Sub Set_Value_Field_Id(ByVal Form As Form, ByVal Field As String, ByVal Value As Double)
    End Sub
    Public Shared Sub Set_Value_Field_Value_String(ByVal Form As Form, ByVal Field As String, ByVal Value As String)
    End Sub
    ''' <summary>
    ''' Escreve o valor no campo de mesmo nome do formulário, com as casas decimais da Tag do
    ''' campo ("14;3" = 3 casas); sem Tag, o número vai como está.
    ''' </summary>
    Public Shared Sub Set_Value_Field_Value_Decimal(ByVal Form As Form, ByVal Field As String, ByVal Value As Double)
        Dim lctl As Control = Form.Controls.Find(Field, True).FirstOrDefault
        If lctl Is Nothing Then Exit Sub
        If lctl.Tag IsNot Nothing AndAlso lctl.Tag.ToString.Contains(";") Then
            lctl.Text = Format(Value, "0." & New String("0"c, CInt(Split(lctl.Tag.ToString, ";")(1))))
        Else
            lctl.Text = Value.ToString
        End If
    End Sub
    ''' <summary>O texto do campo de mesmo nome do formulário; vazio quando o campo não existe.</summary>
    Public Shared Function Get_Value_Field(ByVal Form As Form, ByVal Field As String) As Object
        Dim lctl As Control = Form.Controls.Find(Field, True).FirstOrDefault
        Return If(lctl Is Nothing, "", lctl.Text)
    End Function
    ''' <summary>O código numérico do campo de mesmo nome do formulário; 0 quando não é número.</summary>
    Public Shared Function get_Value_Field_Id(ByVal Form As Form, ByVal Field As String) As Double
        Dim lobj_Value As Object = Get_Value_Field(Form, Field)
        Return CDbl(IIf(IsNumeric(lobj_Value), lobj_Value, 0))
    End Function
    ''' <summary>
    ''' Os campos do formulário ligados à sub tabela: os que terminam com "_" e o nome da tabela
    ''' (Txt_Id_Ponto_Notavel, Txt_Sg_Ponto_Notavel, Txt_Ds_Ponto_Notavel para ponto_notavel).
    ''' </summary>
    Public Shared Function Get_Control_Fields_Sub_Tables(ByVal Form As Form, ByVal Table As String, ByVal F1 As Boolean, ByVal S1 As String, ByVal F2 As Boolean, ByVal F3 As Boolean, ByVal F4 As Boolean, ByVal F5 As Boolean, ByVal S2 As String) As Control()
        Dim llst_Fields As New List(Of Control)
        Dim lqueue As New Queue(Of Control)(Form.Controls.Cast(Of Control))
        While lqueue.Count > 0
            Dim lctl As Control = lqueue.Dequeue
            If lctl.Name.ToLower.EndsWith("_" & Table.Replace("`", "").ToLower) Then llst_Fields.Add(lctl)
            For Each lctl_Child As Control In lctl.Controls
                lqueue.Enqueue(lctl_Child)
            Next
        End While
        Return llst_Fields.ToArray
    End Function
    ''' <summary>
    ''' Preenche os campos com o registro Id da sub tabela: Txt_Id_* recebe o código, Txt_Sg_* a
    ''' sigla e Txt_Ds_* a descrição. Registro inexistente limpa sigla e descrição.
    ''' </summary>
    Public Shared Sub Search_Sub_Table_Default(ByVal Id As Double, ByVal Table As String, ByVal Fields As Control(), ByVal S1 As String, ByVal Navigate As String, ByVal S2 As String, ByVal S3 As String, ByVal O As Object)
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection,
            .CommandText = "SELECT * FROM `" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon & "`.`" & Table.Replace("`", "") & "` WHERE `id` = ?"}
        lcmd.Parameters.Add(lcmd.CreateParameter("id", ADODB.DataTypeEnum.adDouble, , , Id))
        Dim lrst As ADODB.Recordset = lcmd.Execute()
        For Each lctl As Control In Fields
            Select Case Left(lctl.Name.ToLower, 7)
                Case "txt_id_"
                    lctl.Text = Id
                Case "txt_sg_"
                    lctl.Text = If(lrst.RecordCount > 0, lrst.Fields("sigla").Value.ToString, "")
                Case "txt_ds_"
                    lctl.Text = If(lrst.RecordCount > 0, lrst.Fields("descricao").Value.ToString, "")
            End Select
        Next
    End Sub
End Class
