Imports Falcon_Sup

''' <summary>
''' Formulário principal: o menu abre cada tela do sistema com este formulário como dono.
''' Os Names dos itens do menu são gravados como permissões (Frm_Cadastro_Permissao_Menu).
''' </summary>
Public Class Frm_Principal

    ''' <summary>Telas abertas que avisam o fechamento por Exclude_Form_List.</summary>
    Private ReadOnly ilst_Open_Forms As New List(Of Form)

    ''' <summary>
    ''' The Exclude_Form_List method name, passed as text to the constructor of each screen that
    ''' Open_Form opens with Listed = True; it must stay equal to the real method name below.
    ''' </summary>
    Private Const Method_Exclude_Form_List As String = "Exclude_Form_List"

#Region "Procedimentos / Funções"

    ''' <summary>Retira da lista de telas abertas a tela que foi fechada.</summary>
    Public Sub Exclude_Form_List(ByVal Form As Form)
        ' Remove matches by reference and does nothing when the form is absent. Without it a
        ' closed screen would stay listed, and Open_Form would keep finding it and activate a
        ' disposed form instead of opening a new one.
        ilst_Open_Forms.Remove(Form)
    End Sub

    ''' <summary>Mostra a tela; uma tela da lista que já está aberta só é trazida à frente.</summary>
    Private Sub Open_Form(ByVal Form As Form, Optional ByVal Listed As Boolean = False)
        If Listed Then
            ' The match is on the exact runtime type, so only one instance of each listed screen
            ' can be open; a second click on Mnu_Erros finds the open Frm_Erros.
            Dim lfrm_Open As Form = ilst_Open_Forms.Find(Function(f) f.GetType Is Form.GetType)
            If lfrm_Open IsNot Nothing Then
                ' The instance just built by the menu handler is never shown; it is disposed and
                ' the open one is activated instead.
                Form.Dispose()
                lfrm_Open.Activate()
                Exit Sub
            End If
            ' Only listed screens enter the list; unlisted ones open a new instance on every
            ' click.
            ilst_Open_Forms.Add(Form)
        End If
        ' Shown modeless, with this form as owner.
        Form.Show(Me)
    End Sub

    ''' <summary>
    ''' Aplica ao menu o perfil do usuário logado (usuarios.perfil_menu, lido no login): um item
    ''' cuja linha deste sistema em permissao_menu_det não está habilitada não é oferecido.
    ''' Itens sem linha gravada continuam disponíveis.
    ''' </summary>
    Private Sub Apply_Menu_Profile()
        ' Backticks are removed from the schema name so it stays inside its quoted identifier.
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Clas_MySQL.Adodb_Connection,
            .CommandText = "SELECT `name` FROM `" & Clas_Main.Integracao.BD_Dominio.Replace("`", "") & "`.`permissao_menu_det` " &
                           "WHERE `id_sistema` = ? AND `id_permissao` = ? AND `habilitado` = 0"}
        ' Id_System and Perfil_Menu are filled by Frm_Login.Valid_User; Perfil_Menu is 0 when the
        ' column was NULL.
        lcmd.Parameters.Add(lcmd.CreateParameter("id_sistema", ADODB.DataTypeEnum.adInteger, , , Mod_Hand.Id_System))
        lcmd.Parameters.Add(lcmd.CreateParameter("id_permissao", ADODB.DataTypeEnum.adInteger, , , Clas_Main.Usuario.Perfil_Menu))
        Dim lrst As ADODB.Recordset = lcmd.Execute()
        ' A set gives one lookup per menu item, and duplicate names collapse into one entry.
        Dim lhst_Disabled As New HashSet(Of String)
        While Not lrst.EOF
            lhst_Disabled.Add(lrst.Fields("name").Value.ToString)
            lrst.MoveNext()
        End While
        Hide_Menu_Items(Mns_Principal.Items, lhst_Disabled)
    End Sub

    ''' <summary>Percorre o menu e seus submenus escondendo os itens cujo Name está em Disabled.</summary>
    Private Sub Hide_Menu_Items(ByVal Items As ToolStripItemCollection, ByVal Disabled As HashSet(Of String))
        For Each litem As ToolStripItem In Items
            ' Available = False also frees the item's layout space. The recursion below still runs
            ' for a hidden parent, so its children are checked either way.
            If Disabled.Contains(litem.Name) Then litem.Available = False
            ' Recurses into dropdown children at any depth, so a name disabled inside a submenu is
            ' found too.
            If TypeOf litem Is ToolStripDropDownItem Then Hide_Menu_Items(CType(litem, ToolStripDropDownItem).DropDownItems, Disabled)
        Next
    End Sub

#End Region

#Region "Form Events"

    ''' <summary>O principal só é mostrado depois da escolha da empresa: aplica o perfil de menu.</summary>
    Private Sub Frm_Principal_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown fires on the first display, after the company choice. By then Usuario and
        ' Id_System hold the logged user's values.
        Apply_Menu_Profile()
    End Sub

    ''' <summary>
    ''' Closing the main form therefore ends the whole application, whether it is closed through
    ''' Mnu_Sair or through the window.
    ''' </summary>
    Private Sub Frm_Principal_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' O login é o formulário inicial: fechá-lo encerra o sistema.
        If Application.OpenForms("Frm_Login") IsNot Nothing Then Application.OpenForms("Frm_Login").Close()
    End Sub

