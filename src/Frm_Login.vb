Imports Falcon_Sup

''' <summary>
''' Início do sistema: conecta com o perfil ativo, confere usuário e senha e abre a escolha
''' da empresa sobre o formulário principal, ainda oculto.
''' </summary>
Public Class Frm_Login

    Private ReadOnly istr_Key_Value As String = "HKEY_CURRENT_USER\Software\CalvaBex\" & Clas_Main.System_Name & "\"

    ''' <summary>O formulário principal aberto por este login, se houver.</summary>
    Public Property Ifrm_Main As Frm_Principal

#Region "Form Events"

    Private Sub Frm_Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Load_Active_Profile()
        Initialize_Connection()
    End Sub

#End Region

#Region "Procedimentos / Funções"

    ''' <summary>Lê a conexão ativa do registro; sem perfil ativo ficam os valores padrão.</summary>
    Private Sub Load_Active_Profile()
        With My.Computer.Registry
            Clas_MySQL.MySql_Host_Name = CStr(If(.GetValue(istr_Key_Value, "MySqlHostName", Nothing), Clas_MySQL.MySql_Host_Name))
            Clas_MySQL.MySql_Port_Number = CStr(If(.GetValue(istr_Key_Value, "MySqlPort", Nothing), Clas_MySQL.MySql_Port_Number))
            Clas_MySQL.MySql_User_Name = CStr(If(.GetValue(istr_Key_Value, "MySqlUserName", Nothing), Clas_MySQL.MySql_User_Name))
            Dim lobj_PassWord As Object = .GetValue(istr_Key_Value, "MySqlPassWord", Nothing)
            If lobj_PassWord IsNot Nothing Then Clas_MySQL.MySql_PassWord = Clas_Main.Crypt(CStr(lobj_PassWord))
        End With
    End Sub

    ''' <summary>Abre a conexão do sistema com os valores de Clas_MySQL (chamado também por Frm_BD_Config).</summary>
    Public Sub Initialize_Connection()
        Try
            Clas_MySQL.Open_Connection()
        Catch ex As Exception
            MessageBox.Show("Não foi possível conectar ao servidor " & Clas_MySQL.MySql_Host_Name & ":" & Clas_MySQL.MySql_Port_Number & "!" & vbNewLine & ex.Message, Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' Confere login e senha (senha gravada por Crypt) e preenche Clas_Main.Usuario.
    ''' </summary>
    Private Function Valid_User(ByVal Login As String, ByVal PassWord As String) As Boolean
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Clas_MySQL.Adodb_Connection,
            .CommandText = "SELECT `id`, `nome`, `login`, `administrador`, `perfil_menu` FROM `" & Clas_Main.Integracao.BD_Dominio & "`.`usuarios` WHERE `login` = ? AND `senha` = ?"}
        lcmd.Parameters.Add(lcmd.CreateParameter("login", ADODB.DataTypeEnum.adVarChar, , , Login))
        lcmd.Parameters.Add(lcmd.CreateParameter("senha", ADODB.DataTypeEnum.adVarChar, , , Clas_Main.Crypt(PassWord)))
        Dim lrst As ADODB.Recordset = lcmd.Execute()
        If lrst.RecordCount = 0 Then Return False

        With Clas_Main.Usuario
            .Id = CInt(lrst.Fields("id").Value)
            .Nome = lrst.Fields("nome").Value.ToString
            .Login = lrst.Fields("login").Value.ToString
            .Identify = System.Text.RegularExpressions.Regex.Replace(.Login.ToLower, "[^a-z0-9_]", "_")
            .Acess_Type = If(CBool(lrst.Fields("administrador").Value), "administrador", "usuario")
            .Perfil_Menu = If(IsDBNull(lrst.Fields("perfil_menu").Value), 0, CInt(lrst.Fields("perfil_menu").Value))
        End With
        Mod_Hand.Id_System = Clas_Main.Get_Id_System(Clas_Main.Tables_Prefix & "_")

        lcmd = New ADODB.Command With {.ActiveConnection = Clas_MySQL.Adodb_Connection,
            .CommandText = "UPDATE `" & Clas_Main.Integracao.BD_Dominio & "`.`usuarios` SET `ultimo_acesso` = NOW() WHERE `id` = ?"}
        lcmd.Parameters.Add(lcmd.CreateParameter("id", ADODB.DataTypeEnum.adInteger, , , Clas_Main.Usuario.Id))
        lcmd.Execute()
        Return True
    End Function

#End Region

#Region "Buttons"

    Private Sub Btn_Enter_Click(sender As Object, e As EventArgs) Handles Btn_Enter.Click
        Dim lbln_Valid As Boolean
        Try
            lbln_Valid = Valid_User(Txt_User.Text.Trim, Txt_Password.Text)
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End Try
        If Not lbln_Valid Then
            MessageBox.Show("Usuário ou senha inválidos!", Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Txt_Password.Clear()
            Txt_Password.Focus()
            Exit Sub
        End If

        ' O principal nasce oculto; Frm_Seleciona_Regional o mostra quando a empresa é permitida.
        Ifrm_Main = New Frm_Principal
        Me.Hide()
        ' A escolha da empresa fica sem laço modal: o diálogo se descarta sozinho ao escolher
        ' (com uma única empresa, ainda no Load), e é o descarte que diz como terminou.
        Dim lfrm_Company As New Frm_Seleciona_Regional
        AddHandler lfrm_Company.Disposed, AddressOf Frm_Seleciona_Regional_Disposed
        Try
            lfrm_Company.Show(Ifrm_Main)
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ''' <summary>
    ''' Com a empresa escolhida o principal fica à vista (o diálogo o mostra, ou só devolve OK
    ''' a quem não passa pela permissão); sem escolha o login volta.
    ''' </summary>
    Private Sub Frm_Seleciona_Regional_Disposed(sender As Object, e As EventArgs)
        If Ifrm_Main Is Nothing Then Exit Sub
        If Ifrm_Main.Visible OrElse CType(sender, Form).DialogResult = DialogResult.OK Then
            If Not Ifrm_Main.Visible Then Ifrm_Main.Show()
        Else
            Ifrm_Main.Dispose()
            Ifrm_Main = Nothing
            Me.Show()
        End If
    End Sub

    Private Sub Btn_Connection_Click(sender As Object, e As EventArgs) Handles Btn_Connection.Click
        ' Frm_BD_Config esconde o login enquanto está aberto e se descarta ao fechar. O ShowInTaskbar
        ' que o Load dela liga vem ligado antes de mostrar: trocado com a janela à vista, o Mono a
        ' recria e manda eventos à janela descartada.
        Dim lfrm_Config As New Frm_BD_Config With {.Ifrm_Owner = Me, .ShowInTaskbar = True}
        AddHandler lfrm_Config.Disposed, AddressOf Frm_BD_Config_Disposed
        lfrm_Config.Show()
    End Sub

    Private Sub Frm_BD_Config_Disposed(sender As Object, e As EventArgs)
        ' Confirma grava o perfil ativo no registro; a conexão é refeita com ele.
        If Not CType(sender, Frm_BD_Config).Ibln_Cancel Then
            Load_Active_Profile()
            Initialize_Connection()
        End If
        Me.Visible = True
    End Sub

    Private Sub Btn_Exit_Click(sender As Object, e As EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub

#End Region

End Class
