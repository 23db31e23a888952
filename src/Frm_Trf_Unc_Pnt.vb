' Implements a dialog that moves consumer units from an origin notable point to a destination
' notable point. The constructor resolves the form's table and view names, starts a background
' thread that gathers the form's field controls, and can pre-lock an origin point. Lookups from
' either id box go through Localizar_Sub_Tabelas, which branches on istr_Control_Search. For the
' origin group it fills the consumer-unit grid, and for the destination group it derives the
' substation, feeder, transformer and sectionalizer chain into text boxes. Processing validates
' the pair, then transfers each selected grid row using those destination boxes, and reloads the
' origin grid when the last transfer call reports success.
Imports Falcon_Dic.Mod_Business_Rules
Imports Falcon_Dic.Mod_DataGrid
Imports Falcon_Dic.Mod_Object_Array
Imports Falcon_Dic.Mod_Structure_Table
Imports Falcon_Sup.Mod_Hand
Imports Falcon_Dic.Mod_Query
Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Sup.Mod_Head
Imports Falcon_Sup.Clas_Main
Imports Falcon_Sup

Public Class Frm_Trf_Unc_Pnt
    ''' <summary>
    ''' Built in the constructor from the form's Name through Normalize_Table_Name and wrapped in
    ''' backticks, so it can go straight into SQL text.
    ''' </summary>
    Private istr_Table_Name As String = String.Empty 'Guarda o nome da tabela
    ''' <summary>
    ''' Derived from the table name with its backticks stripped and "vw_" prefixed: a table `abc`
    ''' gives `vw_abc`. It is emptied when the view does not exist, and Initialize_Controls then
    ''' falls back to the table.
    ''' </summary>
    Private istr_View_Name As String = String.Empty
    ''' <summary>
    ''' Holds CO_Rule_GroupBox_Old or CO_Rule_GroupBox_New. Every caller sets it before
    ''' Localizar_Sub_Tabelas, which uses it to choose the grid load or the flow-circuit search.
    ''' </summary>
    Private istr_Control_Search As String = String.Empty
    Private istr_Criterion_Owner As String = String.Empty
    ''' <summary>
    ''' Holds the id a box had when it gained focus, or the constructor Id. LostFocus compares
    ''' against it, so leaving a box with an unchanged id does not reload anything.
    ''' </summary>
    Private idbl_Ctrl_Ids As Double = 0 'Controla o Id
    ''' <summary>
    ''' True from construction and not changed by any member here, so both focus handlers always run
    ''' their lookup logic.
    ''' </summary>
    Private ibln_control_search As Boolean = True
    ''' <summary>
    ''' Name of a method on the owner form, invoked late-bound with this form as argument when
    ''' closing; an empty name skips the call.
    ''' </summary>
    Private istr_Method_Exclude_Form_List As String = String.Empty
    ''' <summary>
    ''' Filled on the background thread started by the constructor, so it may still be Nothing while
    ''' the form is first shown.
    ''' </summary>
    Private ICtrl_Fields_Control_Search() As System.Windows.Forms.Control = Nothing

    Public Sub New(Optional ByVal Method_Exclude_Form_List As String = "", _
                   Optional ByVal Id As Double = 0, _
                   Optional ByVal Criterion_Owner As String = "")

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Both values must be stored before the thread starts, since later steps read them.
        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
        istr_Criterion_Owner = Criterion_Owner

        'Normaliza o nome da tabela
        istr_Table_Name = "`" & Normalize_Table_Name(Me.Name.ToString) & "`"
        ' The view name is derived from the normalized table name, so the table name has to be set
        ' on the line before.
        istr_View_Name = "`vw_" & istr_Table_Name.Replace("`", "") & "`"

        'Verifica se a view do form existe no BD, não existindo, sua referencia é apagada
        If Not Valid_Table_Exists(istr_View_Name, "") Then
            istr_View_Name = String.Empty
        End If

        ' Initialize_Controls runs in parallel with the rest of the constructor and with Load;
        ' being a background thread, it does not keep the process alive if the application exits.
        Dim crl_Trd_Initialize_Controls As New System.Threading.Thread(AddressOf Initialize_Controls)

        crl_Trd_Initialize_Controls.IsBackground() = True
        crl_Trd_Initialize_Controls.Start()

        ' A positive Id means the caller fixes the origin point: its box is filled and locked, its
        ' button is disabled and the consumer-unit grid is loaded immediately.
        If Id > 0 Then
            idbl_Ctrl_Ids = Id

            Txt_Id_Ponto_Notavel_Old.Text = Id
            ' The group is set to Old first so Localizar_Sub_Tabelas takes the grid-loading
            ' branch.
            istr_Control_Search = CO_Rule_GroupBox_Old
            Localizar_Sub_Tabelas(CDbl(Txt_Id_Ponto_Notavel_Old.Text), _
                                  CO_Table_Ponto_Notavel)

            Txt_Id_Ponto_Notavel_Old.ReadOnly = True
            Btn_Localiza_Ponto_Notavel_Old.Enabled = False
            Txt_Id_Ponto_Notavel_Old.BackColor = SystemColors.ButtonFace
        End If
    End Sub

    Private Sub Initialize_Controls()
        ' Uses the view when the constructor kept it, otherwise the table, in both cases without
        ' backticks.
        ICtrl_Fields_Control_Search = Get_Fields_Control(Me, IIf(istr_View_Name.Trim.Length = 0, istr_Table_Name.Replace("`", ""), istr_View_Name.Replace("`", "")), 0, "", False)
    End Sub


    Private Sub Frm_Trf_Unc_Pnt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Ajustando o Icone da FRM com o form pai
        If Not Me.Owner Is Nothing Then
            Me.Icon = Me.Owner.Icon
        End If

        ' A read-only origin box means the constructor preset the origin, so focus jumps straight
        ' to the destination id.
        If Txt_Id_Ponto_Notavel_Old.ReadOnly Then
            Txt_Id_Ponto_Notavel_New.Select()
            Txt_Id_Ponto_Notavel_New.SelectAll()
        End If
    End Sub

    Private Sub Frm_Trf_Unc_Pnt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The owner is brought forward before this form disposes itself, so the user lands back on
        ' the calling window.
        If Not Me.Owner Is Nothing Then
            Me.Owner.BringToFront()
        End If
        Me.Dispose()
    End Sub

    Private Sub Frm_Trf_Unc_Pnt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Chama o procedimento que exclui a frm da lista de frm
        If Not Me.Owner Is Nothing AndAlso istr_Method_Exclude_Form_List.Trim.Length > 0 Then
            CallByName(Me.Owner, istr_Method_Exclude_Form_List, vbMethod, Me)
        End If
    End Sub

    Private Sub Frm_Trf_Unc_Pnt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Ctrl+P runs Process and Ctrl+F closes; without Ctrl, Escape closes and Enter acts like
        ' Tab. Each handled key is suppressed.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.P
                    e.SuppressKeyPress = True 'O processo faz tudo desta tecla
                    Tsp_Tools_Bars_Tsb_Process.PerformClick()
                Case Keys.F
                    e.SuppressKeyPress = True 'O processo faz tudo desta tecla
                    Tsp_Tools_Bars_Tsb_Closed.PerformClick()
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape
                    e.SuppressKeyPress = True 'O processo faz tudo desta tecla
                    Tsp_Tools_Bars_Tsb_Closed.PerformClick()
                Case Keys.Enter
                    e.SuppressKeyPress = True 'O processo faz tudo desta tecla
                    ' Moves forward through tab stops, including nested controls, without
                    ' wrapping, so Enter on the last tab stop leaves focus where it is.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, False)
            End Select
        End If
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Process_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Process.Click
        Dim ldbl_Id As Double = 0
        Dim ldbl_Id_Ponto_Notavel_New As Double = 0
        Dim ldbl_Id_Ponto_Notavel_Old As Double = 0
        Dim lary_Objects() As Object = Nothing
        Dim lstr_Message As String = String.Empty
        Dim lbln_Transfer As Boolean = False
        Dim lstr_Criterion_Consumer_Unit As String = String.Empty

        ' A blank or non-numeric box gives 0, which the check below treats as not informed.
        ldbl_Id_Ponto_Notavel_New = IIf(IsNumeric(Txt_Id_Ponto_Notavel_New.Text), Txt_Id_Ponto_Notavel_New.Text, 0)
        ldbl_Id_Ponto_Notavel_Old = IIf(IsNumeric(Txt_Id_Ponto_Notavel_Old.Text), Txt_Id_Ponto_Notavel_Old.Text, 0)

        ' Both ids must be positive and different; each failure shows its own message and skips
        ' the transfer.
        If ldbl_Id_Ponto_Notavel_Old > 0 AndAlso ldbl_Id_Ponto_Notavel_New > 0 Then
            If Not ldbl_Id_Ponto_Notavel_Old = ldbl_Id_Ponto_Notavel_New Then

                ' The criterion is built from every row in the grid, not only the selected ones.
                ' Ids that are zero or non-numeric are skipped, so ids 12, 0 and 15 give "`id`
                ' IN(12,15)".
                lary_Objects = Get_Rows_In_Specific_Column_DataGridView(Dwg_Un_Consumidor, "id")

                For Each lobj_Object In lary_Objects
                    If Not CDbl(IIf(IsNumeric(lobj_Object.ToString), lobj_Object.ToString, 0)) = 0 Then
                        lstr_Criterion_Consumer_Unit &= IIf(lstr_Criterion_Consumer_Unit.Trim.Length > 0, ",", "") & CDbl(lobj_Object.ToString)
                    End If
                Next

                ' With no usable ids the criterion stays empty and is passed as such to
                ' validation.
                If lstr_Criterion_Consumer_Unit.Trim.Length > 0 Then
                    lstr_Criterion_Consumer_Unit = "`id` IN(" & lstr_Criterion_Consumer_Unit & ")"
                End If

                'Chama a funcão de Validação
                lstr_Message = IsValid_Trf_Consumer_Unit_Notable_Point_Structure(ldbl_Id_Ponto_Notavel_New, _
                                                                                 ldbl_Id_Ponto_Notavel_Old, _
                                                                                 lstr_Criterion_Consumer_Unit)

                'Caso não existe erro de validação, o processo é iniciado
                If lstr_Message.Trim.Length = 0 Then

                    With Dwg_Un_Consumidor

                        ' With no rows or no selected rows nothing is transferred, lbln_Transfer
                        ' stays False and no message appears.
                        If .Rows.Count > 0 Then
                            If .SelectedRows.Count > 0 Then

                                'Inicializando as barras de progressos e seus labels
                                Progress_Bars(Sts_Status_Bars_Tssp_Progress_Bars, Sts_Status_Bars_Tssl_Percentage, Sts_Status_Bars_Tssl_Information, , .SelectedRows.Count)

                                ' The column loop only locates the "id" column index; the row loop
                                ' runs once, inside the match.
                                For Each lcol_Column As DataGridViewColumn In .Columns
                                    If lcol_Column.Name = "id" Then
                                        For Each ldtr_Row As DataGridViewRow In .SelectedRows
                                            'Armazenando o Id
                                            ldbl_Id = IIf(IsNumeric(ldtr_Row.Cells(lcol_Column.Index).Value), ldtr_Row.Cells(lcol_Column.Index).Value, 0)

                                            'Transfere
                                            If ldbl_Id > 0 Then
                                                ' The substation, feeder, sectionalizer and
                                                ' transformer ids come from the destination boxes
                                                ' filled by Search_Flow_Circuit, with 0 for any
                                                ' non-numeric box. Each call overwrites
                                                ' lbln_Transfer, so the final value is the result
                                                ' for the last row with a positive id.
                                                lbln_Transfer = Trf_Notable_Point_Consumer_Unit(ldbl_Id_Ponto_Notavel_Old, _
                                                                                                   ldbl_Id_Ponto_Notavel_New, _
                                                                                                   ldbl_Id, _
                                                                                                   IIf(IsNumeric(Txt_Id_Subestacao.Text), Txt_Id_Subestacao.Text, 0), _
                                                                                                   IIf(IsNumeric(Txt_Id_Alimentador.Text), Txt_Id_Alimentador.Text, 0), _
                                                                                                   IIf(IsNumeric(Txt_Id_Un_Seccionador.Text), Txt_Id_Un_Seccionador.Text, 0), _
                                                                                                   IIf(IsNumeric(Txt_Id_Un_Transformador.Text), Txt_Id_Un_Transformador.Text, 0))
                                            End If

                                            'Atualizando a barra de progresso
                                            Progress_Bars(Sts_Status_Bars_Tssp_Progress_Bars, Sts_Status_Bars_Tssl_Percentage, Sts_Status_Bars_Tssl_Information, 1)
                                        Next
                                    End If
                                Next

                            End If
                        End If

                    End With

                    'Caso exista erro de validação, o processo é abortado e uma mensagem é mostrada
                Else
                    MessageBox.Show(lstr_Message, Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

                'O ponto notável de destino é obrigatório ser diferente do ponto notável de origem!
            Else
                MessageBox.Show("O ponto notável de destino é obrigatório ser diferente do ponto notável de origem!", Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            'O ponto notável origem ou destinho não foram informados!
        Else
            MessageBox.Show("O ponto notável origem ou destinho não foram informados!", Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' On success the group is reset to Old so the reload below refreshes the origin grid. The
        ' origin text is numeric here because a positive origin id was required to reach a
        ' transfer.
        If lbln_Transfer Then
            MessageBox.Show("Transferência realizada com sucesso!", Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            istr_Control_Search = CO_Rule_GroupBox_Old
            Localizar_Sub_Tabelas(CDbl(Txt_Id_Ponto_Notavel_Old.Text), _
                                  CO_Table_Ponto_Notavel)
        End If
    End Sub


    Public Sub Btn_Localiza_Sub_Tabelas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Localiza_Ponto_Notavel_Old.Click, _
                                                                                              Btn_Localiza_Ponto_Notavel_New.Click

        Dim lbtn_Sender As Button = CType(sender, Button)

        ' A case-insensitive match on the New group suffix selects the destination group; any
        ' other button name is treated as origin.
        If sender.Name.ToString.ToLower.Contains(CO_Rule_GroupBox_New.ToLower) Then
            istr_Control_Search = CO_Rule_GroupBox_New
        Else
            istr_Control_Search = CO_Rule_GroupBox_Old
        End If

        ' The group suffix is cut from the button's own Name before the shared search routine gets
        ' it, so that routine sees one base name for both buttons. The name is put back afterwards.
        Dim lstr_Name As String = lbtn_Sender.Name
        lbtn_Sender.Name = lbtn_Sender.Name.ToString.Replace("_" & istr_Control_Search, "")
        ' The group chosen above is already in istr_Control_Search when the shared search runs, so
        ' a later Localizar_Sub_Tabelas call targets the right group.
        Call Search_Sub_Table_Click(Me, lbtn_Sender, "", "", "", False)
        lbtn_Sender.Name = lstr_Name
    End Sub

    Private Sub Tsp_Unit_Consumer_Select_Mode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Tsp_Unit_Consumer_Select_Mode.Click

        ' Acts as a toggle. With more than one row selected it clears the selection, otherwise
        ' (zero or one row) it selects every row.
        With Dwg_Un_Consumidor
            If .Rows.Count > 0 Then
                If Dwg_Un_Consumidor.SelectedRows.Count > 1 Then
                    Dwg_Un_Consumidor.ClearSelection()
                Else
                    Dwg_Un_Consumidor.SelectAll()
                End If
            End If
        End With
    End Sub

    Private Sub Txt_Id_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Txt_Id_Ponto_Notavel_Old.KeyDown, _
                                                                                       Txt_Id_Ponto_Notavel_New.KeyDown
        Dim lbtn_Bttn As Button = Nothing

        ' F3 finds the matching search button by turning the box name into the button name, then
        ' calls the search handler by name with that button, as if it were clicked.
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            Dim larr_Controls() As Control = Me.Controls.Find(sender.Name.ToString.Replace(CO_TextBox_Id, CO_Button_Search), True)

            For Each lctr_Control As Control In larr_Controls
                Dim lbtn_Control As Button = CType(lctr_Control, Button)

                If TypeOf lbtn_Control Is Button Then
                    lbtn_Bttn = lbtn_Control
                End If
            Next
            CallByName(Me, CO_Method_Button_Search_Sub_Tables, vbMethod, lbtn_Bttn, e)
        End If
    End Sub

    Private Sub Txt_Id_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Txt_Id_Ponto_Notavel_Old.KeyPress, _
                                                                                              Txt_Id_Ponto_Notavel_New.KeyPress
        ' Integer_Only receives the typed character to keep the box to integer input.
        Integer_Only(e.KeyChar)
    End Sub

    Private Sub Txt_Id_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Id_Ponto_Notavel_Old.LostFocus, _
                                                                                                                Txt_Id_Ponto_Notavel_New.LostFocus
        ' The group is set from the box's name before any lookup, so the search targets the box
        ' that lost focus.
        If sender.Name.ToString.ToLower.Contains(CO_Rule_GroupBox_New.ToLower) Then
            istr_Control_Search = CO_Rule_GroupBox_New
        Else
            istr_Control_Search = CO_Rule_GroupBox_Old
        End If

        If ibln_control_search Then
            ' Example: after entering 42 in a box that held 0 on focus, the lookup runs. Leaving
            ' 42 unchanged does nothing, and a blank box is reset to "0". Non-numeric text is left
            ' as typed.
            If IIf(IsNumeric(sender.Text), sender.Text, 0) > 0 Then
                If Not idbl_Ctrl_Ids = sender.text Then
                    Localizar_Sub_Tabelas(CDbl(sender.Text), CO_Table_Ponto_Notavel)
                End If
            Else
                If sender.Text.ToString.Trim.Length = 0 Then
                    sender.Text = "0"
                End If
            End If
        End If
    End Sub

    Private Sub Txt_Id_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Id_Ponto_Notavel_Old.GotFocus, _
                                                                                             Txt_Id_Ponto_Notavel_New.GotFocus
        If ibln_control_search Then
            ' Selecting all text lets a new id replace the old one while typing, and the stored
            ' value is the baseline LostFocus compares against.
            sender.SelectAll()
            idbl_Ctrl_Ids = CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If
    End Sub

    Public Sub Localizar_Sub_Tabelas(ByVal Id As Double, _
                                     ByVal Table_Name As String)

        ' Set_FromTo_Notable_Point gets the form, the id and the current group before the branch
        ' runs.
        Set_FromTo_Notable_Point(Me, Id, istr_Control_Search)

        ' Only Old and New are handled; any other value of istr_Control_Search performs no further
        ' lookup.
        If istr_Control_Search = CO_Rule_GroupBox_Old Then
            Localizar()
        ElseIf istr_Control_Search = CO_Rule_GroupBox_New Then
            ' Position 0 is passed for the destination, and a non-numeric destination box gives 0,
            ' which Search_Flow_Circuit ignores.
            Search_Flow_Circuit(IIf(IsNumeric(Txt_Id_Ponto_Notavel_New.Text), Txt_Id_Ponto_Notavel_New.Text, 0), 0)
        End If
    End Sub

    Private Sub Localizar()
        ' The wait form is shown owned by this form during the grid load and closed afterwards.
        Dim lfrm_Aguarde As New Frm_Aguarde("Carregando a unidades consumidoras")
        Dim lstr_Criterion As String = String.Empty

        lfrm_Aguarde.Show(Me)

        ' The grid loads only for a positive numeric origin. Its table name comes from the grid's
        ' own Name, and its criterion links consumer units to the origin point.
        If IsNumeric(Txt_Id_Ponto_Notavel_Old.Text) Then
            If CDbl(Txt_Id_Ponto_Notavel_Old.Text) > 0 Then
                Load_Sub_Tables_DataGridView(Normalize_Table_Name(Dwg_Un_Consumidor.Name.ToString), _
                                             New DataGridView() {Dwg_Un_Consumidor}, _
                                             Get_Criterion_Id_Un_Consumer_Id_Notable_Point(CDbl(Txt_Id_Ponto_Notavel_Old.Text)), _
                                             , True, _
                                             Sts_Status_Bars)
            End If
        End If

        If Not lfrm_Aguarde Is Nothing Then
            lfrm_Aguarde.Close()
        End If

    End Sub

    Private Sub Search_Flow_Circuit(ByVal Id_Notable_Point_New As Double, _
                                    ByVal Position_New As Double)

        Dim ldbl_Id_Substation As Double = 0
        Dim ldbl_Id_Feeder As Double = 0
        Dim ldbl_Id_Un_Transformer As Double = 0
        Dim ldbl_Id_Un_Seccionador As Double = 0

        ' Each level is queried only when the level above was found, so missing levels stay 0.
        ' Example: substation 5 with no feeder leaves feeder, transformer and sectionalizer at 0.
        If Id_Notable_Point_New > 0 Then

            ldbl_Id_Substation = Get_Id_Substation_In_Notable_Point(Id_Notable_Point_New, _
                                                                    Position_New)

            If ldbl_Id_Substation > 0 Then
                'Recuperando o Alimentador
                ldbl_Id_Feeder = Get_Id_Feeder_In_Notable_Point(Id_Notable_Point_New, _
                                                                Position_New, _
                                                                ldbl_Id_Substation)

                If ldbl_Id_Feeder > 0 Then
                    'Pesquisando a Unidade Transformadora
                    ldbl_Id_Un_Transformer = Get_Id_Un_Transformer_In_Notable_Point(Id_Notable_Point_New, _
                                                                                    Position_New, _
                                                                                    ldbl_Id_Substation, _
                                                                                    ldbl_Id_Feeder)

                    ' The sectionalizer is first looked up through the transformer found for the
                    ' point.
                    If ldbl_Id_Un_Transformer > 0 Then

                        ldbl_Id_Un_Seccionador = Get_Id_Un_Seccionador_In_Un_Transformer(ldbl_Id_Un_Transformer, _
                                                                                         ldbl_Id_Substation, _
                                                                                         ldbl_Id_Feeder)

                    End If

                    ' The medium-voltage segment search runs whenever a feeder exists but no
                    ' sectionalizer was found yet, including when a transformer was found without
                    ' one.
                    If ldbl_Id_Un_Seccionador = 0 Then

                        'Caso não encontre nenhum transformador, busca um equipamento de proteção
                        ldbl_Id_Un_Seccionador = Get_Id_Un_Seccionador_In_Segment_Medium_Voltage_In_Notable_Point(Id_Notable_Point_New, _
                                                                                                                  Position_New, _
                                                                                                                  ldbl_Id_Substation, _
                                                                                                                  ldbl_Id_Feeder)

                    End If

                End If
            End If

            ' Description lookups run even for id 0, building a criterion such as "`id` = 0". The
            ' resulting boxes are the ones Process reads as transfer arguments.
            Txt_Id_Subestacao.Text = ldbl_Id_Substation
            Txt_Sg_Subestacao.Text = Get_Value_Field_Table("`sigla`", _
                                                            CO_Table_Subestacao, _
                                                            "`id` = " & ldbl_Id_Substation, _
                                                            "", Clas_Main.Integracao.BD_Falcon, False, True)
            Txt_Ds_Subestacao.Text = Get_Value_Field_Table("`descricao`", _
                                                            CO_Table_Subestacao, _
                                                            "`id` = " & ldbl_Id_Substation, _
                                                            "", Clas_Main.Integracao.BD_Falcon, False, True)

            ' The feeder box holds 0 when no feeder was found, and Process then passes 0 for it.
            Txt_Id_Alimentador.Text = ldbl_Id_Feeder
            Txt_Sg_Alimentador.Text = Get_Value_Field_Table("`sigla`", _
                                                            CO_Table_Alimentador, _
                                                            "`id` = " & ldbl_Id_Feeder, _
                                                            "", Clas_Main.Integracao.BD_Falcon, False, True)
            Txt_Ds_Alimentador.Text = Get_Value_Field_Table("`descricao`", _
                                                            CO_Table_Alimentador, _
                                                            "`id` = " & ldbl_Id_Feeder, _
                                                            "", Clas_Main.Integracao.BD_Falcon, False, True)

            ' This box is filled before the transformer box but holds the result of either
            ' sectionalizer search above.
            Txt_Id_Un_Seccionador.Text = ldbl_Id_Un_Seccionador
            Txt_In_Un_Seccionador.Text = Get_Value_Field_Table("`instalacao`", _
                                                               CO_Table_Un_Seccionador, _
                                                               "`id` = " & ldbl_Id_Un_Seccionador, _
                                                               "", Clas_Main.Integracao.BD_Falcon, False, True)
            Txt_Ds_Un_Seccionador.Text = Get_Value_Field_Table("`descricao`", _
                                                               CO_Table_Un_Seccionador, _
                                                               "`id` = " & ldbl_Id_Un_Seccionador, _
                                                               "", Clas_Main.Integracao.BD_Falcon, False, True)

            ' The transformer id shown here is 0 whenever the feeder lookup failed or no
            ' transformer was found for the point.
            Txt_Id_Un_Transformador.Text = ldbl_Id_Un_Transformer
            Txt_In_Un_Transformador.Text = Get_Value_Field_Table("`instalacao`", _
                                                                 CO_Table_Un_Transformador, _
                                                                 "`id` = " & ldbl_Id_Un_Transformer, _
                                                                 "", Clas_Main.Integracao.BD_Falcon, False, True)
            Txt_Ds_Un_Transformador.Text = Get_Value_Field_Table("`descricao`", _
                                                                 CO_Table_Un_Transformador, _
                                                                 "`id` = " & ldbl_Id_Un_Transformer, _
                                                                 "", Clas_Main.Integracao.BD_Falcon, False, True)
        End If

    End Sub

End Class