#End Region

#Region "Menu"

    Private Sub Mnu_Cadastro_Usuarios_Click(sender As Object, e As EventArgs) Handles Mnu_Cadastro_Usuarios.Click
        Open_Form(New Frm_Cadastro_Usuarios)
    End Sub

    Private Sub Mnu_Cadastro_Permissao_Menu_Click(sender As Object, e As EventArgs) Handles Mnu_Cadastro_Permissao_Menu.Click
        ' Receives the menu strip so the permission screen can work with the same item Names that
        ' Apply_Menu_Profile hides.
        Open_Form(New Frm_Cadastro_Permissao_Menu(Mns_Principal))
    End Sub

    Private Sub Mnu_Cadastro_Cnf_User_Access_Profile_Click(sender As Object, e As EventArgs) Handles Mnu_Cadastro_Cnf_User_Access_Profile.Click
        Open_Form(New Frm_Cadastro_Cnf_User_Access_Profile)
    End Sub

    Private Sub Mnu_Cadastro_Cnf_User_Obj_Click(sender As Object, e As EventArgs) Handles Mnu_Cadastro_Cnf_User_Obj.Click
        Open_Form(New Frm_Cadastro_Cnf_User_Obj)
    End Sub

    Private Sub Mnu_Empresa_Click(sender As Object, e As EventArgs) Handles Mnu_Empresa.Click
        Open_Form(New Frm_Empresa)
    End Sub

    Private Sub Mnu_Settings_Parameters_Click(sender As Object, e As EventArgs) Handles Mnu_Settings_Parameters.Click
        ' Listed screens receive the callback name so they can leave ilst_Open_Forms when closed.
        Open_Form(New Frm_Settings_Parameters(Method_Exclude_Form_List), True)
    End Sub

    Private Sub Mnu_Erros_Click(sender As Object, e As EventArgs) Handles Mnu_Erros.Click
        Open_Form(New Frm_Erros(Method_Exclude_Form_List), True)
    End Sub

    Private Sub Mnu_BD_Config_Click(sender As Object, e As EventArgs) Handles Mnu_BD_Config.Click
        ' Here Frm_BD_Config gets no Ifrm_Owner, unlike the instance opened from the login.
        Open_Form(New Frm_BD_Config)
    End Sub

    Private Sub Mnu_Config_Proxy_Click(sender As Object, e As EventArgs) Handles Mnu_Config_Proxy.Click
        Open_Form(New Frm_Config_Proxy)
    End Sub

    Private Sub Mnu_Sair_Click(sender As Object, e As EventArgs) Handles Mnu_Sair.Click
        Me.Close()
    End Sub

    Private Sub Mnu_BD_Backup_Completo_Click(sender As Object, e As EventArgs) Handles Mnu_BD_Backup_Completo.Click
        Open_Form(New Frm_BD_Backup_Completo)
    End Sub

    Private Sub Mnu_BD_Backup_Tables_Click(sender As Object, e As EventArgs) Handles Mnu_BD_Backup_Tables.Click
        Open_Form(New Frm_BD_Backup_Tables)
    End Sub

    Private Sub Mnu_BD_Restore_Click(sender As Object, e As EventArgs) Handles Mnu_BD_Restore.Click
        Open_Form(New Frm_BD_Restore)
    End Sub

    Private Sub Mnu_DB_Update_Click(sender As Object, e As EventArgs) Handles Mnu_DB_Update.Click
        Open_Form(New Frm_DB_Update)
    End Sub

    Private Sub Mnu_Sql_Commander_Click(sender As Object, e As EventArgs) Handles Mnu_Sql_Commander.Click
        Open_Form(New Frm_Sql_Commander(Method_Exclude_Form_List), True)
    End Sub

    Private Sub Mnu_Os_Comercial_Click(sender As Object, e As EventArgs) Handles Mnu_Os_Comercial.Click
        Open_Form(New Frm_Os_Comercial(Method_Exclude_Form_List), True)
    End Sub

    Private Sub Mnu_Almox_Saida_Click(sender As Object, e As EventArgs) Handles Mnu_Almox_Saida.Click
        Open_Form(New Frm_Almox_Saida(Method_Exclude_Form_List), True)
    End Sub

    Private Sub Mnu_Os_Requisicao_Almox_Click(sender As Object, e As EventArgs) Handles Mnu_Os_Requisicao_Almox.Click
        Open_Form(New Frm_Os_Requisicao_Almox)
    End Sub

    Private Sub Mnu_DePara_Un_Transformador_Click(sender As Object, e As EventArgs) Handles Mnu_DePara_Un_Transformador.Click
        Open_Form(New Frm_DePara_Un_Transformador(Method_Exclude_Form_List), True)
    End Sub

    Private Sub Mnu_Trf_Pip_Pnt_Click(sender As Object, e As EventArgs) Handles Mnu_Trf_Pip_Pnt.Click
        Open_Form(New Frm_Trf_Pip_Pnt(Method_Exclude_Form_List), True)
    End Sub

    Private Sub Mnu_Trf_Unc_Pnt_Click(sender As Object, e As EventArgs) Handles Mnu_Trf_Unc_Pnt.Click
        Open_Form(New Frm_Trf_Unc_Pnt(Method_Exclude_Form_List), True)
    End Sub

    Private Sub Mnu_Displacement_Notable_Point_Click(sender As Object, e As EventArgs) Handles Mnu_Displacement_Notable_Point.Click
        Open_Form(New Frm_Displacement_Notable_Point)
    End Sub

    Private Sub Mnu_Valid_Technical_Opinion_Click(sender As Object, e As EventArgs) Handles Mnu_Valid_Technical_Opinion.Click
        Dim lfrm As New Frm_Valid_Technical_Opinion(Method_Exclude_Form_List)

        ' A tela não tem datas: o período é o padrão que as telas com datas pré-definem.
        Using ldtp_Start As New DateTimePicker, ldtp_Finish As New DateTimePicker
            ' The start comes from the server clock; the helper then sets both pickers to the
            ' default period (mode 0).
            ldtp_Start.Value = Get_Date_Hour_MySQL()
            Get_Period_Between_DateTimePicker(ldtp_Start, ldtp_Finish, 0)
            ' The values are copied out before the Using block disposes the temporary pickers.
            lfrm.Date_Start = ldtp_Start.Value
            lfrm.Date_Finish = ldtp_Finish.Value
        End Using

        ' Both dates are set before Open_Form, so they are in place before the screen is shown.
        Open_Form(lfrm, True)
    End Sub

    Private Sub Mnu_Segmento_Media_Tensao_Click(sender As Object, e As EventArgs) Handles Mnu_Segmento_Media_Tensao.Click
        ' The constructor builds the form Name from the table name: a name such as
        ' segmento_media_tensao becomes Frm_Segmento_Media_Tensao. Not listed, so a second click
        ' opens another instance.
        Open_Form(New Frm_Segmento_Condutor(Falcon_Dic.Clas_Objetos.CO_Table_Segmento_Media_Tensao, "Segmento de Média Tensão"))
    End Sub

    Private Sub Mnu_Segmento_Baixa_Tensao_Click(sender As Object, e As EventArgs) Handles Mnu_Segmento_Baixa_Tensao.Click
        ' Same screen type as the item above, with only the table and title changed.
        Open_Form(New Frm_Segmento_Condutor(Falcon_Dic.Clas_Objetos.CO_Table_Segmento_Baixa_Tensao, "Segmento de Baixa Tensão"))
    End Sub

#End Region

End Class
