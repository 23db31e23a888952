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
    ''' <summary>
    ''' Critério base dos parâmetros de configuração: o administrador vê todos; os demais
    ''' usuários só os de `acesso` = 1.
    ''' </summary>
    Public Shared ReadOnly Property CO_Criterion_Setting_Parameters_Acess As String
        Get
            If Falcon_Sup.Clas_Main.Usuario.Acess_Type.ToLower = "administrador" Then Return ""
            Return "`acesso` = 1"
        End Get
    End Property
    ''' <summary>Critério da caixa de pesquisa: o texto em qualquer parte do nome, do valor ou da descrição.</summary>
    Public Shared Function CO_Criterio_Setting_Parameters_Filter(ByVal Criterion As String) As String
        Dim lstr_Like As String = "LIKE '%" & Falcon_Sup.Clas_Main.Set_String_MySql(Criterion.Trim) & "%'"
        Return "(`nome` " & lstr_Like & " OR `valor` " & lstr_Like & " OR `descricao` " & lstr_Like & ")"
    End Function
    ''' <summary>
    ''' Controles do formulário ligados às colunas da tabela (ou view) do banco da empresa: o Name
    ''' sem o prefixo de três letras é o nome da coluna (Txt_Descricao -> descricao). Value, Text e
    ''' Flag não mudam o resultado. Tabela inexistente dá uma lista vazia.
    ''' </summary>
    Public Shared Function Get_Fields_Control(ByVal Form As Control, ByVal Table As String, ByVal Value As Integer, ByVal Text As String, ByVal Flag As Boolean) As Control()
        Dim llst_Controls As New List(Of Control)
        Dim llst_Columns As New List(Of String)
        Dim lcmd_Columns As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection, .CommandText = "SELECT `COLUMN_NAME` FROM `information_schema`.`COLUMNS` WHERE `TABLE_SCHEMA` = ? AND `TABLE_NAME` = ?"}
        lcmd_Columns.Parameters.Add(lcmd_Columns.CreateParameter("schema", ADODB.DataTypeEnum.adVarChar, , , Falcon_Sup.Clas_Main.Integracao.BD_Falcon.Replace("`", "")))
        lcmd_Columns.Parameters.Add(lcmd_Columns.CreateParameter("table", ADODB.DataTypeEnum.adVarChar, , , Table.Replace("`", "")))
        Dim lrst_Columns As ADODB.Recordset = lcmd_Columns.Execute()
        While Not lrst_Columns.EOF
            llst_Columns.Add(lrst_Columns.Fields("COLUMN_NAME").Value.ToString.ToLower)
            lrst_Columns.MoveNext()
        End While
        Add_Fields_Control(Form, llst_Columns, llst_Controls)
        Return llst_Controls.ToArray
    End Function

    Private Shared Sub Add_Fields_Control(ByVal Parent As Control, ByVal Columns As List(Of String), ByVal Controls As List(Of Control))
        For Each lctr_Control As Control In Parent.Controls
            If Columns.Contains(Falcon_Sup.Mod_Head.Normalize_Table_Name(lctr_Control.Name)) Then Controls.Add(lctr_Control)
            Add_Fields_Control(lctr_Control, Columns, Controls)
        Next
    End Sub

    ''' <summary>Método público dos formulários que recebe o registro escolhido na pesquisa de uma sub-tabela (Id, Table_Name).</summary>
    Private Const CO_Method_Search_Sub_Tables As String = "Localizar_Sub_Tabelas"

    ''' <summary>
    ''' Pesquisa da sub-tabela de um botão Btn_Localiza_[Sub_Tabela] (o sufixo do grupo já foi
    ''' tirado pelo formulário): abre a pesquisa sobre a view da sub-tabela (ou a tabela, sem view)
    ''' e devolve o registro escolhido a Form.Localizar_Sub_Tabelas(Id, sub-tabela). Criterion,
    ''' Order_By, Group_By e Prefix vão para a pesquisa.
    ''' </summary>
    Public Shared Sub Search_Sub_Table_Click(ByVal Form As Form, ByVal Button As Button, ByVal Criterion As String, ByVal Order_By As String, ByVal Group_By As String, ByVal Prefix As Boolean)
        Dim lstr_Table As String = Button.Name.Replace(CO_Button_Search & "_", "").ToLower
        Dim lstr_Search As String = "vw_" & lstr_Table
        If Not Mod_Structure_Table.Valid_Table_Exists(lstr_Search, "") Then lstr_Search = lstr_Table
        Clas_Pesquisa.Search_Table_Dinamic(Form, CO_Method_Search_Sub_Tables, lstr_Search, Criterion, Order_By, Nothing, Group_By, 0, Prefix, False, False, lstr_Table)
    End Sub
    ''' <summary>
    ''' Guarda no Tag de cada caixa Txt_[coluna] de Form a precisão e a escala ("14;3") das
    ''' colunas decimais de Table no banco da empresa; Mod_Head.Format_Number_Tag as usa.
    ''' </summary>
    Public Shared Sub Set_Format_Field_Decimal(ByVal Form As Control, ByVal Table As String)
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection,
            .CommandText = "SELECT `COLUMN_NAME`, `NUMERIC_PRECISION`, `NUMERIC_SCALE` FROM `information_schema`.`COLUMNS` " &
                           "WHERE `TABLE_SCHEMA` = ? AND `TABLE_NAME` = ? AND `NUMERIC_SCALE` > 0"}
        lcmd.Parameters.Add(lcmd.CreateParameter("schema", ADODB.DataTypeEnum.adVarChar, , , Falcon_Sup.Clas_Main.Integracao.BD_Falcon.Replace("`", "")))
        lcmd.Parameters.Add(lcmd.CreateParameter("table", ADODB.DataTypeEnum.adVarChar, , , Table.Replace("`", "")))
        Dim lrst As ADODB.Recordset = lcmd.Execute()
        While Not lrst.EOF
            For Each lctl As Control In Form.Controls.Find("Txt_" & lrst.Fields("COLUMN_NAME").Value.ToString, True)
                lctl.Tag = lrst.Fields("NUMERIC_PRECISION").Value.ToString & ";" & lrst.Fields("NUMERIC_SCALE").Value.ToString
            Next
            lrst.MoveNext()
        End While
    End Sub
    ''' <summary>Escreve o código no controle de nome Field do formulário.</summary>
    Public Shared Sub Set_Value_Field_Id(ByVal Form As Form, ByVal Field As String, ByVal Value As Double)
        Form.Controls.Find(Field, True)(0).Text = Falcon_Sup.Clas_Main.Set_Double_MySql(Value)
    End Sub
    ''' <summary>Escreve o texto no controle de nome Field do formulário.</summary>
    Public Shared Sub Set_Value_Field_Value_String(ByVal Form As Form, ByVal Field As String, ByVal Value As String)
        Form.Controls.Find(Field, True)(0).Text = Value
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
