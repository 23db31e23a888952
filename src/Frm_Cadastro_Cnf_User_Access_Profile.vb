' Edits one user's access-profile rights, stored as a single `cnf_user_access_profile` row keyed
' by `id_user`. Leaving the user id box, or calling Search from outside, loads that row into nine
' rule checkboxes and then fills the user name and menu profile from the user view. Save checks
' whether a row exists, builds an UPDATE or an INSERT from the boxes, and runs it between START
' TRANSACTION and COMMIT. The `ibln_control_search` flag is shared by the key and focus handlers,
' so that focus moves caused by shortcuts do not start a search.
Imports System.Windows.Forms
Imports ADODB
Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Dic.Clas_PreDef_Df
Imports Falcon_Sup.Clas_Main
Imports Falcon_Sup.Mod_Hand
Imports Falcon_Sup.Clas_MySQL
Imports Falcon_Sup.Clas_Image
Imports Falcon_Dic.Str_Image_Database
Imports Falcon_Sup.Mod_Head
Imports GemBox.Spreadsheet

Public Class Frm_Cadastro_Cnf_User_Access_Profile

#Region "Declarations"

    ''' <summary>
    ''' Holds the user id the box had when it got focus. LostFocus compares against it so Search
    ''' runs only on a real change: entering with 5 and leaving with 5 queries nothing, while
    ''' leaving with 7 calls Search(7).
    ''' </summary>
    Dim idbl_Ctrl_Ids As Double = 0
    ''' <summary>
    ''' Gate for the user id focus handlers. While it is False, GotFocus neither selects text nor
    ''' records the id, and LostFocus does not search. Load and KeyDown lower it during their work
    ''' and raise it again afterwards.
    ''' </summary>
    Dim ibln_control_search As Boolean = True
    Dim istr_table_user As String = "usuarios"
    ''' <summary>
    ''' Used by the search window and by Search_User; Search_User falls back to `istr_table_user`
    ''' only when this name is blank.
    ''' </summary>
    Dim istr_view_user As String = "vw_usuarios"

#End Region 'Declaração Propriedades/Atributos

#Region "Loads"

    Private Sub Frm_Cadastro_Cnf_User_Access_Profile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ibln_control_search = False

        If Not Owner Is Nothing Then
            Me.Icon = Owner.Icon

            ' The form is centred on its owner and shifted down 30 pixels only when the owner's
            ' name contains the list-form prefix; otherwise it keeps its default position.
            If Owner.Name.Contains(CO_Form_List_Prefix) = True Then
                Center_Form_By_Owner(Me, Owner)
                Me.Top += 30
            End If
        End If

        ibln_control_search = True

    End Sub

    Private Sub Frm_Cadastro_Cnf_User_Access_Profile_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Returns the owner to the front before the form disposes itself.
        If Not Owner Is Nothing Then Owner.BringToFront()

        MyBase.Dispose()

    End Sub

    Private Sub Frm_Cadastro_Cnf_User_Access_Profile_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub Frm_Cadastro_Cnf_User_Access_Profile_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

    End Sub

    Private Sub Frm_Cadastro_Cnf_User_Access_Profile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+S and Ctrl+F mirror F6 and Escape, and the function returns here, so Ctrl
        ' combinations never reach the plain-key cases below.
        If e.Control Then
            ibln_control_search = False
            Select Case e.KeyCode
                Case Keys.S
                    e.SuppressKeyPress = True
                    ' Save is clicked only when the button is both enabled and visible; Close only
                    ' needs to be enabled.
                    If Tsp_Tools_Bars_Tsb_Saved.Enabled = True And Tsp_Tools_Bars_Tsb_Saved.Visible = True Then
                        Tsp_Tools_Bars_Tsb_Saved.PerformClick()
                    End If

                Case Keys.F
                    e.SuppressKeyPress = True
                    If Tsp_Tools_Bars_Tsb_Closed.Enabled = True Then
                        Tsp_Tools_Bars_Tsb_Closed.PerformClick()
                    End If

            End Select
            ibln_control_search = True

            Exit Sub
        End If

        ' Alt and Shift combinations are left to the default handling.
        If e.Alt Then Exit Sub
        If e.Shift Then Exit Sub

        ibln_control_search = False
        Select Case e.KeyCode
            Case Keys.F6
                e.SuppressKeyPress = True
                If Tsp_Tools_Bars_Tsb_Saved.Enabled = True And Tsp_Tools_Bars_Tsb_Saved.Visible = True Then
                    Tsp_Tools_Bars_Tsb_Saved.PerformClick()
                End If

            Case Keys.Escape
                e.SuppressKeyPress = True
                If Tsp_Tools_Bars_Tsb_Closed.Enabled = True Then
                    Tsp_Tools_Bars_Tsb_Closed.PerformClick()
                End If

            Case Keys.Enter
                ' The gate is raised before moving focus, unlike for F6 and Escape. Pressing Enter
                ' in the user id box therefore fires its LostFocus with searching on, so Enter
                ' acts like leaving the field.
                ibln_control_search = True
                e.SuppressKeyPress = True
                ' Jogar foco conforme sequencia.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, False)

        End Select
        ibln_control_search = True

    End Sub

