Public Class Frm_Trf_Pip_Pnt
#Region "Variables"
    Dim istr_Table_Name As String = String.Empty 'Nome da tabela
    Dim istr_View_Name As String = String.Empty 'Nome da view da tabela
    Dim istr_Control_Search As String = String.Empty 'grupo de seacrh
    Dim istr_Criterion_Owner As String = String.Empty 'criterio do form onwer
    Dim idbl_Ctrl_Ids As Double = 0 'Id antigo do ponto notavel.
    Dim ibln_control_search As Boolean = True 'Controle de valor para realizar a pesquisa
    Dim istr_Method_Exclude_Form_List As String = String.Empty 'Indica metodo de remoção de formulário da lista de formulários abertos
    Dim ICtrl_Fields_Control_Search() As Control = Nothing 'fields control search
#End Region
#Region "New"
    ''' <summary>
    ''' When Id is above 0, the origin is fixed: its field becomes read-only, its search button is
    ''' disabled, and its lighting points are loaded at once.
    ''' </summary>
    Sub New(Optional ByVal Method_Exclude_Form_List As String = "", Optional ByVal Id As Double = 0, Optional ByVal Criterion_Owner As String = "")
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        'método retito da lista de formularios abertos
        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
        istr_Criterion_Owner = Criterion_Owner
        'View
        istr_Table_Name = "`" & Falcon_Sup.Mod_Head.Normalize_Table_Name(Me.Name.ToString) & "`"
        ' The view name is "vw_" plus the table name without backticks, so `abc` becomes `vw_abc`.
        istr_View_Name = "`vw_" & istr_Table_Name.Replace("`", "") & "`"
        ' With no view, the name is emptied and Initialize_Controls falls back to the table name.
        If Not Falcon_Dic.Mod_Structure_Table.Valid_Table_Exists(istr_View_Name, "") Then istr_View_Name = String.Empty
        'Thread que inicializa variáveis.
        Dim Thread_Initialize_Controls As New Threading.Thread(AddressOf Initialize_Controls)
        With Thread_Initialize_Controls
            .IsBackground = True
            .Start()
        End With
        'Carregar os dados do ponto notável origem
        If Id > 0 Then
            ' Recording the id here means a later LostFocus on the unchanged origin field does not
            ' reload the grid.
            idbl_Ctrl_Ids = Id
            Txt_Id_Ponto_Notavel_Old.Text = Id
            'Procura as sub-tabelas
            istr_Control_Search = Falcon_Dic.Clas_Objetos.CO_Rule_GroupBox_Old
            'Procuras as sub-tabela ponto notável
            Localizar_Sub_Tabelas(Txt_Id_Ponto_Notavel_Old.Text, Falcon_Dic.Clas_Objetos.CO_Table_Ponto_Notavel)
            'Desabilita o campo Texto
            Txt_Id_Ponto_Notavel_Old.ReadOnly = True
            'Desabilita o botão localização
            Btn_Localiza_Ponto_Notavel_Old.Enabled = False
            'Desbilita a cor do campo Id Txt_Id_Regiao
            Txt_Id_Ponto_Notavel_Old.BackColor = SystemColors.ButtonFace
        End If
    End Sub
#End Region
#Region "Initialize controls"
    Private Sub Initialize_Controls()
        'Carrega o controle do campos para pesquesia
        ICtrl_Fields_Control_Search = Falcon_Dic.Clas_Objetos.Get_Fields_Control(Me, IIf(istr_View_Name.Trim.Length = 0, istr_Table_Name.Replace("`", ""), istr_View_Name.Replace("`", "")), 0, "", False)
    End Sub
