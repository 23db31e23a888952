Imports Falcon_Sys

''' <summary>Users, menu permission profiles, special access rights and the symbology screen.</summary>
Public Class UsersPermissionsTests

#Region "Helpers"

    ''' <summary>
    ''' Shorthand for UI.Control(Of TextBox). It searches nested controls and throws when no control
    ''' has that name.
    ''' </summary>
    Private Shared Function Txt(ByVal Form As Form, ByVal Name As String) As TextBox
        Return UI.Control(Of TextBox)(Form, Name)
    End Function

    ''' <summary>
    ''' Calls the form's private KeyDown handler directly, with the text box as sender and Enter as
    ''' the key, as typing Enter would. UI.Invoke matches the handler name exactly, so the users
    ''' form takes txtCodigo_KeyDown and the profiles form TxtCodigo_KeyDown. The pump then lets
    ''' whatever the handler queued run.
    ''' </summary>
    Private Shared Sub Press_Enter(ByVal Form As Form, ByVal Handler As String, ByVal Box As String)
        UI.Invoke(Form, Handler, Txt(Form, Box), New KeyEventArgs(Keys.Enter))
        UI.Pump()
    End Sub

    ''' <summary>A profile whose listed menu items are stored as not enabled.</summary>
    Private Shared Function New_Profile(ByVal Description As String, ParamArray Disabled As String()) As Integer
        ' The id is read back by description, so each test gives its profile a description no
        ' other row uses.
        Db.Exec("INSERT INTO `selteza`.`permissao_menu` (`descricao`) VALUES (?)", Description)
        Dim lint_Id As Integer = CInt(Db.Scalar("SELECT `id_permissao` FROM `selteza`.`permissao_menu` WHERE `descricao` = ?", Description))
        ' Each listed name gets a detail row with habilitado 0 and id_detalhe counting from 1.
        ' New_Profile("X", "Mnu_Erros") makes one row with id_detalhe 1; with no names the profile
        ' has no detail rows at all.
        For i As Integer = 0 To Disabled.Length - 1
            Db.Exec("INSERT INTO `selteza`.`permissao_menu_det` (`id_sistema`, `id_detalhe`, `id_permissao`, `name`, `habilitado`) VALUES (1, ?, ?, ?, 0)", i + 1, lint_Id, Disabled(i))
        Next
        Return lint_Id
    End Function

    ''' <summary>A user (password "senha") allowed into company demo.</summary>
    Private Shared Function New_User(ByVal Login As String, ByVal Profile As Integer) As Integer
        ' The password is stored the way the program stores it, through Clas_Main.Crypt, so
        ' logging in with "senha" matches.
        Db.Exec("INSERT INTO `selteza`.`usuarios` (`nome`, `login`, `senha`, `perfil_menu`) VALUES (?, ?, ?, ?)", "Nome " & Login, Login, Falcon_Sup.Clas_Main.Crypt("senha"), Profile)
        Dim lint_Id As Integer = CInt(Db.Scalar("SELECT `id` FROM `selteza`.`usuarios` WHERE `login` = ?", Login))
        ' A positional insert: the values follow the table's column order and give the user a
        ' company row for DEMO.
        Db.Exec("INSERT INTO `selteza`.`usuarios_empresas` VALUES (?, 'DEMO', 1, 1)", lint_Id)
        Return lint_Id
    End Function

    ''' <summary>
    ''' Signs in as the default user and opens the users screen from the main menu.
    ''' </summary>
    Private Shared Function Open_Users() As Frm_Cadastro_Usuarios
        Return Program.Open_Menu(Of Frm_Cadastro_Usuarios)(Program.Login(), "Mnu_Cadastro_Usuarios")
    End Function

    Private Shared Sub Fill_User(ByVal Form As Form, ByVal Name As String, ByVal Login As String, ByVal PassWord As String, ByVal Confirm As String, ByVal Profile As Integer)
        Txt(Form, "txtNomeCompleto").Text = Name
        Txt(Form, "txtLogin").Text = Login
        Txt(Form, "txtSenha").Text = PassWord
        Txt(Form, "txtConfirmacaoSenha").Text = Confirm
        ' Profile entries begin with the code in two digits, a dot and a space, so profile 7 is
        ' found by the prefix "07. ". A code not listed gives -1, which leaves no profile
        ' selected.
        Dim lcmb As ComboBox = UI.Control(Of ComboBox)(Form, "cbPerfilMenu")
        lcmb.SelectedIndex = lcmb.FindString(Format(Profile, "00") & ". ")
    End Sub

    ''' <summary>
    ''' Nodes are found by their Name through every level of the tree; First throws when none
    ''' matches.
    ''' </summary>
    Private Shared Function Node(ByVal Form As Form, ByVal Name As String) As TreeNode
        Return UI.Control(Of TreeView)(Form, "tvPermissoes").Nodes.Find(Name, True).First
    End Function

    Private Shared Function Menu_Item(ByVal Main As Form, ByVal Name As String) As ToolStripItem
        Return Program.Menu_Item(Main.MainMenuStrip.Items, Name)
    End Function

    ''' <summary>In the open search window: filters by Text and picks the only row found.</summary>
    Private Shared Sub Pick_In_Search(ByVal Text As String)
        ' Takes the search window opened last. The title check makes sure it is the user search.
        Dim lfrm As Falcon_Sup.Frm_Pesquisa_Simples = UI.Find(Of Falcon_Sup.Frm_Pesquisa_Simples)()
        Assert.NotNull(lfrm)
        Assert.Equal("Cadastro de usuários", lfrm.Text)
        Txt(lfrm, "Txt_Filter").Text = Text
        UI.Control(Of Button)(lfrm, "Btn_Search").PerformClick()
        ' The filter must narrow the grid to one row, so Select picks exactly that user.
        Assert.Equal(1, UI.Control(Of DataGridView)(lfrm, "Dwg_Result").Rows.Count)
        UI.Control(Of Button)(lfrm, "Btn_Select").PerformClick()
        UI.Pump()
    End Sub

#End Region

#Region "Users"

    <Fact>
    Public Sub Create_User_With_Profile_And_Company_Then_Log_In()
        UI.Run(Sub()
                   Dim lint_Profile As Integer = New_Profile("Perfil Criar Usuario")
                   Dim lfrm As Frm_Cadastro_Usuarios = Open_Users()
                   ' New readies the form for a new user before the fields are filled.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_New")
                   Fill_User(lfrm, "Usuário Criado", "usr_criado", "s3nha", "s3nha", lint_Profile)
                   ' Ticking DEMO in the company list is what gives the new user that company.
                   UI.Control(Of ListView)(lfrm, "lvEmpresas").Items.Cast(Of ListViewItem).First(Function(i) i.Text = "DEMO").Checked = True
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")

                   Assert.Equal({"Os dados do usuário foram gravados com sucesso!"}, UI.Messages.ToArray)
                   Dim lint_Id As Integer = CInt(Db.Scalar("SELECT `id` FROM `selteza`.`usuarios` WHERE `login` = 'usr_criado' AND `perfil_menu` = ?", lint_Profile))
                   ' The saved id is shown five digits wide, so id 42 shows as 00042.
                   Assert.Equal(Format(lint_Id, "00000"), Txt(lfrm, "txtCodigoPrincipal").Text)
                   ' The company link is stored for system 1 with permission 1.
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT `id_permissao` FROM `selteza`.`usuarios_empresas` WHERE `id_usuario` = ? AND `empresa` = 'demo' AND `id_sistema` = 1", lint_Id)))
                   ' The create is written to the audit table under the acting login, the admin
                   ' who opened the screen.
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM `selteza`.`rastreamento` WHERE `descricao` = 'Criou o usuário `usr_criado`.' AND `login` = 'admin'")))

                   ' Logging in as the new user shows the password and company were stored in a
                   ' usable form.
                   Dim lfrm_Main As Frm_Principal = Program.Login("usr_criado", "s3nha")
                   Assert.NotNull(lfrm_Main)
                   Assert.True(lfrm_Main.Visible)
                   Assert.Equal(lint_Id, Falcon_Sup.Clas_Main.Usuario.Id)
               End Sub)
    End Sub

    <Fact>
    Public Sub Edit_User_Found_By_Enter_On_The_Code()
        UI.Run(Sub()
                   Dim lint_Id As Integer = New_User("usr_editar", 1)
                   Dim lfrm As Frm_Cadastro_Usuarios = Open_Users()
                   Txt(lfrm, "txtCodigo").Text = lint_Id.ToString
                   ' Enter on the typed code loads that user into the form.
                   Press_Enter(lfrm, "txtCodigo_KeyDown", "txtCodigo")
                   Assert.Equal("Nome usr_editar", Txt(lfrm, "txtNomeCompleto").Text)
                   ' The password box shows the plain password, not the stored form.
                   Assert.Equal("senha", Txt(lfrm, "txtSenha").Text)
                   Assert.True(UI.Control(Of ListView)(lfrm, "lvEmpresas").Items.Cast(Of ListViewItem).First(Function(i) i.Text = "DEMO").Checked)

                   Txt(lfrm, "txtNomeCompleto").Text = "Nome Alterado"
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
                   Assert.Equal({"Os dados do usuário foram alterados com sucesso!"}, UI.Messages.ToArray)
                   Assert.Equal("Nome Alterado", Db.Scalar("SELECT `nome` FROM `selteza`.`usuarios` WHERE `id` = ?", lint_Id))
                   ' An ordinary user stays one when edited.
                   Assert.Equal(0L, CLng(Db.Scalar("SELECT `administrador` FROM `selteza`.`usuarios` WHERE `id` = ?", lint_Id)))
                   ' The edit leaves one audit row naming the login.
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM `selteza`.`rastreamento` WHERE `descricao` = 'Alterou o cadastro do usuário `usr_editar`.'")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Find_User_Through_Pesquisar()
        UI.Run(Sub()
                   Dim lint_Id As Integer = New_User("usr_pesquisado", 1)
                   Dim lfrm As Frm_Cadastro_Usuarios = Open_Users()
                   ' Search opens the simple search window titled for users, which Pick_In_Search
                   ' then answers.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Search")
                   Pick_In_Search("usr_pesquisado")
                   Assert.Equal(Format(lint_Id, "00000"), Txt(lfrm, "txtCodigoPrincipal").Text)
                   Assert.Equal("usr_pesquisado", Txt(lfrm, "txtLogin").Text)
                   ' Finding a user through search shows no message box.
                   Assert.Empty(UI.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub Delete_User()
        UI.Run(Sub()
                   Dim lint_Id As Integer = New_User("usr_excluir", 1)
                   Dim lfrm As Frm_Cadastro_Usuarios = Open_Users()
                   Txt(lfrm, "txtCodigo").Text = lint_Id.ToString
                   Press_Enter(lfrm, "txtCodigo_KeyDown", "txtCodigo")
                   ' No answer is queued, so the watcher answers the confirmation box Yes.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Exclude")
                   Assert.Equal({"Tem certeza de que deseja excluir o usuário `usr_excluir`?"}, UI.Messages.ToArray)
                   Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM `selteza`.`usuarios` WHERE `id` = ?", lint_Id)))
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM `selteza`.`rastreamento` WHERE `descricao` = 'Excluiu o usuário `usr_excluir`.'")))
                   ' After the delete the form no longer shows a code.
                   Assert.Equal("", Txt(lfrm, "txtCodigoPrincipal").Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub User_Save_Errors()
        UI.Run(Sub()
                   ' Created beforehand so the third save hits a login already taken.
                   New_User("usr_existente", 1)
                   Dim lfrm As Frm_Cadastro_Usuarios = Open_Users()
                   ' Each Fill_User rewrites every field, so each save fails for one reason only:
                   ' an empty name, then a password that differs from its confirmation, then a
                   ' duplicate login.
                   Fill_User(lfrm, "", "usr_novo", "a", "a", 1)
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
                   Fill_User(lfrm, "Novo", "usr_novo", "a", "b", 1)
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
                   Fill_User(lfrm, "Novo", "usr_existente", "a", "a", 1)
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
                   Assert.Equal({"Por favor, digite o nome do usuário!",
                                 "A senha digitada é diferente da confirmação de senha." & vbNewLine & vbNewLine & "Por favor, tente novamente.",
                                 "O login digitado já existe." & vbNewLine & vbNewLine & "Por favor, selecione um login diferente."}, UI.Messages.ToArray)
                   ' None of the refused saves created a row.
                   Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM `selteza`.`usuarios` WHERE `login` = 'usr_novo'")))
               End Sub)
    End Sub

#End Region

#Region "Menu profiles"

    <Fact>
    Public Sub Create_Profile_From_The_Tree_And_Its_User_Is_Not_Offered_The_Unticked_Items()
        UI.Run(Sub()
                   Dim lfrm_Main As Frm_Principal = Program.Login()
                   Dim lfrm As Frm_Cadastro_Permissao_Menu = Program.Open_Menu(Of Frm_Cadastro_Permissao_Menu)(lfrm_Main, "Mnu_Cadastro_Permissao_Menu")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_New")
                   ' Select-all ticks every node, and unticking two leaves exactly those two
                   ' disabled.
                   UI.Control(Of CheckBox)(lfrm, "chkSelecionarTodos").Checked = True
                   Node(lfrm, "Mnu_Empresa").Checked = False
                   Node(lfrm, "Mnu_Banco_Dados").Checked = False
                   Txt(lfrm, "txtDescricao").Text = "Perfil da Árvore"
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")

                   Assert.Equal({"Perfil gravado com sucesso!"}, UI.Messages.ToArray)
                   Dim lint_Profile As Integer = CInt(Db.Scalar("SELECT `id_permissao` FROM `selteza`.`permissao_menu` WHERE `descricao` = 'Perfil da Árvore'"))
                   ' Unlike the users screen, the code box here shows the new id without zero
                   ' padding.
                   Assert.Equal(lint_Profile.ToString, Txt(lfrm, "txtCodigo").Text)
                   ' Saving writes one detail row per menu item, ticked or not, so the row count
                   ' equals all items of the main menu at every level.
                   Assert.Equal(CLng(Count_Items(lfrm_Main.MainMenuStrip.Items)),
                                CLng(Db.Scalar("SELECT COUNT(*) FROM `selteza`.`permissao_menu_det` WHERE `id_permissao` = ? AND `id_sistema` = 1", lint_Profile)))
                   ' Only the two unticked items are stored as not enabled. GROUP_CONCAT ordered
                   ' by name gives them in a fixed order.
                   Assert.Equal("Mnu_Banco_Dados,Mnu_Empresa", Db.Scalar("SELECT GROUP_CONCAT(`name` ORDER BY `name`) FROM `selteza`.`permissao_menu_det` WHERE `id_permissao` = ? AND `habilitado` = 0", lint_Profile))

                   New_User("usr_perfil_arvore", lint_Profile)
                   Dim lfrm_User As Frm_Principal = Program.Login("usr_perfil_arvore", "senha")
                   ' A user of this profile finds the unticked items unavailable and the others
                   ' available.
                   Assert.False(Menu_Item(lfrm_User, "Mnu_Empresa").Available)
                   Assert.False(Menu_Item(lfrm_User, "Mnu_Banco_Dados").Available)
                   Assert.True(Menu_Item(lfrm_User, "Mnu_Cadastro_Usuarios").Available)
                   Assert.True(Menu_Item(lfrm_User, "Mnu_Sistema").Available)
               End Sub)
    End Sub

    ''' <summary>
    ''' Counts a menu's items and, for each item with a drop-down, its children at every depth. Two
    ''' top items, one holding three children, give 5. Separators and other plain items count one
    ''' each.
    ''' </summary>
    Private Shared Function Count_Items(ByVal Items As ToolStripItemCollection) As Integer
        Dim lint As Integer = 0
        For Each litem As ToolStripItem In Items
            lint += 1
            If TypeOf litem Is ToolStripDropDownItem Then lint += Count_Items(CType(litem, ToolStripDropDownItem).DropDownItems)
        Next
        Return lint
    End Function

    <Fact>
    Public Sub Load_Profile_By_Code_And_Save_Changes()
        UI.Run(Sub()
                   ' The profile starts with Mnu_Erros disabled (id_detalhe 1) and Mnu_Sair
                   ' enabled (id_detalhe 99). No other item has a row.
                   Dim lint_Profile As Integer = New_Profile("Perfil Carregar", "Mnu_Erros")
                   Db.Exec("INSERT INTO `selteza`.`permissao_menu_det` (`id_sistema`, `id_detalhe`, `id_permissao`, `name`, `habilitado`) VALUES (1, 99, ?, 'Mnu_Sair', 1)", lint_Profile)
                   Dim lfrm As Frm_Cadastro_Permissao_Menu = Program.Open_Menu(Of Frm_Cadastro_Permissao_Menu)(Program.Login(), "Mnu_Cadastro_Permissao_Menu")
                   Txt(lfrm, "txtCodigo").Text = lint_Profile.ToString
                   Press_Enter(lfrm, "TxtCodigo_KeyDown", "txtCodigo")
                   ' Loading rewrites the typed code five digits wide.
                   Assert.Equal(Format(lint_Profile, "00000"), Txt(lfrm, "txtCodigo").Text)
                   Assert.Equal("Perfil Carregar", Txt(lfrm, "txtDescricao").Text)
                   ' The tree follows the stored flags: enabled is ticked, disabled is not.
                   Assert.True(Node(lfrm, "Mnu_Sair").Checked)
                   Assert.False(Node(lfrm, "Mnu_Erros").Checked)

                   Node(lfrm, "Mnu_Erros").Checked = True
                   Txt(lfrm, "txtDescricao").Text = "Perfil Carregado"
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
                   Assert.Equal({"Perfil gravado com sucesso!"}, UI.Messages.ToArray)
                   Assert.Equal("Perfil Carregado", Db.Scalar("SELECT `descricao` FROM `selteza`.`permissao_menu` WHERE `id_permissao` = ?", lint_Profile))
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT `habilitado` FROM `selteza`.`permissao_menu_det` WHERE `id_permissao` = ? AND `name` = 'Mnu_Erros'", lint_Profile)))
                   ' Mnu_Empresa had no row and was left unticked, so the save gave it a row with
                   ' habilitado 0.
                   Assert.Equal(0L, CLng(Db.Scalar("SELECT `habilitado` FROM `selteza`.`permissao_menu_det` WHERE `id_permissao` = ? AND `name` = 'Mnu_Empresa'", lint_Profile)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Delete_Profile()
        UI.Run(Sub()
                   Dim lint_Profile As Integer = New_Profile("Perfil Excluir", "Mnu_Erros")
                   Dim lfrm As Frm_Cadastro_Permissao_Menu = Program.Open_Menu(Of Frm_Cadastro_Permissao_Menu)(Program.Login(), "Mnu_Cadastro_Permissao_Menu")
                   Txt(lfrm, "txtCodigo").Text = lint_Profile.ToString
                   Press_Enter(lfrm, "TxtCodigo_KeyDown", "txtCodigo")
                   ' Deleting shows only the success box; no confirmation is asked.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Exclude")
                   Assert.Equal({"Perfil excluído com sucesso!"}, UI.Messages.ToArray)
                   Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM `selteza`.`permissao_menu` WHERE `id_permissao` = ?", lint_Profile)))
                   ' The detail rows are removed together with the profile.
                   Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM `selteza`.`permissao_menu_det` WHERE `id_permissao` = ?", lint_Profile)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Profile_Errors_Linked_User_And_Empty_Description()
        UI.Run(Sub()
                   Dim lint_Profile As Integer = New_Profile("Perfil Vinculado", "Mnu_Erros")
                   New_User("usr_vinculado", lint_Profile)
                   Dim lfrm As Frm_Cadastro_Permissao_Menu = Program.Open_Menu(Of Frm_Cadastro_Permissao_Menu)(Program.Login(), "Mnu_Cadastro_Permissao_Menu")
                   Txt(lfrm, "txtCodigo").Text = lint_Profile.ToString
                   Press_Enter(lfrm, "TxtCodigo_KeyDown", "txtCodigo")
                   ' Refused, because usr_vinculado uses this profile.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Exclude")
                   ' A description of blanks only counts as empty.
                   Txt(lfrm, "txtDescricao").Text = "  "
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
                   Assert.Equal({"Não é possível excluir o perfil selecionado, pois existe um ou mais usuários vinculados a ele!",
                                 "Por favor, digite a descrição do perfil."}, UI.Messages.ToArray)
                   ' Neither refused action changed the profile or its single detail row.
                   Assert.Equal("Perfil Vinculado", Db.Scalar("SELECT `descricao` FROM `selteza`.`permissao_menu` WHERE `id_permissao` = ?", lint_Profile))
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM `selteza`.`permissao_menu_det` WHERE `id_permissao` = ?", lint_Profile)))
               End Sub)
    End Sub

#End Region

#Region "Special access rights and symbology"

    <Fact>
    Public Sub Find_User_Change_Save_And_Reopen_Access_Rights()
        UI.Run(Sub()
                   ' A profile without detail rows is enough, because the rights are stored per
                   ' user and profile.
                   Dim lint_Profile As Integer = New_Profile("Perfil Direitos")
                   Dim lint_Id As Integer = New_User("usr_direitos", lint_Profile)
                   Dim lfrm_Main As Frm_Principal = Program.Login()
                   Dim lfrm As Frm_Cadastro_Cnf_User_Access_Profile = Program.Open_Menu(Of Frm_Cadastro_Cnf_User_Access_Profile)(lfrm_Main, "Mnu_Cadastro_Cnf_User_Access_Profile")
                   ' Opens the user search; after the pick the form fills in the user's name and
                   ' profile id.
                   UI.Control(Of Button)(lfrm, "Btn_Localiza_User").PerformClick()
                   Pick_In_Search("usr_direitos")
                   Assert.Equal("Nome usr_direitos", Txt(lfrm, "Txt_Ds_User").Text)
                   Assert.Equal(lint_Profile.ToString, Txt(lfrm, "Txt_Id_Profile").Text)
                   ' A user with no stored rights starts with delete allowed.
                   Assert.True(UI.Control(Of CheckBox)(lfrm, "Chk_Rule_Delete").Checked)

                   UI.Control(Of CheckBox)(lfrm, "Chk_Rule_Delete").Checked = False
                   UI.Control(Of CheckBox)(lfrm, "Chk_Rule_Mov_Remove").Checked = False
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Saved")
                   Assert.Equal({"Registro salvo com sucesso."}, UI.Messages.ToArray)
                   ' The values in order are rule_delete 0 and rule_mov_remove 0 as unticked,
                   ' rule_new 1 as left, and id_usuario 1, the admin who saved. The row sits in
                   ' the company schema falcon_demo with a registration date.
                   Assert.Equal("0,0,1,1", Db.Scalar("SELECT CONCAT_WS(',', `rule_delete`, `rule_mov_remove`, `rule_new`, `id_usuario`) FROM `falcon_demo`.`cnf_user_access_profile` WHERE `id_user` = ? AND `id_profile` = ? AND `dt_cadastro` IS NOT NULL", lint_Id, lint_Profile))
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Closed")

                   ' A fresh form reads the stored rights back for the same user.
                   lfrm = Program.Open_Menu(Of Frm_Cadastro_Cnf_User_Access_Profile)(lfrm_Main, "Mnu_Cadastro_Cnf_User_Access_Profile")
                   UI.Control(Of Button)(lfrm, "Btn_Localiza_User").PerformClick()
                   Pick_In_Search("usr_direitos")
                   Assert.False(UI.Control(Of CheckBox)(lfrm, "Chk_Rule_Delete").Checked)
                   Assert.False(UI.Control(Of CheckBox)(lfrm, "Chk_Rule_Mov_Remove").Checked)
                   Assert.True(UI.Control(Of CheckBox)(lfrm, "Chk_Rule_Save").Checked)
                   UI.Control(Of CheckBox)(lfrm, "Chk_Rule_Save").Checked = False
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Saved")
                   ' The second save changes the stored rule_save to 0.
                   Assert.Equal(0L, CLng(Db.Scalar("SELECT `rule_save` FROM `falcon_demo`.`cnf_user_access_profile` WHERE `id_user` = ?", lint_Id)))

                   ' Another id typed in the box brings that user's own rights; an unknown id leaves no user to save.
                   Dim lint_Other As Integer = New_User("usr_outro", lint_Profile)
                   Txt(lfrm, "Txt_Id_User").Text = lint_Other.ToString
                   ' The lost-focus handler is invoked directly, as leaving the box would, so the
                   ' typed id is looked up.
                   UI.Invoke(lfrm, "Txt_Id_User_LostFocus", Txt(lfrm, "Txt_Id_User"), EventArgs.Empty)
                   Assert.Equal("Nome usr_outro", Txt(lfrm, "Txt_Ds_User").Text)
                   ' The other user has no stored rights, so the defaults show rather than the
                   ' boxes left unticked for the first user.
                   Assert.True(UI.Control(Of CheckBox)(lfrm, "Chk_Rule_Delete").Checked)
                   Txt(lfrm, "Txt_Id_User").Text = "99999"
                   UI.Invoke(lfrm, "Txt_Id_User_LostFocus", Txt(lfrm, "Txt_Id_User"), EventArgs.Empty)
                   ' An id with no user clears the name.
                   Assert.Equal("", Txt(lfrm, "Txt_Ds_User").Text)
                   ' Drops whatever the failed lookup may have shown, so only the save's message
                   ' is checked.
                   UI.Messages.Clear()
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Saved")
                   Assert.Equal({"Você precisa informar um usuário!"}, UI.Messages.ToArray)
               End Sub)
    End Sub

    <Fact>
    Public Sub Saving_Access_Rights_Without_A_User()
        UI.Run(Sub()
                   Dim lfrm As Frm_Cadastro_Cnf_User_Access_Profile = Program.Open_Menu(Of Frm_Cadastro_Cnf_User_Access_Profile)(Program.Login(), "Mnu_Cadastro_Cnf_User_Access_Profile")
                   ' A fresh form has no user, so the save is refused.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Saved")
                   Assert.Equal({"Você precisa informar um usuário!"}, UI.Messages.ToArray)
               End Sub)
    End Sub

    <Fact>
    Public Sub Symbology_Screen_Opens_From_The_Menu_And_Closes_With_Fechar()
        UI.Run(Sub()
                   Dim lfrm As Frm_Cadastro_Cnf_User_Obj = Program.Open_Menu(Of Frm_Cadastro_Cnf_User_Obj)(Program.Login(), "Mnu_Cadastro_Cnf_User_Obj")
                   Assert.NotNull(lfrm)
                   Assert.True(lfrm.Visible)
                   Assert.Empty(UI.Messages)
                   ' Closing disposes the form rather than only hiding it.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Closed")
                   Assert.True(lfrm.IsDisposed)
               End Sub)
    End Sub

#End Region

End Class