#End Region 'Eventos do Form

#Region "Botões de comando"

    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Saved_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Saved.Click

        Dim lbln As Boolean
        Dim lstr_sql As String = String.Empty

        Try
            ' Both ids must be numeric and above zero. The profile id is filled by Search_User
            ' from `perfil_menu`, so a user with no profile shows "0" and is refused here.
            If CDbl(IIf(IsNumeric(Txt_Id_User.Text), Txt_Id_User.Text, 0)) > 0 AndAlso CDbl(IIf(IsNumeric(Txt_Id_Profile.Text), Txt_Id_Profile.Text, 0)) > 0 Then
                ' A true result selects UPDATE, and false selects INSERT. Only the INSERT sets
                ' `dt_cadastro` and `id_user`, and its trailing comma joins it to the shared SET
                ' list below.
                lbln = Valid_Registry_Table("`id_user`", "`cnf_user_access_profile`", "`id_user` = " & CDbl(Txt_Id_User.Text), Integracao.BD_Falcon)
                If lbln Then
                    lstr_sql = "UPDATE `cnf_user_access_profile` SET "
                Else
                    lstr_sql = "INSERT INTO `cnf_user_access_profile` SET " &
                        "`dt_cadastro` = CURRENT_TIMESTAMP(), " &
                        "`id_user` = " & CDbl(Txt_Id_User.Text) & ","
                End If

                ' Each rule column gets 1 or 0 from its checkbox. For example, with only New and
                ' Print checked, `rule_new` = 1, `rule_print` = 1 and the other seven are 0.
                lstr_sql = lstr_sql & "  `id_profile` = " & CDbl(Txt_Id_Profile.Text) & ", " &
                    "`rule_new` = " & (IIf(Chk_Rule_New.Checked = True, 1, 0)) & ", " &
                    "`rule_save` = " & (IIf(Chk_Rule_Save.Checked = True, 1, 0)) & ", " &
                    "`rule_delete` = " & (IIf(Chk_Rule_Delete.Checked = True, 1, 0)) & ", " &
                    "`rule_search` = " & (IIf(Chk_Rule_Search.Checked = True, 1, 0)) & ", " &
                    "`rule_print` = " & (IIf(Chk_Rule_Print.Checked = True, 1, 0)) & ", " &
                    "`rule_default` = " & (IIf(Chk_Rule_Default.Checked = True, 1, 0)) & ", " &
                    "`rule_mov_include` = " & (IIf(Chk_Rule_Mov_Include.Checked = True, 1, 0)) & ", " &
                    "`rule_mov_remove` = " & (IIf(Chk_Rule_Mov_Remove.Checked = True, 1, 0)) & ", " &
                    "`rule_mov_replace` = " & (IIf(Chk_Rule_Mov_Replace.Checked = True, 1, 0)) &
                    Set_User_Table_Name("", "")

                ' The WHERE clause is added only to the UPDATE, so the INSERT stays a plain SET
                ' list.
                If lbln Then lstr_sql = lstr_sql & " WHERE  `id_user` = " & CDbl(Txt_Id_User.Text)

                Adodb_Connection.Execute("START TRANSACTION")
                Execute(lstr_sql, True, True, 0)
                Adodb_Connection.Execute("COMMIT")

                MessageBox.Show("Registro salvo com sucesso.", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Você precisa informar um usuário!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            With Adodb_Connection
                ' When the connection holds ADO errors, the last one's description is shown and
                ' ROLLBACK is issued. Otherwise only the exception message is shown.
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Adodb_Connection.Execute("ROLLBACK")
                Else
                    MessageBox.Show("Erro: " & ex.Message, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        End Try

    End Sub

#End Region 'Botões de Comando

#Region "Pesquisa de usuários"

    Private Sub Btn_Localiza_User_Click(sender As Object, e As EventArgs) Handles Btn_Localiza_User.Click

        ' Opens a non-modal search over the user view in the domain schema, ordered by name. Each
        ' caption is paired with an alignment letter, and the same six column names serve both for
        ' display and for filtering.
        Dim lfrm = New Falcon_Sup.Frm_Pesquisa_Simples
        lfrm.P0_Search_Window_Title = "Cadastro de usuários"
        lfrm.P1_Origin_Method = "Search"
        lfrm.P2_Table_Name = istr_view_user
        lfrm.P3_Optional_Criterion = ""
        lfrm.P4_Order_By = "`nome`"
        lfrm.P5_Columns_Friend_Alignment = {{"Código", "D"},
                                            {"Nome", "E"},
                                            {"Usuário", "E"},
                                            {"Admin", "C"},
                                            {"Perfil", "D"},
                                            {"Descrição", "E"}}
        lfrm.P6_Columns_Name = {"id",
                                "nome",
                                "login",
                                "administrador",
                                "perfil_menu",
                                "descricao_perfil"}
        lfrm.P7_Columns_Filter = lfrm.P6_Columns_Name
        lfrm.P8_Return_Result = True ' Esta sobreposição se faz necessário para os casos em que se quer sobrepor uma buscar a partir de uma outra acionada em uma tela de list e abaixo de 1000 registros. Para poder retornar informações para a tela que a acionou.
        lfrm.P9_Group_By = ""
        lfrm.P10_Return_Columns_Deal = 0
        lfrm.P11_Return_Second_Parameter = ""
        lfrm.P12_Completed_Query = False
        ' Adds a single extra filter choice, Código on the `id` column, typed as bigint.
        lfrm.P13_Filters_ComboBox = {{"id", "Código", "bigint"}}
        lfrm.P14_Schema_Name = Integracao.BD_Dominio
        lfrm.P15_Prefix = False
        lfrm.P16_Return_Third_Parameter = ""

        lfrm.Show(Me)

    End Sub

#End Region 'Regra de negócios

#Region "Controle de Foco"

    Private Sub Txt_Id_User_LostFocus(sender As Object, e As EventArgs) Handles Txt_Id_User.LostFocus

        If ibln_control_search Then
            ' A non-numeric entry counts as 0 and never triggers a search. Only a blank box is
            ' rewritten to "0"; other non-numeric text is left as typed.
            If (IIf(IsNumeric(sender.Text), sender.Text, 0)) > 0 Then
                If idbl_Ctrl_Ids <> Convert.ToDouble(sender.text) Then Search(Convert.ToDouble(sender.Text))
            Else
                If sender.Text.ToString.Trim.Length = 0 Then sender.Text = "0"
            End If
        End If

    End Sub

    Private Sub Txt_Id_User_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Id_User.KeyPress
        Integer_Only(e.KeyChar, ChrW(0))
    End Sub

    Private Sub Txt_Id_User_GotFocus(sender As Object, e As EventArgs) Handles Txt_Id_User.GotFocus
        If ibln_control_search Then
            ' Selecting all the text lets the next keystroke replace the old id rather than append
            ' to it.
            sender.Focus()
            sender.Select()
            sender.SelectAll()
            ' A non-numeric box is recorded as 0, so any positive id typed afterwards counts as a
            ' change.
            idbl_Ctrl_Ids = Convert.ToDouble(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If
    End Sub

    Private Sub Txt_Id_User_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Id_User.KeyDown

        ' F3 inside the user id box opens the same user search as the button.
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            Btn_Localiza_User.PerformClick()
        End If

    End Sub

#End Region 'Controle de foco

#Region "Search"

    Public Sub Search(ByVal Id As Double, Optional ByVal Navigate_Type As String = "")

        Dim lstr_Sql As String = String.Empty
        Dim lobj As New Recordset

        Try
            ' The box shows the requested id before the query, so it holds that id even when no
            ' profile row exists.
            Txt_Id_User.Text = Id

            ' Backticks are stripped from the schema name and then added back, which keeps the
            ' qualified name quoted exactly once.
            lstr_Sql = "SELECT * FROM `" &
                                    Integracao.BD_Falcon.Replace("`", "") & "`." & "`cnf_user_access_profile`" &
                                    " WHERE `id_user` = " & (Id)
            If Query_Consult(lstr_Sql, lobj, True, True) Then
                With lobj
                    ' A closed recordset is skipped without touching the boxes.
                    If .State = ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Txt_Id_User.Text = IIf(IsDBNull(.Fields("id_user").Value), "0", .Fields("id_user").Value)

                            ' A DBNull rule becomes 0 and leaves its checkbox unchecked; otherwise
                            ' the stored value sets the box directly.
                            Chk_Rule_New.Checked = IIf(IsDBNull(.Fields("rule_new").Value), 0, .Fields("rule_new").Value)
                            Chk_Rule_Save.Checked = IIf(IsDBNull(.Fields("rule_save").Value), 0, .Fields("rule_save").Value)
                            Chk_Rule_Delete.Checked = IIf(IsDBNull(.Fields("rule_delete").Value), 0, .Fields("rule_delete").Value)
                            Chk_Rule_Search.Checked = IIf(IsDBNull(.Fields("rule_search").Value), 0, .Fields("rule_search").Value)
                            Chk_Rule_Print.Checked = IIf(IsDBNull(.Fields("rule_print").Value), 0, .Fields("rule_print").Value)
                            Chk_Rule_Default.Checked = IIf(IsDBNull(.Fields("rule_default").Value), 0, .Fields("rule_default").Value)
                            Chk_Rule_Mov_Include.Checked = IIf(IsDBNull(.Fields("rule_mov_include").Value), 0, .Fields("rule_mov_include").Value)
                            Chk_Rule_Mov_Remove.Checked = IIf(IsDBNull(.Fields("rule_mov_remove").Value), 0, .Fields("rule_mov_remove").Value)
                            Chk_Rule_Mov_Replace.Checked = IIf(IsDBNull(.Fields("rule_mov_replace").Value), 0, .Fields("rule_mov_replace").Value)
                        Else
                            ' With no stored row, every right starts checked, so saving a new user
                            ' without changes grants all nine rules.
                            Chk_Rule_New.Checked = True
                            Chk_Rule_Save.Checked = True
                            Chk_Rule_Delete.Checked = True
                            Chk_Rule_Search.Checked = True
                            Chk_Rule_Print.Checked = True
                            Chk_Rule_Default.Checked = True
                            Chk_Rule_Mov_Include.Checked = True
                            Chk_Rule_Mov_Remove.Checked = True
                            Chk_Rule_Mov_Replace.Checked = True
                        End If

                        .Close()
                    End If
                End With
            End If

            ' This runs after the profile query whether or not a row was found, because the user's
            ' name and menu profile come from the user view and not from the profile table.
            Search_User(IIf(IsNumeric(Txt_Id_User.Text), Txt_Id_User.Text, 0))

        Catch ex As Exception

        Finally

            lobj = Nothing

        End Try

    End Sub

    Private Sub Search_User(ByVal Id As Double)

        Dim lstr_Sql As String = String.Empty
        Dim lobj As New Recordset

        Try
            ' The view is used unless its name is blank, and the schema name is re-quoted the same
            ' way as in Search.
            lstr_Sql = "SELECT * FROM `" & Integracao.BD_Dominio.Replace("`", "") & "`.`" & IIf(istr_view_user.Trim.Length > 0, istr_view_user, istr_table_user) & "`" &
                " WHERE `id` = " & Id
            If Query_Consult(lstr_Sql, lobj, True, True) Then
                With lobj
                    If .State = ObjectStateEnum.adStateOpen Then
                        ' When no user matches, the name and profile boxes are cleared.
                        If .RecordCount > 0 Then
                            Txt_Ds_User.Text = IIf(IsDBNull(.Fields("nome").Value), "", .Fields("nome").Value)

                            ' A user without a `perfil_menu` gets "0" here, which makes Save
                            ' refuse the record.
                            Txt_Id_Profile.Text = IIf(IsDBNull(.Fields("perfil_menu").Value), "0", .Fields("perfil_menu").Value)
                            Txt_Ds_Profile.Text = IIf(IsDBNull(.Fields("descricao_perfil").Value), "", .Fields("descricao_perfil").Value)
                        Else
                            Txt_Ds_User.Text = ""
                            Txt_Id_Profile.Text = "0"
                            Txt_Ds_Profile.Text = ""
                        End If
                        ' Only an open recordset is closed; one that never opened is just released
                        ' in Finally.
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception

        Finally

            lobj = Nothing

        End Try

    End Sub

#End Region ' Search

End Class