#End Region
#Region "Form Action"
    Private Sub Frm_Trf_Pip_Pnt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Carrega o ícone padrão
        If Not Owner Is Nothing Then Icon = Owner.Icon
        'Ajusta o foco
        If Txt_Id_Ponto_Notavel_Old.ReadOnly Then
            Txt_Id_Ponto_Notavel_New.Select()
            Txt_Id_Ponto_Notavel_New.SelectAll()
        End If
    End Sub
    Private Sub Frm_Trf_Pip_Pnt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Volta o foco para o formulário principal
        If Not Owner Is Nothing Then Owner.BringToFront()
        'Limpa a memória usado pelo formulário
        MyBase.Dispose()
    End Sub
    Private Sub Frm_Trf_Pip_Pnt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Retira indicação de formulário aberto
        If Not Owner Is Nothing AndAlso istr_Method_Exclude_Form_List.Trim.Length > 0 Then CallByName(Owner, istr_Method_Exclude_Form_List, CallType.Method, Me)
    End Sub
#End Region
#Region "Form Key Action"
    Private Sub Frm_Trf_Pip_Pnt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                ' Ctrl+P runs the transfer the same way as the toolbar button.
                Case Keys.P '       Atalho salvar  
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Process.PerformClick()
                Case Keys.F '       atalho fechar
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Closed.PerformClick()
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape '       Atalho Fechar
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Closed.PerformClick()
                Case Keys.Enter '       atalho Enter
                    e.SuppressKeyPress = True
                    ' Enter moves to the next tab stop without wrapping past the last control; the
                    ' key is suppressed so the textbox does not get it.
                    SelectNextControl(ActiveControl, True, True, True, False)
            End Select
        End If
    End Sub
