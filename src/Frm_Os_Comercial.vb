Imports Falcon_Sup
Imports Falcon_Dic

Public Class Frm_Os_Comercial
    Private istr_Method_Exclude_Form_List As String = String.Empty

    Private ibln_control_search As Boolean = True
    Private istr_table_name_tmp_user As String = String.Empty

    Private istr_criterion_filter_default As String = Get_Criterion_Default_OrderService_Commercial_Open("os")
    Private ibln_alter_display_index As Boolean = False


#Region " - Initialize Components - "

    Public Sub New(Optional ByVal Method_Exclude_Form_List As String = "")
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        'Instância o caminho do método a ser disparado
        'quando fechar o formulário.
        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
        'Gerando o nome da tabela temporário.
        istr_table_name_tmp_user = Strings.Left(Clas_Main.Usuario.Identify & "_os", 60)
    End Sub

    Private Sub Frm_Os_Comercial_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Trazendo o último formulário a vista, caso o formulário seja fechado.
        If Not Me.Owner Is Nothing Then Me.Owner.BringToFront()
        Me.Dispose()
    End Sub
#End Region

#Region " - Rotinas - "

    Private Sub Frm_Os_Comercial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Gerando a tabela temporária.
        Clas_MySQL.Adodb_Connection.Execute("CALL `sql_commercial_service_order`('" & istr_table_name_tmp_user & "',""" & istr_criterion_filter_default.Replace("`os_", "`os`.`") & """);")
        'Excluindo as colunas do DataGridView.
        Dwg_Os_Fatd.Columns.Clear()
        'Buscando as O.S.
        Search(Dwg_Os_Fatd, "`uc_id` = 0")

        'Reescrevendo alguns cabeçalhos do Gride.
        Fill_DataGrigView_Replace_Headers(Dwg_Os_Fatd,
                                    New String() {"os_", "uc_"},
                                    New String() {"os", Clas_Objetos.CO_View_Un_Consumidor},
                                    New String() {Clas_Main.Integracao.BD_LinkCenter, Clas_Main.Integracao.BD_Falcon},
                                    New String() {"1", "1"})

        'Parando a busca.
        ibln_control_search = False
        'Ordenando o Gride
        Upd_DataGrigView_DisplayIndex(Dwg_Os_Fatd)
        'Iniciando a busca.
        ibln_control_search = True
    End Sub

    Private Sub Frm_Os_Comercial_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Excluindo a tabela temporária.
        Clas_MySQL.Adodb_Connection.Execute("DROP TEMPORARY TABLE IF EXISTS `tmp_" & istr_table_name_tmp_user & "`;")

        'Disparando um método de fechamento opcional do formulário.
        If Not Me.Owner Is Nothing AndAlso istr_Method_Exclude_Form_List.Trim.Length > 0 Then CallByName(Me.Owner, istr_Method_Exclude_Form_List, CallType.Method, Me)

        'Se houver alguma alteração na exibição das colunas do DataGridView
        'gravando as alterações
        If ibln_alter_display_index Then Save_Cnf_User_Display_Index_All_Columns(Dwg_Os_Fatd)

    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Search.Click
        Dim Obj_Aguarde As Frm_Aguarde = New Frm_Aguarde("Carregando os dados, aguarde....") : Obj_Aguarde.Show(Me)
        Search(Dwg_Os_Fatd, istr_criterion_filter_default)
        If Obj_Aguarde IsNot Nothing Then Obj_Aguarde.Close()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Material_Requisition_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Material_Requisition.Click
        Dim Obj_Frm As Frm_Almox_Saida = New Frm_Almox_Saida("", 0.0, 0.0, 0) : Obj_Frm.Show(Me)
    End Sub

    Private Sub Dwg_Os_Fatd_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dwg_Os_Fatd.ColumnHeaderMouseClick
        With sender
            If .Rows.Count > 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    'Ordenação da coluna; o OK pede a reordenação das colunas.
                    Dim Obj_Action As Frm_Action_DataGridView = New Frm_Action_DataGridView(sender, e.ColumnIndex, Windows.Forms.Control.MousePosition)
                    If Obj_Action.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        Dim Obj_Reorder As Frm_Reorder_DataGridView = New Frm_Reorder_DataGridView(sender)
                        Obj_Reorder.ShowDialog(Me)
                    End If
                ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                    Dim Obj_Filters As Frm_Filters_DataGridView = New Frm_Filters_DataGridView(sender, e.ColumnIndex, Windows.Forms.Control.MousePosition, .Item(e.ColumnIndex, 0).Value.GetType)
                    With Obj_Filters
                        If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Filter_DataGrridView(.Filter_Query)
                    End With
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Quando o usuário muda a ordem da exibição das colunas do DataGridView
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dwg_Os_Fatd_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles Dwg_Os_Fatd.ColumnDisplayIndexChanged
        If ibln_control_search Then ibln_alter_display_index = True
    End Sub

#End Region

#Region " - Funcões - "

    Sub Filter_DataGrridView(ByVal Criterion As String)
        Search(Dwg_Os_Fatd, istr_criterion_filter_default & IIf(Criterion.Trim.Length > 0, " AND " & Criterion, ""))
    End Sub

    ''' <summary>
    ''' Busca os dados da tabela temporária das O.S. comerciais
    ''' </summary>
    ''' <param name="DataGridView_Owner"></param>
    ''' <param name="Criterion"></param>
    ''' <remarks></remarks>
    Private Sub Search(ByRef DataGridView_Owner As DataGridView, ByVal Criterion As String)
        Dim lstr_criterion_tmp As String = "SELECT * FROM `" & Clas_Main.Integracao.BD_Falcon.Replace("`", "") & "`.`tmp_" & istr_table_name_tmp_user & "`" & IIf(Criterion.Trim.Length > 0, " WHERE " & Criterion, "")
        'Parando a busca.
        ibln_control_search = False
        'Buscando os dados dos documentos.
        Fill_DataGridView(lstr_criterion_tmp, DataGridView_Owner)
        Sts_Status_Bars_Tssl_Rows_Count.Text = Format(DataGridView_Owner.RowCount, "#0")
        'Iniciando a busca.
        ibln_control_search = True
    End Sub

#End Region

End Class
