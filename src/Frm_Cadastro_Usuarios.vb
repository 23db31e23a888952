Imports ADODB
Imports Falcon_Sup

Public Class Frm_Cadastro_Usuarios

    Private istr_table_name As String = "usuarios"

    ''' <summary>
    ''' Clears the form into new-record state, so the next save inserts instead of updating.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_New_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_New.Click
        LimparCampos()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Save_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Save.Click
        SalvarUsuario()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Exclude_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Exclude.Click
        ExcluirUsuario()
    End Sub

    ''' <summary>
    ''' Opens the shared search form without blocking, with this form as its owner. P1_Origin_Method
    ''' names LocalizarUsuario, which is the only public loader here and takes the chosen user id.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Search_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Search.Click
        Dim Frm As New Frm_Pesquisa_Simples

        Frm.P0_Search_Window_Title = "Cadastro de usuários"
        Frm.P1_Origin_Method = "LocalizarUsuario"
        Frm.P2_Table_Name = "vw_usuarios"
        Frm.P3_Optional_Criterion = ""
        Frm.P4_Order_By = "`nome`"
        ' Each row pairs a column caption with an alignment letter. The rows line up by position
        ' with P6_Columns_Name, so "Código" goes with id and "Perfil" with perfil_menu. Both
        ' arrays must keep the same length and order.
        Frm.P5_Columns_Friend_Alignment = New String(,) {{"Código", "D"}, {"Nome", "E"}, {"Usuário", "E"}, {"Admin", "C"}, {"Perfil", "D"}, {"Descrição", "E"}}
        Frm.P6_Columns_Name = New String() {"id", "nome", "login", "administrador", "perfil_menu", "descricao_perfil"}
        Frm.P7_Columns_Filter = {"id", "nome", "login", "administrador", "perfil_menu", "descricao_perfil"}
        Frm.P8_Return_Result = True
        Frm.P9_Group_By = ""
        Frm.P10_Return_Columns_Deal = 0
        Frm.P11_Return_Second_Parameter = ""
        Frm.P12_Completed_Query = False
        Frm.P13_Filters_ComboBox = {{"id", "Código", "bigint"}}
        Frm.P14_Schema_Name = Clas_Main.Integracao.BD_Dominio
        Frm.P15_Prefix = False
        Frm.P16_Return_Third_Parameter = ""

        Frm.Show(Me)

    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Close_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties txtCodigoPrincipal, which is how SalvarUsuario tells a new record from an existing
    ''' one. It also re-enables txtLogin after LocalizarUsuario locked it. Rebuilding both lists
    ''' also drops any company check marks and any profile selection.
    ''' </summary>
    Private Sub LimparCampos()
        txtCodigoPrincipal.Clear()
        txtCodigo.Clear()
        txtNomeCompleto.Clear()
        txtLogin.Clear()
        txtSenha.Clear()
        txtConfirmacaoSenha.Clear()
        txtUltimoAcesso.Clear()
        cbPerfilMenu.SelectedIndex = -1
        txtLogin.Enabled = True

        ListarEmpresas()

        ListarPerfis()

        txtCodigo.Select()
    End Sub

    ''' <summary>
    ''' Validates in a fixed order. The first failing check shows a message, focuses the offending
    ''' control and leaves without touching the database.
    ''' </summary>
    Private Sub SalvarUsuario()
        If txtNomeCompleto.Text.Trim = "" Then
            MsgBox("Por favor, digite o nome do usuário!", MsgBoxStyle.Exclamation)
            txtNomeCompleto.Select()
            Exit Sub
        End If

        If txtLogin.Text.Trim = "" Then
            MsgBox("Por favor, digite o login do usuário!", MsgBoxStyle.Exclamation)
            txtLogin.Select()
            Exit Sub
        End If

        ' Trim is used only for the emptiness test, so a password of only spaces is rejected. The
        ' password is still compared and encrypted untrimmed below.
        If txtSenha.Text.Trim = "" Then
            MsgBox("Por favor, digite a senha do usuário!", MsgBoxStyle.Exclamation)
            txtSenha.Select()
            Exit Sub
        End If

        If txtConfirmacaoSenha.Text.Trim = "" Then
            MsgBox("Por favor, digite a confirmação de senha do usuário!", MsgBoxStyle.Exclamation)
            txtConfirmacaoSenha.Select()
            Exit Sub
        End If

        If cbPerfilMenu.SelectedIndex = -1 Then
            MsgBox("Por favor, selecione o perfil de acesso aos menus do sistema!", MsgBoxStyle.Exclamation)
            cbPerfilMenu.Select()
            Exit Sub
        End If

        ' On a mismatch both password boxes are cleared, so the user must retype both.
        If txtSenha.Text <> txtConfirmacaoSenha.Text Then
            MsgBox("A senha digitada é diferente da confirmação de senha." & vbNewLine & vbNewLine & _
                   "Por favor, tente novamente.", MsgBoxStyle.Exclamation)
            txtSenha.Clear()
            txtConfirmacaoSenha.Clear()
            txtSenha.Select()
            Exit Sub
        End If

        Dim Cmd As String

        ' txtCodigoPrincipal is filled only by a successful insert or by LocalizarUsuario. An
        ' empty value therefore means a new user.
        If txtCodigoPrincipal.Text = "" Then 'INSERT    
            Dim rst As New Recordset

            ' Looks up the login before inserting so that a duplicate is reported instead of
            ' written. If this query returns False, nothing is inserted and this method shows no
            ' message.
            Cmd = "SELECT * "
            Cmd &= "FROM `" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`.`usuarios` "
            Cmd &= "WHERE `login` = '" & Clas_Main.Set_String_MySql(txtLogin.Text, False) & "' "

            If Clas_MySQL.Query_Consult(Cmd, rst, True, True) = True Then
                If rst.RecordCount > 0 Then
                    FecharRecordset(rst)
                    MsgBox("O login digitado já existe." & vbNewLine & vbNewLine & _
                           "Por favor, selecione um login diferente.", MsgBoxStyle.Exclamation)
                    txtLogin.Select()
                    txtLogin.SelectAll()
                    Exit Sub
                End If

                Cmd = "INSERT INTO `" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`.`usuarios` SET "
                Cmd &= "`nome` = '" & Clas_Main.Set_String_MySql(txtNomeCompleto.Text.Trim, False) & "', "
                Cmd &= "`login` = '" & Clas_Main.Set_String_MySql(txtLogin.Text, False) & "', "
                Cmd &= "`senha` = '" & Clas_Main.Crypt(txtSenha.Text) & "', "
                ' Takes the first two characters of the combo text, which ListarPerfis formats as
                ' "NN. descricao". For example, "07. Vendas" gives 07, which MySQL reads as 7.
                ' Profile ids must therefore fit in two digits for this to hold.
                Cmd &= "`perfil_menu` = " & Strings.Left(cbPerfilMenu.Text, 2) & ", "
                ' Users created from this form are always stored as non-administrators.
                Cmd &= "`administrador` = FALSE "

                If Clas_MySQL.Execute(Cmd, True, True, 0) = True Then
                    ' The new id is padded to five digits, so 42 becomes "00042". Filling
                    ' txtCodigoPrincipal makes the next save on this form an UPDATE.
                    txtCodigoPrincipal.Text = Format(Mod_Hand.Get_Last_Insert_ID("`usuarios`", "`" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`"), "00000")
                    txtCodigo.Text = txtCodigoPrincipal.Text

                    ' The padded text is converted implicitly to the Integer parameter, so "00042"
                    ' arrives as 42.
                    GravarPermissoes(txtCodigoPrincipal.Text)

                    Clas_Main.GravaRastreamento("Criou o usuário `" & Clas_Main.Set_String_MySql(txtLogin.Text, False) & "`.")

                    MsgBox("Os dados do usuário foram gravados com sucesso!", MsgBoxStyle.Information)
                End If
            End If
            ' Closes the lookup recordset on every path that reaches here. The duplicate-login
            ' path closed it already and returned.
            FecharRecordset(rst)
        Else 'UPDATE
            ' The login is not part of the UPDATE. Together with txtLogin being disabled after a
            ' load, this keeps an existing user's login fixed.
            Cmd = "UPDATE `" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`.`usuarios` SET "
            Cmd &= "`nome` = '" & Clas_Main.Set_String_MySql(txtNomeCompleto.Text.Trim, False) & "', "
            Cmd &= "`senha` = '" & Clas_Main.Crypt(txtSenha.Text) & "', "
            Cmd &= "`perfil_menu` = " & Strings.Left(cbPerfilMenu.Text, 2) & " "
            ' The padded id is spliced in as-is, so `id` = 00042 is read by MySQL as 42.
            Cmd &= "WHERE `id` = " & txtCodigoPrincipal.Text & " "

            If Clas_MySQL.Execute(Cmd, True, True, 0) = True Then
                GravarPermissoes(txtCodigoPrincipal.Text)

                Clas_Main.GravaRastreamento("Alterou o cadastro do usuário `" & Clas_Main.Set_String_MySql(txtLogin.Text, False) & "`.")

                MsgBox("Os dados do usuário foram alterados com sucesso!", MsgBoxStyle.Information)
            End If
        End If

        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub

    ''' <summary>
    ''' Does nothing until a user has been loaded or saved. Only the usuarios row is deleted here;
    ''' usuarios_empresas rows are left as they are.
    ''' </summary>
    Private Sub ExcluirUsuario()
        Dim Cmd As String = ""

        If txtCodigoPrincipal.Text = "" Then Exit Sub

        If MsgBox("Tem certeza de que deseja excluir o usuário `" & txtLogin.Text & "`?", MsgBoxStyle.YesNo + _
                                                                                          MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

        Cmd = "DELETE FROM `" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`.`usuarios` "
        Cmd &= "WHERE `id` = " & txtCodigoPrincipal.Text & " "

        If Clas_MySQL.Execute(Cmd, True, True, 0) = True Then
            Clas_Main.GravaRastreamento("Excluiu o usuário `" & txtLogin.Text & "`.")

            LimparCampos()
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from the usuarios row with the given id, then checks the companies this user
    ''' is permitted for under the current system. An unknown id or a failed query resets the form.
    ''' </summary>
    Public Sub LocalizarUsuario(codigo As Integer)
        Dim Cmd As String
        Dim rst As New Recordset
        Dim rst2 As New Recordset

        Cmd = "SELECT * "
        Cmd &= "FROM `" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`.`usuarios` "
        Cmd &= "WHERE `id` = " & codigo & " "

        If Clas_MySQL.Query_Consult(Cmd, rst, True, True) = True Then
            If rst.RecordCount > 0 Then
                txtCodigoPrincipal.Text = Format(codigo, "00000")
                txtCodigo.Text = txtCodigoPrincipal.Text
                txtNomeCompleto.Text = rst.Fields("nome").Value.ToString
                txtLogin.Text = rst.Fields("login").Value.ToString
                ' Both password boxes receive the same Crypt result of the stored value, so they
                ' match. Saving without edits passes the comparison in SalvarUsuario and writes
                ' Crypt of that text back.
                txtSenha.Text = Clas_Main.Crypt(rst.Fields("senha").Value.ToString)
                txtConfirmacaoSenha.Text = Clas_Main.Crypt(rst.Fields("senha").Value.ToString)
                txtUltimoAcesso.Text = rst.Fields("ultimo_acesso").Value.ToString

                If IsDBNull(rst.Fields("perfil_menu").Value) Then
                    cbPerfilMenu.SelectedIndex = -1
                Else
                    ' Searches by the two-digit prefix that ListarPerfis writes. For example, 3
                    ' becomes "03", which matches "03. ...". If no item starts with it, FindString
                    ' gives -1 and the combo is left without a selection.
                    cbPerfilMenu.SelectedIndex = cbPerfilMenu.FindString(Format(Convert.ToInt32(rst.Fields("perfil_menu").Value), "00"))
                End If

                ' Locks the login of an existing user, matching the UPDATE, which never writes it.
                txtLogin.Enabled = False

                ' The list must be rebuilt before the check marks are applied, because
                ' ListarEmpresas clears every item.
                ListarEmpresas()

                Cmd = "SELECT `empresa`, `id_permissao` "
                Cmd &= "FROM `" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`.`usuarios_empresas` "
                Cmd &= "WHERE `id_usuario` = " & rst.Fields("id").Value & " "
                ' Uses the same system id lookup as GravarPermissoes, so only rows written for
                ' this system are read back.
                Cmd &= "AND `id_sistema` = " & Clas_Main.Get_Id_System(Clas_Main.Tables_Prefix & "_") & " "
                Cmd &= "ORDER BY `empresa` "

                If Clas_MySQL.Query_Consult(Cmd, rst2, True, True) = True Then
                    While rst2.EOF = False
                        ' Matches each permission row to a list item by exact text.
                        ' GravarPermissoes stores the item text, so rows it wrote match. Companies
                        ' without a row stay unchecked.
                        For A As Integer = 0 To lvEmpresas.Items.Count - 1
                            If lvEmpresas.Items(A).Text = rst2.Fields("empresa").Value.ToString Then
                                lvEmpresas.Items(A).Checked = rst2.Fields("id_permissao").Value
                            End If
                        Next

                        rst2.MoveNext()
                    End While
                End If
            Else
                MsgBox("Usuário não cadastrado!", MsgBoxStyle.Exclamation)
                LimparCampos()
            End If
        Else
            MsgBox("Ocorreu um erro ao consultar os dados do usuário!", MsgBoxStyle.Critical)

            LimparCampos()
        End If

        ' Both recordsets are closed on every path. FecharRecordset skips one that was never
        ' opened.
        FecharRecordset(rst2)
        FecharRecordset(rst)

        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub

    
    ''' <summary>
    ''' Lists, as companies, the schemas whose names start with Tables_Prefix plus "_" and are not
    ''' matched by the audit pattern. With prefix "abc", schema "abc_loja1" passes LEFT(name, 4) =
    ''' 'abc_', and Mid from position 5 shows it as "LOJA1".
    ''' </summary>
    Private Sub ListarEmpresas()
        Dim Cmd As String = ""
        Dim rst As New Recordset

        lvEmpresas.Items.Clear()

        Cmd = "SELECT `schema_name` "
        Cmd &= "FROM `information_schema`.`SCHEMATA` "
        Cmd &= "WHERE LEFT(`SCHEMA_NAME`, " & Len(Clas_Main.Tables_Prefix) + 1 & ") = '" & Clas_Main.Tables_Prefix & "_' "
        Cmd &= " AND SCHEMA_NAME NOT LIKE '%_audit'"
        Cmd &= "ORDER BY `SCHEMA_NAME` "

        If Clas_MySQL.Query_Consult(Cmd, rst, True, True) = True Then
            If rst.RecordCount > 0 Then
                While rst.EOF = False
                    lvEmpresas.Items.Add(UCase(Mid(rst.Fields("schema_name").Value, Len(Clas_Main.Tables_Prefix) + 2)))

                    rst.MoveNext()
                End While
            End If
        End If

        FecharRecordset(rst)
    End Sub

    ''' <summary>
    ''' Replaces this user's permission rows for the current system. It deletes them all, then
    ''' inserts one row per listed company with its check state. A system id of 0 is treated as a
    ''' failure and leaves the rows unchanged.
    ''' </summary>
    Private Sub GravarPermissoes(id_usuario As Integer)
        Dim Cmd As String = ""
        Dim rst As New Recordset
        Dim Id_Sistema As Integer

        Id_Sistema = Clas_Main.Get_Id_System(Clas_Main.Tables_Prefix & "_")

        If Id_Sistema = 0 Then
            MsgBox("Ocorreu um erro ao gravar as permissões de acesso para este usuário!" & vbNewLine & vbNewLine & _
                   "As permissões não serão alteradas.", MsgBoxStyle.Exclamation)

            Exit Sub
        End If

        Cmd = "DELETE "
        Cmd &= "FROM `" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`.`usuarios_empresas` "
        Cmd &= "WHERE `id_usuario` = " & id_usuario & " "
        Cmd &= "AND `id_sistema` = '" & Id_Sistema & "' "

        ' The delete's result is not checked, and the inserts run regardless.
        Clas_MySQL.Execute(Cmd, True, True, 0)

        For A As Integer = 0 To lvEmpresas.Items.Count - 1
            Cmd = "INSERT INTO `" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`.`usuarios_empresas` SET "
            Cmd &= "`id_usuario` = " & id_usuario & ", "
            Cmd &= "`empresa` = '" & lvEmpresas.Items(A).Text & "', "
            Cmd &= "`id_sistema` = '" & Id_Sistema & "', "
            ' The Boolean Checked value concatenates as "True" or "False", which MySQL accepts as
            ' the literals TRUE and FALSE.
            Cmd &= "`id_permissao` = " & lvEmpresas.Items(A).Checked & " "

            Clas_MySQL.Execute(Cmd, True, True, 0)
        Next A
    End Sub

    ''' <summary>
    ''' Each text box selects its whole content on focus, so typing replaces the value.
    ''' </summary>
    Private Sub txtNomeCompleto_GotFocus(sender As Object, e As EventArgs) Handles txtNomeCompleto.GotFocus
        txtNomeCompleto.SelectAll()
    End Sub

    Private Sub txtLogin_GotFocus(sender As Object, e As EventArgs) Handles txtLogin.GotFocus
        txtLogin.SelectAll()
    End Sub

    Private Sub txtSenha_GotFocus(sender As Object, e As EventArgs) Handles txtSenha.GotFocus
        txtSenha.SelectAll()
    End Sub

    Private Sub txtConfirmacaoSenha_GotFocus(sender As Object, e As EventArgs) Handles txtConfirmacaoSenha.GotFocus
        txtConfirmacaoSenha.SelectAll()
    End Sub

    Private Sub txtUltimoAcesso_GotFocus(sender As Object, e As EventArgs) Handles txtUltimoAcesso.GotFocus
        txtUltimoAcesso.SelectAll()
    End Sub

    ''' <summary>
    ''' Disposes the form once closed, so it cannot be shown again and a new instance is needed.
    ''' </summary>
    Private Sub frmCadastroUsuarios_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Owner.BringToFront()

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Reveals the current password text in txtSenhaDescrip only when the logged-in user's Id is 0
    ''' and F10 is pressed.
    ''' </summary>
    Private Sub frmCadastroUsuarios_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Usuário ROOT
        If Clas_Main.Usuario.Id = 0 And e.KeyCode = Keys.F10 Then
            txtSenhaDescrip.Visible = True
            txtSenhaDescrip.Text = txtSenha.Text
        End If
    End Sub

    ''' <summary>
    ''' Routes the shortcuts through PerformClick, so they run exactly the same handlers as the
    ''' toolbar buttons.
    ''' </summary>
    Private Sub TratamentoTeclasDeAtalho(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Tsp_Tools_Bars_Tsb_Close.PerformClick()

        ElseIf e.Control = True And e.KeyCode = Keys.N Then
            'CTRL + N - NOVO REGISTRO
            Tsp_Tools_Bars_Tsb_New.PerformClick()

        ElseIf e.Control = True And e.KeyCode = Keys.S Then
            'CTRL + S - GRAVAR REGISTRO
            Tsp_Tools_Bars_Tsb_Save.PerformClick()

        ElseIf e.Control = True And e.KeyCode = Keys.E Then
            'CTRL + E - EXCLUIR REGISTRO
            Tsp_Tools_Bars_Tsb_Exclude.PerformClick()

        ElseIf e.Control = True And e.KeyCode = Keys.L Then
            'CTRL + L - PESQUISAR / LISTAR REGISTROS / LOCALIZAR
            Tsp_Tools_Bars_Tsb_Search.PerformClick()

        End If
    End Sub

    ''' <summary>
    ''' Fills the company and profile lists before the user can pick from them.
    ''' </summary>
    Private Sub frmCadastroUsuarios_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ListarEmpresas()
        ListarPerfis()

    End Sub

    ''' <summary>
    ''' Builds items as a two-digit id, a dot and the description, for example id 5 with "Gerente"
    ''' gives "05. Gerente". SalvarUsuario and LocalizarUsuario both rely on this prefix. Clearing
    ''' the items also drops the current selection.
    ''' </summary>
    Private Sub ListarPerfis()
        Dim Cmd As String = ""
        Dim rst As New Recordset

        cbPerfilMenu.Items.Clear()

        Cmd = "SELECT * "
        Cmd &= "FROM `" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`.`permissao_menu` "
        Cmd &= "ORDER BY `id_permissao` "

        If Clas_MySQL.Query_Consult(Cmd, rst, True, True) = True Then
            While rst.EOF = False
                cbPerfilMenu.Items.Add(Format(rst.Fields("id_permissao").Value, "00") & ". " & rst.Fields("descricao").Value.ToString)

                rst.MoveNext()
            End While
        End If

        FecharRecordset(rst)
    End Sub

    ''' <summary>
    ''' Calls Close only on an open recordset. Paths that close one early and again at the end
    ''' therefore do not call Close twice.
    ''' </summary>
    Private Sub FecharRecordset(rst As Recordset)
        If rst IsNot Nothing AndAlso rst.State <> ObjectStateEnum.adStateClosed Then
            rst.Close()
        End If
    End Sub

    ''' <summary>
    ''' SuppressKeyPress stops Enter from reaching the text box. The text is converted implicitly to
    ''' LocalizarUsuario's Integer parameter.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then 'Enter 
            e.SuppressKeyPress = True

            If txtCodigo.Text = "" Then Exit Sub

            LocalizarUsuario(txtCodigo.Text)

        ElseIf e.KeyCode = Keys.F3 Then 'F3 Pesquisa

        End If
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        ' Filters typed characters through Clas_Main.SomenteInteger before they reach the box.
        Call Clas_Main.SomenteInteger(e.KeyChar, sender, False)
    End Sub

    ''' <summary>
    ''' Reloads the profiles from the database, which also clears the current selection.
    ''' </summary>
    Private Sub btListarPerfisAcesso_Click(sender As Object, e As EventArgs) Handles btListarPerfisAcesso.Click
        ListarPerfis()
    End Sub
End Class