#End Region
#Region "Bar tool Action"
    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Close()
    End Sub
    ''' <summary>
    ''' Transfers the selected lighting points only if both ids are numeric, above 0 and different,
    ''' the rule check returns no message, and the grid has selected rows.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Process_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Process.Click
        Dim Str_Message As String = String.Empty 'Mensagem de retorno
        Dim bln_Sts_Register_Success As Boolean = False
        Dim dbl_Id As Double = 0 'id do ponto de iluminação
        'valida se todos os campos estão preenchidos
        If IsNumeric(Txt_Id_Ponto_Notavel_Old.Text) AndAlso IsNumeric(Txt_Id_Ponto_Notavel_New.Text) Then
            'valida se os pontos notáveis são diferentes
            If CDbl(Txt_Id_Ponto_Notavel_Old.Text) > 0 AndAlso CDbl(Txt_Id_Ponto_Notavel_New.Text) > 0 Then
                ' This compares the text, not the number, so "05" and "5" count as different
                ' points and pass this check.
                If Txt_Id_Ponto_Notavel_Old.Text <> Txt_Id_Ponto_Notavel_New.Text Then
                    'Valida estrutura a ser transferida
                    Str_Message = Falcon_Dic.Mod_Business_Rules.IsValid_Trf_Consumer_Unit_Notable_Point_Structure(Txt_Id_Ponto_Notavel_New.Text, CDbl(Txt_Id_Ponto_Notavel_Old.Text), "")
                    If Str_Message.Trim.Length = 0 Then
                        With Dwg_Ponto_Iluminacao
                            'Valida Grid
                            If .Rows.Count > 0 Then
                                'valida se tem linhas selecionadas
                                If .SelectedRows.Count > 0 Then
                                    ' The bar starts at 0 with the number of selected rows as its
                                    ' maximum. Each row advances it by 1, including rows skipped
                                    ' for a zero id, so 3 selected rows always end at 3 of 3.
                                    Falcon_Sup.Mod_Head.Progress_Bars(Sts_Status_Bars_Tssp_Progress_Bars, Sts_Status_Bars_Tssl_Percentage, Sts_Status_Bars_Tssl_Information, 0, .SelectedRows.Count)
                                    ' Only a column named exactly "id" is read. If the grid has no
                                    ' such column, nothing is transferred and no success message
                                    ' appears.
                                    For Each Dws_Coluna_Search As DataGridViewColumn In .Columns
                                        'Localiza a coluna de serviço
                                        If Dws_Coluna_Search.Name = "id" Then
                                            'Percorre todos os registros da primeira coluna
                                            For Each Dws_Registro_Search As DataGridViewRow In .SelectedRows
                                                ' A cell that is not numeric becomes 0 and its row
                                                ' is skipped.
                                                dbl_Id = IIf(IsNumeric(Dws_Registro_Search.Cells(Dws_Coluna_Search.Index).Value), Dws_Registro_Search.Cells(Dws_Coluna_Search.Index).Value, 0)
                                                ' Each call overwrites the flag, so the success
                                                ' message and the reload below depend only on the
                                                ' last row transferred. A destination field holding
                                                ' no number is sent as 0.
                                                If dbl_Id > 0 Then bln_Sts_Register_Success = Falcon_Dic.Mod_Query.Trf_Notable_Point_Lighting_Point(Txt_Id_Ponto_Notavel_Old.Text, Txt_Id_Ponto_Notavel_New.Text, dbl_Id, IIf(IsNumeric(Txt_Id_Subestacao.Text), Txt_Id_Subestacao.Text, 0), IIf(IsNumeric(Txt_Id_Alimentador.Text), Txt_Id_Alimentador.Text, 0), IIf(IsNumeric(Txt_Id_Un_Transformador.Text), Txt_Id_Un_Transformador.Text, 0))
                                                Falcon_Sup.Mod_Head.Progress_Bars(Sts_Status_Bars_Tssp_Progress_Bars, Sts_Status_Bars_Tssl_Percentage, Sts_Status_Bars_Tssl_Information, 1, 0)
                                            Next
                                        End If
                                    Next
                                End If
                            End If
                        End With
                    Else
                        MessageBox.Show(Str_Message, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    MessageBox.Show("O ponto notável origem é obrigatório ser diferente do ponto notável destino!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("O ponto notável origem ou destinho não foram informados!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("O ponto notável origem ou destinho não foram informados!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        ' After a transfer the origin grid is loaded again, so moved points leave the list. The
        ' group is reset to origin first so the origin branch runs.
        If bln_Sts_Register_Success Then
            MessageBox.Show("Transferência realizada com sucesso!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            'Procura as sub-tabelas
            istr_Control_Search = Falcon_Dic.Clas_Objetos.CO_Rule_GroupBox_Old
            'Procuras as sub-tabela ponto notável
            Localizar_Sub_Tabelas(Txt_Id_Ponto_Notavel_Old.Text, Falcon_Dic.Clas_Objetos.CO_Table_Ponto_Notavel)
        End If
    End Sub
#End Region
#Region "Button Action"
    Public Sub Btn_Localiza_Sub_Tabelas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Localiza_Ponto_Notavel_Old.Click, Btn_Localiza_Ponto_Notavel_New.Click
        Dim Btn_Search_Sub_Table As Button = sender
        If sender.Name.ToString.ToLower.Contains(Falcon_Dic.Clas_Objetos.CO_Rule_GroupBox_New.ToLower) Then
            'Prepara para pequisa o grupo de destino
            istr_Control_Search = Falcon_Dic.Clas_Objetos.CO_Rule_GroupBox_New
        Else
            'Prepara para pequisa o grupo de origem
            istr_Control_Search = Falcon_Dic.Clas_Objetos.CO_Rule_GroupBox_Old
        End If
        ' The search routine receives the name without the "_" and group suffix; the button gets
        ' its own name back afterwards, so later clicks and F3 still see the group.
        Dim str_Name As String = Btn_Search_Sub_Table.Name
        Btn_Search_Sub_Table.Name = Btn_Search_Sub_Table.Name.ToString.Replace("_" & istr_Control_Search, "")
        Falcon_Dic.Clas_Objetos.Search_Sub_Table_Click(Me, Btn_Search_Sub_Table, "", "", "", False)
        Btn_Search_Sub_Table.Name = str_Name
    End Sub
    Private Sub Tsp_Lighting_Point_Select_Mode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Lighting_Point_Select_Mode.Click
        With Dwg_Ponto_Iluminacao
            'Valida estrutura de linha
            If .Rows.Count > 0 Then
                'valida se todas as colunas estão selecionadas
                If .SelectedRows.Count > 1 Then
                    'Limpa a seleção de todas as colunas
                    .ClearSelection()
                Else
                    'Seleciona todos as colunas do DataGridView
                    .SelectAll()
                End If
            End If
        End With
    End Sub
#End Region
#Region "Control (Txt_Id) Action"
    Private Sub Txt_Id_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Ponto_Notavel_New.KeyDown, Txt_Id_Ponto_Notavel_Old.KeyDown
        Dim Btn_Localiza As Button = Nothing
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            ' The button is found by swapping the textbox prefix for the button prefix in the
            ' sender's name, searching nested controls too.
            Dim CTRL_Localiza() As Control = Controls.Find(sender.Name.ToString.Replace(Falcon_Dic.Clas_Objetos.CO_TextBox_Id, Falcon_Dic.Clas_Objetos.CO_Button_Search), True)
            For Each ctrl_change As Button In CTRL_Localiza
                If TypeOf ctrl_change Is Button Then
                    Btn_Localiza = ctrl_change
                End If
            Next
            'Chama o método para localizar sub tabelas
            CallByName(Me, Falcon_Dic.Clas_Objetos.CO_Method_Button_Search_Sub_Tables, CallType.Method, Btn_Localiza, e)
        End If
    End Sub
    Private Sub Txt_Id_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id_Ponto_Notavel_New.KeyPress, Txt_Id_Ponto_Notavel_Old.KeyPress
        Falcon_Sup.Mod_Head.Integer_Only(e.KeyChar, Chr(0))
    End Sub
    ''' <summary>
    ''' Shared by both id fields; the group is chosen from the sender's name.
    ''' </summary>
    Private Sub Txt_Id_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Id_Ponto_Notavel_New.LostFocus, Txt_Id_Ponto_Notavel_Old.LostFocus
        If sender.Name.ToString.ToLower.Contains(Falcon_Dic.Clas_Objetos.CO_Rule_GroupBox_New.ToLower) Then
            'Prepara para pequisa o grupo de destino
            istr_Control_Search = Falcon_Dic.Clas_Objetos.CO_Rule_GroupBox_New
        Else
            'Prepara para pequisa o grupo de origem
            istr_Control_Search = Falcon_Dic.Clas_Objetos.CO_Rule_GroupBox_Old
        End If
        'Valida controle de pesquisa
        If ibln_control_search Then
            'Validação do foco do campo Id do Ponto notável
            If IIf(IsNumeric(sender.Text), sender.Text, 0) > 0 Then
                'Indica que tem que pesquisar 
                If Not (idbl_Ctrl_Ids = Convert.ToDouble(sender.text)) Then
                    'Procura as sub-tabelas
                    Localizar_Sub_Tabelas(sender.Text, Falcon_Dic.Clas_Objetos.CO_Table_Ponto_Notavel)
                End If
            ElseIf sender.Text.ToString.Trim.Length = 0 Then
                ' An emptied field goes back to "0", so later IsNumeric checks pass and the point
                ' reads as not chosen.
                sender.Text = "0"
            End If
        End If
    End Sub
    Private Sub Txt_Id_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Id_Ponto_Notavel_New.GotFocus, Txt_Id_Ponto_Notavel_Old.GotFocus
        'Valida controle de pesquisa
        If ibln_control_search Then
            'Validação do foco do campo Id do Ponto notável
            sender.SelectAll()
            ' The value at focus time is kept so LostFocus can skip the search when the id was not
            ' changed.
            idbl_Ctrl_Ids = Convert.ToDouble(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If
    End Sub
#End Region
#Region "Sub-Table"
    ''' <summary>
    ''' Set_FromTo_Notable_Point runs first for either group. Then the origin reloads the grid,
    ''' while the destination looks up its electrical chain at position 0.
    ''' </summary>
    Public Sub Localizar_Sub_Tabelas(ByVal Id As Double, ByVal Table_Name As String)
        'seta variáveis
        Falcon_Dic.Mod_Query.Set_FromTo_Notable_Point(Me, Id, istr_Control_Search)
        'Procura as sub-tabelas
        'Veriifca se localiza o ponto notável com estrutura de origem
        If istr_Control_Search = Falcon_Dic.Clas_Objetos.CO_Rule_GroupBox_Old Then
            Localizar()
            'Veriifca se localiza o fluxo com estrutura de origem
        ElseIf istr_Control_Search = Falcon_Dic.Clas_Objetos.CO_Rule_GroupBox_New Then
            'Localiza o ponto de iluminação
            Search_Flow_Circuit(IIf(IsNumeric(Txt_Id_Ponto_Notavel_New.Text), Txt_Id_Ponto_Notavel_New.Text, 0), 0)
        End If
    End Sub
    'Localiza os pontos de iluminação na estrutura de origem
    Private Sub Localizar()
        ' The wait form is shown modeless and owned by this form while the grid loads, then closed
        ' at the end.
        Dim Frm_Wait As New Falcon_Sup.Frm_Aguarde("Carregando os pontos de iluminação")
        Frm_Wait.Show(Me)
        Dim Str_Message As String = "" 'Usada para gerar a mensagem da validação do campo Alimentador
        'Revisão de valores padrão para os campos de pesquisa e valida campo Subestação
        If IsNumeric(Txt_Id_Ponto_Notavel_Old.Text) Then
            'Verifica se o Identificador de origem foi selecionado
            If CDbl(Txt_Id_Ponto_Notavel_Old.Text) > 0 Then
                Falcon_Dic.Mod_DataGrid.Load_Sub_Tables_DataGridView(Falcon_Sup.Mod_Head.Normalize_Table_Name(Dwg_Ponto_Iluminacao.Name.ToString), New DataGridView() {Dwg_Ponto_Iluminacao}, Falcon_Dic.Mod_Business_Rules.Get_Criterion_Id_Un_Consumer_Id_Notable_Point(Txt_Id_Ponto_Notavel_Old.Text), "", True, Sts_Status_Bars, "", False, -1, False)
            End If
        End If
        If Not Frm_Wait Is Nothing Then Frm_Wait.Close()
    End Sub
#End Region
#Region "Search Flow Circuit"
    'Procura o fluxo elétrico
    Private Sub Search_Flow_Circuit(ByVal Id_Notable_Point_New As Double, ByVal Position_New As Double)
        Dim dbl_Id_Substation As Double = 0 'identificador de subestação
        Dim dbl_Id_Feeder As Double = 0 'identificador de alimentador
        Dim dbl_Id_Un_Transformer As Double = 0 'Identificador da unidade transformadora
        Dim dbl_Id_Un_Seccionador As Double = 0 'Identificador da unidade seccionadora
        ' An id of 0 leaves all destination fields as they were.
        If Id_Notable_Point_New > 0 Then
            'Carrega a subestação
            dbl_Id_Substation = Falcon_Dic.Mod_Query.Get_Id_Substation_In_Notable_Point(CLng(Id_Notable_Point_New), CInt(Position_New))
            If dbl_Id_Substation > 0 Then
                'Carrega o Alimentador
                dbl_Id_Feeder = Falcon_Dic.Mod_Query.Get_Id_Feeder_In_Notable_Point(CLng(Id_Notable_Point_New), CInt(Position_New), CLng(dbl_Id_Substation))
                If dbl_Id_Feeder > 0 Then
                    'Localiza a unidade transformadora pelo ponto de iluminação
                    dbl_Id_Un_Transformer = Falcon_Dic.Mod_Query.Get_Id_Un_Transformer_In_Notable_Point(CLng(Id_Notable_Point_New), CInt(Position_New), CLng(dbl_Id_Substation), CLng(dbl_Id_Feeder))
                    If dbl_Id_Un_Transformer > 0 Then
                        'Carrega a unidade seccionadora
                        dbl_Id_Un_Seccionador = Falcon_Dic.Mod_Query.Get_Id_Un_Seccionador_In_Un_Transformer(CLng(dbl_Id_Un_Transformer), CLng(dbl_Id_Substation), CLng(dbl_Id_Feeder))
                    End If
                    'carrega unidade seccionadora do trecho
                    If dbl_Id_Un_Seccionador = 0 Then dbl_Id_Un_Seccionador = Falcon_Dic.Mod_Query.Get_Id_Un_Seccionador_In_Segment_Medium_Voltage_In_Notable_Point(CLng(Id_Notable_Point_New), CInt(Position_New), CLng(dbl_Id_Substation), CLng(dbl_Id_Feeder))
                End If
            End If
            'Carrega subestação
            Txt_Id_Subestacao.Text = dbl_Id_Substation
            Txt_Sg_Subestacao.Text = Falcon_Sup.Mod_Hand.Get_Value_Field_Table("`sigla`", Falcon_Dic.Clas_Objetos.CO_Table_Subestacao, "`id` = " & dbl_Id_Substation, "", Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
            Txt_Ds_Subestacao.Text = Falcon_Sup.Mod_Hand.Get_Value_Field_Table("`descricao`", Falcon_Dic.Clas_Objetos.CO_Table_Subestacao, "`id` = " & dbl_Id_Substation, "", Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
            'carrega aliementador
            Txt_Id_Alimentador.Text = dbl_Id_Feeder
            Txt_Sg_Alimentador.Text = Falcon_Sup.Mod_Hand.Get_Value_Field_Table("`sigla`", Falcon_Dic.Clas_Objetos.CO_Table_Alimentador, "`id` = " & dbl_Id_Feeder, "", Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
            Txt_Ds_Alimentador.Text = Falcon_Sup.Mod_Hand.Get_Value_Field_Table("`descricao`", Falcon_Dic.Clas_Objetos.CO_Table_Alimentador, "`id` = " & dbl_Id_Feeder, "", Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
            'carrega a unidade seccionadora
            Txt_Id_Un_Seccionador.Text = dbl_Id_Un_Seccionador
            Txt_In_Un_Seccionador.Text = Falcon_Sup.Mod_Hand.Get_Value_Field_Table("`instalacao`", Falcon_Dic.Clas_Objetos.CO_Table_Un_Seccionador, "`id` = " & dbl_Id_Un_Seccionador, "", Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
            Txt_Ds_Un_Seccionador.Text = Falcon_Sup.Mod_Hand.Get_Value_Field_Table("`descricao`", Falcon_Dic.Clas_Objetos.CO_Table_Un_Seccionador, "`id` = " & dbl_Id_Un_Seccionador, "", Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
            'unidade transformadora
            Txt_Id_Un_Transformador.Text = dbl_Id_Un_Transformer
            Txt_In_Un_Transformador.Text = Falcon_Sup.Mod_Hand.Get_Value_Field_Table("`instalacao`", Falcon_Dic.Clas_Objetos.CO_Table_Un_Transformador, "`id` = " & dbl_Id_Un_Transformer, "", Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
            Txt_Ds_Un_Transformador.Text = Falcon_Sup.Mod_Hand.Get_Value_Field_Table("`descricao`", Falcon_Dic.Clas_Objetos.CO_Table_Un_Transformador, "`id` = " & dbl_Id_Un_Transformer, "", Falcon_Sup.Clas_Main.Integracao.BD_Falcon, False, True)
        End If
    End Sub
#End Region
End Class
