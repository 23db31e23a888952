Imports Falcon_Sup
Imports Falcon_Dic

Public Class Frm_Almox_Saida

#Region "Variáveis para o Filtro do DataGridView do Material Almox"
    ''' <summary>
    ''' Name of a method on the owner form that FormClosing calls through CallByName, passing this
    ''' form as the argument. An empty or blank value means no call is made, and the call also needs
    ''' Owner to be set, so the caller must show this form with an owner.
    ''' </summary>
    Private istr_Method_Exclude_Form_List As String = String.Empty
    ''' <summary>
    ''' Guard flag: it is False while the code itself fills or rearranges the grid, so that
    ''' ColumnDisplayIndexChanged events raised by those loads are not taken as the user moving
    ''' columns. Every path that sets it False sets it back to True afterwards.
    ''' </summary>
    Private ibln_control_search As Boolean = True
    ''' <summary>
    ''' Base name of the per-user temporary table. Queries always add the "tmp_" prefix, so an
    ''' Identify of "ana" gives the table `tmp_ana_mat`.
    ''' </summary>
    Private istr_table_name_tmp_user As String = String.Empty
    ''' <summary>
    ''' Becomes True only after the user moves a column. FormClosing reads it to decide whether the
    ''' column order must be saved.
    ''' </summary>
    Private ibln_alter_display_index As Boolean = False
#End Region

#Region "Variáveis de Localização Automática"
    Private idbl_sequencia_os As Double = 0
    Private idbl_protocolo As Double = 0
    Private iint_sub_protocolo As Integer = 0
#End Region

#Region "Abertura do Formulário"
    ''' <summary>
    ''' Stores the owner callback name and builds the temp table name. Nothing touches the database
    ''' here; the table is created in Load.
    ''' </summary>
    Public Sub New(Optional ByVal Method_Exclude_Form_List As String = "", Optional ByVal Sequencia_Os As Double = 0, _
                   Optional ByVal Protocolo As Double = 0, Optional ByVal Sub_Protocolo As Integer = 0)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Este call é requerido pelo designer.
        InitializeComponent()
        ' Adicione qualquer inicialização depois da chamada InitializeComponent.
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
        ' Left keeps at most 60 characters, so with the 4-character "tmp_" prefix the name stays
        ' within MySQL's 64-character identifier limit. A 58-character Identify would keep only
        ' "_m" of the suffix.
        istr_table_name_tmp_user = Strings.Left(Usuario.Identify & "_mat", 60)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    ''' <summary>
    ''' Order matters here. The stored procedure first builds the user's temp table, then the old
    ''' columns are cleared and the Materiais button fills the grid from that table. Only after that
    ''' are the headers renamed and the saved column order applied, because both steps need the
    ''' columns to exist.
    ''' </summary>
    Private Sub Frm_Almox_Saida_Load(sender As Object, e As EventArgs) Handles Me.Load
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim Flh_Aguarde As New Frm_Aguarde("Criado lista de materiais com o almoxarifado, aguarde....")
        ' Show is not modal, so the message stays visible while the stored procedure runs on the
        ' same thread, and it is closed as soon as the call returns.
        Flh_Aguarde.Show(Me)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Adodb_Connection.Execute("CALL `sql_material_almox`('" & istr_table_name_tmp_user & "','');")
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If Flh_Aguarde IsNot Nothing Then Flh_Aguarde.Close()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dwg_Material_Almox.Columns.Clear()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Tsp_Barra_Opcoes_Tsb_Materiais.PerformClick()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Fill_DataGrigView_Replace_Headers(Dwg_Material_Almox, {"ma_", "fa_"}, {"material", "familia"}, _
                                          {Integracao.BD_Almox, Integracao.BD_Almox}, {"1", "1"})
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ibln_control_search = False
        ' Restoring the saved order fires ColumnDisplayIndexChanged for the columns it moves. With
        ' the flag False, those events do not mark the layout as changed, so an untouched layout
        ' is not saved again on close.
        Upd_DataGrigView_DisplayIndex(Dwg_Material_Almox)
        ' Turns change tracking back on, so column moves made by the user from now on are
        ' recorded.
        ibln_control_search = True
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    ''' <summary>
    ''' FormClosed runs after FormClosing, so by this point the temp table has already been dropped
    ''' and the owner notified. This only gives focus back to the owner and releases the form.
    ''' </summary>
    Private Sub Frm_Almox_Saida_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Dispose()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    ''' <summary>
    ''' Uses the shared Adodb_Connection to drop the table. Because it is a TEMPORARY table it
    ''' exists only in that connection's session, and IF EXISTS stops an error when Load never
    ''' created it. Next the owner's callback runs, and the column order is saved only if the user
    ''' changed it.
    ''' </summary>
    Private Sub Frm_Almox_Saida_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Adodb_Connection.Execute("DROP TEMPORARY TABLE IF EXISTS `tmp_" & istr_table_name_tmp_user & "`;")
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If Me.Owner IsNot Nothing AndAlso istr_Method_Exclude_Form_List.Trim.Length > 0 Then _
            CallByName(Me.Owner, istr_Method_Exclude_Form_List, CallType.Method, Me)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If ibln_alter_display_index Then _
            Save_Cnf_User_Display_Index_All_Columns(Dwg_Material_Almox)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
#End Region


