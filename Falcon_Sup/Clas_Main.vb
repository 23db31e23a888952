Imports System.Runtime.InteropServices

''' <summary>Nomes dos bancos de dados (schemas) que o sistema integra.</summary>
Public Class Str_Integracao
    Public BD_LinkCenter As String = "linkcenter"
    Public BD_Almox As String = "almox"
    Public BD_Dominio As String = "selteza"
    Public BD_ArquivamentoEletronico As String = "arquivamento_eletronico"
    Public BD_Cep_Nss As String = "nss_cep"
    Public BD_Cbo_Nss As String = "nss_cbo"
    Public BD_Cnae_Nss As String = "nss_cnae"
    Public BD_Dda_Nss As String = "nss_dda"
    Public BD_Mcpse_Nss As String = "nss_mcpse"
    Public BD_Medicao As String = "medicao"
    Public BD_Bdgd As String = "bdgd"

    ''' <summary>O banco da empresa escolhida (Tables_Prefix & "_" & empresa).</summary>
    Public ReadOnly Property BD_Falcon As String
        Get
            Return Clas_MySQL.MySql_Schema_Name
        End Get
    End Property
End Class

''' <summary>O usuário logado.</summary>
Public Class Str_Usuario
    Public Id As Integer
    Public Login As String = ""
    Public Nome As String = ""
    ''' <summary>Parte do nome das tabelas temporárias do usuário (tmp_[Identify]_os).</summary>
    Public Identify As String = ""
    ''' <summary>"administrador" ou "usuario".</summary>
    Public Acess_Type As String = ""
    Public Perfil_Menu As Integer
End Class

Public Module Clas_Main

    Public Const Default_MessageBox_System As String = "Falcon"

    ''' <summary>Nome do sistema, chave do registro (HKCU\Software\CalvaBex\[System_Name]\).</summary>
    Public System_Name As String = "Falcon_Sys"

    ''' <summary>Prefixo dos bancos das empresas: [Tables_Prefix]_[empresa].</summary>
    Public Tables_Prefix As String = "falcon"

    Public Name_Company As String = ""
    Public Integracao As New Str_Integracao
    Public Usuario As New Str_Usuario

    Public ReadOnly Property BD_Falcon As String
        Get
            Return Integracao.BD_Falcon
        End Get
    End Property

    Private Const Crypt_Key As String = "CalvaBex#Falcon"

    ''' <summary>
    ''' Cifra simétrica: a mesma chamada cifra e decifra (Crypt(Crypt(x)) = x). Cada caractere
    ''' visível (! a ~) é espelhado dentro desse intervalo por uma chave que varia com a
    ''' posição na linha, então o resultado continua visível e com as mesmas quebras de linha: um texto
    ''' de várias linhas cifrado inteiro se decifra linha a linha (Frm_DB_Update).
    ''' </summary>
    Public Function Crypt(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Dim lchr_Result() As Char = Value.ToCharArray()
        Dim lint_Position As Integer = 0
        For i As Integer = 0 To lchr_Result.Length - 1
            Dim lint_Code As Integer = AscW(lchr_Result(i))
            If lint_Code >= 33 AndAlso lint_Code <= 126 Then
                Dim lint_Key As Integer = AscW(Crypt_Key(lint_Position Mod Crypt_Key.Length)) + lint_Position
                lchr_Result(i) = ChrW(33 + (((lint_Key - (lint_Code - 33)) Mod 94) + 94) Mod 94)
            End If
            lint_Position = If(lint_Code = 10 OrElse lint_Code = 13, 0, lint_Position + 1)
        Next
        Return New String(lchr_Result)
    End Function

    ''' <summary>Escapa um valor para dentro de um literal MySQL entre aspas simples.</summary>
    Public Function Set_String_MySql(ByVal Value As String, Optional ByVal Flag As Boolean = False) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>Data no formato do MySQL (yyyy-MM-dd HH:mm:ss); as aspas ficam com quem chama.</summary>
    Public Function Set_Date_MySql(ByVal Value As Date, ByVal Flag As Boolean) As String
        Return Value.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Número com ponto decimal, como o MySQL espera.</summary>
    Public Function Set_Double_MySql(ByVal Value As Double) As String
        Return Value.ToString("0.############", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Centraliza o formulário sobre o seu dono.</summary>
    Public Sub Center_Form_By_Owner(ByVal Form_Child As Form, ByVal Form_Owner As Form)
        If Form_Child Is Nothing OrElse Form_Owner Is Nothing Then Exit Sub
        Form_Child.StartPosition = FormStartPosition.Manual
        Form_Child.Left = Form_Owner.Left + (Form_Owner.Width - Form_Child.Width) \ 2
        Form_Child.Top = Form_Owner.Top + (Form_Owner.Height - Form_Child.Height) \ 2
    End Sub

    ''' <summary>Código do sistema na tabela de sistemas do domínio; 0 quando não encontrado.</summary>
    Public Function Get_Id_System(ByVal Prefix As String) As Integer
        Try
            Dim lcmd As New ADODB.Command With {.ActiveConnection = Adodb_Connection,
                .CommandText = "SELECT `id` FROM `" & Integracao.BD_Dominio & "`.`sistemas` WHERE `prefixo` = ?"}
            lcmd.Parameters.Add(lcmd.CreateParameter("prefixo", ADODB.DataTypeEnum.adVarChar, , , Prefix))
            Dim lrst As ADODB.Recordset = lcmd.Execute()
            If lrst.RecordCount > 0 Then Return CInt(lrst.Fields("id").Value)
        Catch ex As Exception
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Rastreamento: grava no domínio (`rastreamento`) uma linha com a data do servidor, o
    ''' usuário logado e a descrição da alteração feita. Uma falha na gravação não interrompe
    ''' quem chamou.
    ''' </summary>
    Public Sub GravaRastreamento(ByVal Description As String)
        Try
            Dim lcmd As New ADODB.Command With {.ActiveConnection = Adodb_Connection,
                .CommandText = "INSERT INTO `" & Integracao.BD_Dominio.Replace("`", "") & "`.`rastreamento` (`data`, `id_usuario`, `login`, `descricao`) VALUES (NOW(), ?, ?, ?)"}
            lcmd.Parameters.Add(lcmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adInteger, , , Usuario.Id))
            lcmd.Parameters.Add(lcmd.CreateParameter("login", ADODB.DataTypeEnum.adVarChar, , , Usuario.Login))
            lcmd.Parameters.Add(lcmd.CreateParameter("descricao", ADODB.DataTypeEnum.adVarChar, , , Description))
            lcmd.Execute()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Filtro do KeyPress: deixa passar dígitos e teclas de controle (Backspace, Enter); com
    ''' Allow_Negative aceita também o sinal negativo. Qualquer outro caractere vira ChrW(0) e é descartado.
    ''' </summary>
    Public Sub SomenteInteger(ByRef KeyChar As Char, ByVal Field As Object, ByVal Allow_Negative As Boolean)
        If Char.IsDigit(KeyChar) OrElse Char.IsControl(KeyChar) Then Exit Sub
        If Allow_Negative AndAlso KeyChar = "-"c Then Exit Sub
        KeyChar = ChrW(0)
    End Sub

    <DllImport("uxtheme.dll", EntryPoint:="SetWindowTheme", CharSet:=CharSet.Unicode)>
    Private Function Native_SetWindowTheme(ByVal hWnd As IntPtr, ByVal pszSubAppName As String, ByVal pszSubIdList As String) As Integer
    End Function

    ''' <summary>Aplica o tema visual do Windows ao controle; fora do Windows não faz nada.</summary>
    Public Function SetWindowTheme(ByVal hWnd As IntPtr, ByVal pszSubAppName As String, ByVal pszSubIdList As String) As Integer
        Try
            Return Native_SetWindowTheme(hWnd, pszSubAppName, pszSubIdList)
        Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
            Return 0
        End Try
    End Function

    ''' <summary>Marca ou desmarca todos os nós do TreeView, em todos os níveis.</summary>
    Public Sub Check_Uncheck_All_Node_TreeView(ByVal Tree As TreeView, ByVal Checked As Boolean)
        For Each lnod As TreeNode In Tree.Nodes
            Check_Uncheck_Node(lnod, Checked)
        Next
    End Sub

    Private Sub Check_Uncheck_Node(ByVal Node As TreeNode, ByVal Checked As Boolean)
        Node.Checked = Checked
        For Each lnod As TreeNode In Node.Nodes
            Check_Uncheck_Node(lnod, Checked)
        Next
    End Sub

    ''' <summary>
    ''' AfterCheck comum dos TreeViews: o nó que o usuário marca ou desmarca leva junto os seus
    ''' filhos, e um nó marcado marca também os seus pais. As mudanças feitas aqui (Action
    ''' Unknown) não se propagam de novo.
    ''' </summary>
    Public Sub TreeView_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs)
        If e.Action = TreeViewAction.Unknown Then Exit Sub
        For Each lnod As TreeNode In e.Node.Nodes
            Check_Uncheck_Node(lnod, e.Node.Checked)
        Next
        If e.Node.Checked Then
            Dim lnod_Parent As TreeNode = e.Node.Parent
            Do While lnod_Parent IsNot Nothing
                lnod_Parent.Checked = True
                lnod_Parent = lnod_Parent.Parent
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Período padrão de uma pesquisa, terminando no dia de Dtp_Start: o fim vai para as
    ''' 23:59:59 desse dia e o início para as 00:00:00 de Period dias antes (0 = só esse dia).
    ''' </summary>
    Public Sub Get_Period_Between_DateTimePicker(ByVal Dtp_Start As DateTimePicker, ByVal Dtp_Finish As DateTimePicker, ByVal Period As Integer)
        Dim ldt_Day As Date = Dtp_Start.Value.Date
        Dtp_Finish.Value = ldt_Day.AddDays(1).AddSeconds(-1)
        Dtp_Start.Value = ldt_Day.AddDays(-Period)
    End Sub

End Module