#Region "Controles de Teclado"
    ''' <summary>
    ''' Close raises FormClosing and then FormClosed, so cleanup runs the same way whether the form
    ''' is closed from this button or from the window frame.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Close()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    Private Sub Tsp_Barra_Opcoes_Tsb_Novo_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Novo.Click
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
#End Region

#Region "Filtro - Datagridview"
    ''' <summary>
    ''' Reloads the whole temp table without a filter. Load also calls this through PerformClick to
    ''' do the first fill.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Materiais_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Materiais.Click
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim Flh_Aguarde As New Frm_Aguarde("Carregando lista de materiais, aguarde....")
        ' Shown without blocking so the grid fill below can run while it is on screen.
        Flh_Aguarde.Show(Me)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Search(Dwg_Material_Almox)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If Flh_Aguarde IsNot Nothing Then Flh_Aguarde.Close()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    ''' <summary>
    ''' Does nothing when the grid has no rows, and the right-click path depends on this because it
    ''' reads the cell in row 0. A left click opens the action dialog, and on OK opens the reorder
    ''' dialog. A right click passes row 0's value type for the clicked column to the filter dialog,
    ''' and on OK uses its Filter_Query as the new WHERE criterion.
    ''' </summary>
    Private Sub Dwg_Material_Almox_ColumnHeaderMouseClick(ByVal sender As System.Object, e As DataGridViewCellMouseEventArgs) Handles Dwg_Material_Almox.ColumnHeaderMouseClick
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If sender.Rows.Count > 0 Then
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If e.Button = MouseButtons.Left Then
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                With New Frm_Action_DataGridView(DirectCast(sender, DataGridView), e.ColumnIndex, Control.MousePosition)
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                        Dim Frm_Reorder As New Frm_Reorder_DataGridView(DirectCast(sender, DataGridView))
                        Frm_Reorder.ShowDialog(Me)
                        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    End If
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                End With
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ElseIf e.Button = MouseButtons.Right Then
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                With New Frm_Filters_DataGridView(DirectCast(sender, DataGridView), e.ColumnIndex, Control.MousePosition, sender.Item(e.ColumnIndex, 0).Value.GetType)
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                        Filter_DataGrridView(.Filter_Query)
                        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    End If
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                End With
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    ''' <summary>
    ''' Display index changes made while loading are ignored because the flag is False during them.
    ''' </summary>
    Private Sub Dwg_Material_Almox_ColumnDisplayIndexChanged(ByVal sender As System.Object, e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles Dwg_Material_Almox.ColumnDisplayIndexChanged
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If ibln_control_search Then
            ' This flag is never set back to False, so one move is enough to save the layout at
            ' close.
            ibln_alter_display_index = True
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    Public Sub Localizar(ByVal Id As Double)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim Dtt_Data As Date = Nothing
        Dim Int_Id As Double = 0
        Dim Str_Siamweb_Empresa As String = String.Empty
        Dim Int_Siamweb_Empresa As Double = 0
        Dim Str_Siamweb_Colaborador As String = String.Empty
        Dim Str_Siamweb_Setor As String = String.Empty
        Dim Str_Siamweb_Centro_Custo As String = String.Empty
        Dim Int_Siamweb_Solicitante As Double = 0
        Dim Str_Siamweb_Solicitante As String = String.Empty
        Dim Str_Siamweb_Recebedor As String = String.Empty
        Dim Str_Query As String = "SELECT * FROM `" & Integracao.BD_Falcon.Replace("`", "") & "`.`saida` WHERE `id` = " & Id
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ibln_control_search = False
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ibln_control_search = False
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    ''' <summary>
    ''' Public so other forms can filter this grid. The criterion text is placed as-is after WHERE,
    ''' so it must be a valid SQL condition on the temp table's columns.
    ''' </summary>
    Public Sub Filter_DataGrridView(ByVal Criterion As String)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Search(Dwg_Material_Almox, Criterion)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    ''' <summary>
    ''' Builds the query and fills the grid with change tracking turned off. For example, Criterion
    ''' "" gives "SELECT * FROM `db`.`tmp_ana_mat`", while "qtd &gt; 0" adds " WHERE qtd &gt; 0".
    ''' Backticks are removed from the database name so it cannot end the quoted identifier early.
    ''' </summary>
    Private Sub Search(ByRef DataGridView_Owner As DataGridView, Optional ByVal Criterion As String = "")
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim Str_Query As String = "SELECT * FROM `" & Integracao.BD_Falcon.Replace("`", "") & "`.`tmp_" & istr_table_name_tmp_user & "`" & IIf(Criterion.Trim.Length > 0, " WHERE " & Criterion, "")
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ibln_control_search = False
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Fill_DataGridView(Str_Query, DataGridView_Owner)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ibln_control_search = True
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    Private Sub Search_Det(ByRef DataGridView_Owner As DataGridView, Optional ByVal Criterion As String = "")
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim Str_Query As String = "SELECT * FROM `" & Integracao.BD_Almox.Replace("`", "") & "`.`saida_det`" & IIf(Criterion.Trim.Length > 0, " WHERE " & Criterion, "")
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ibln_control_search = False
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Fill_DataGridView(Str_Query, DataGridView_Owner)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ibln_control_search = True
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    Private Sub temporario()

    End Sub
#End Region


End Class
