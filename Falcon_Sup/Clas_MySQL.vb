Imports System.Net.NetworkInformation

Public Module Clas_MySQL

    ''' <summary>A única conexão do sistema: USE, tabelas temporárias e transações dependem dela.</summary>
    Public Adodb_Connection As New ADODB.Connection

    ' Conexão ativa: lidas do perfil ativo no início e trocadas por Frm_BD_Config.
    Public MySql_Host_Name As String = "127.0.0.1"
    Public MySql_Port_Number As String = "3306"
    Public MySql_User_Name As String = Mysql_User_Default
    Public MySql_PassWord As String = Mysql_PassWord_Default
    ''' <summary>O banco da empresa escolhida.</summary>
    Public MySql_Schema_Name As String = ""

    ''' <summary>A conta do sistema no servidor, gravada em todo perfil de conexão.</summary>
    Public Const Mysql_User_Default As String = "falcon"
    Public Const Mysql_PassWord_Default As String = "falcon"

    Public Const MySql_Information_Schema As String = "information_schema"
    Public Const MySql_Schema_Tables As String = "TABLES"
    Public Const MySql_Schema_Schemata As String = "SCHEMATA"

    ''' <summary>Abre Adodb_Connection com os valores da conexão ativa.</summary>
    Public Sub Open_Connection()
        Adodb_Connection.Open("Server=" & MySql_Host_Name & ";Port=" & MySql_Port_Number & ";Character Set=utf8mb4", MySql_User_Name, MySql_PassWord)
    End Sub

    ''' <summary>
    ''' Abre o SELECT em Rst. Em caso de erro, Show_Message mostra a mensagem do servidor e
    ''' Log_Error grava a linha na tabela de erros da empresa.
    ''' </summary>
    Public Function Query_Consult(ByVal SQL As String, ByRef Rst As ADODB.Recordset, ByVal Show_Message As Boolean, ByVal Log_Error As Boolean) As Boolean
        Try
            Rst = Adodb_Connection.Execute(SQL)
            Return True
        Catch ex As Exception
            Report_Error(ex, SQL, Show_Message, Log_Error)
            Return False
        End Try
    End Function

    ''' <summary>Executa um comando sem resultado (INSERT, UPDATE, DELETE, USE ...).</summary>
    Public Function Execute(ByVal SQL As String, ByVal Show_Message As Boolean, ByVal Log_Error As Boolean, ByVal Records_Affected As Integer) As Boolean
        Try
            Adodb_Connection.Execute(SQL, Records_Affected)
            Return True
        Catch ex As Exception
            Report_Error(ex, SQL, Show_Message, Log_Error)
            Return False
        End Try
    End Function

    Private Sub Report_Error(ByVal ex As Exception, ByVal SQL As String, ByVal Show_Message As Boolean, ByVal Log_Error As Boolean)
        Dim lstr_Description As String = ex.Message
        If Adodb_Connection.Errors.Count > 0 Then lstr_Description = Adodb_Connection.Errors(Adodb_Connection.Errors.Count - 1).Description
        If Log_Error Then Write_Error_Log(lstr_Description, SQL)
        If Show_Message Then
            MessageBox.Show("Erro: " & lstr_Description, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub

    ''' <summary>
    ''' Grava o erro na tabela `erro` do banco da empresa, com o formulário que chamou, o
    ''' usuário, o computador, o endereço MAC e a versão. Sem empresa escolhida não há onde gravar.
    ''' </summary>
    Private Sub Write_Error_Log(ByVal Description As String, ByVal SQL As String)
        If MySql_Schema_Name.Trim.Length = 0 Then Exit Sub
        Try
            ' O formulário é o primeiro da pilha de chamadas que não é desta biblioteca.
            Dim ltyp_Form As Type = Nothing
            For Each lstf_Frame As Diagnostics.StackFrame In New Diagnostics.StackTrace().GetFrames()
                Dim ltyp As Type = lstf_Frame.GetMethod()?.DeclaringType
                If ltyp IsNot Nothing AndAlso GetType(Form).IsAssignableFrom(ltyp) AndAlso ltyp.Assembly IsNot GetType(Clas_MySQL).Assembly Then
                    ltyp_Form = ltyp
                    Exit For
                End If
            Next
            Dim lasm As Reflection.Assembly = If(ltyp_Form IsNot Nothing, ltyp_Form.Assembly, Reflection.Assembly.GetEntryAssembly())
            Dim lstr_Version As String = If(lasm IsNot Nothing, lasm.GetName().Version.ToString, "")
            ' O primeiro adaptador de rede ativo que não é o de loopback.
            Dim lstr_Mac As String = ""
            For Each lnic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If lnic.OperationalStatus = OperationalStatus.Up AndAlso lnic.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                    lstr_Mac = String.Join("-", lnic.GetPhysicalAddress().GetAddressBytes().Select(Function(b) b.ToString("X2")))
                    If lstr_Mac.Length > 0 Then Exit For
                End If
            Next
            Dim lcmd As New ADODB.Command With {.ActiveConnection = Adodb_Connection,
                .CommandText = "INSERT INTO `" & MySql_Schema_Name.Replace("`", "") & "`.`erro` " &
                               "(`data`, `descricao`, `sql`, `form`, `cod_usuario`, `login_usuario`, `nome_computador`, `mac_address`, `versao`) " &
                               "VALUES (NOW(), ?, ?, ?, ?, ?, ?, ?, ?)"}
            With lcmd
                .Parameters.Add(.CreateParameter("descricao", ADODB.DataTypeEnum.adVarChar, , , Description))
                .Parameters.Add(.CreateParameter("sql", ADODB.DataTypeEnum.adVarChar, , , SQL))
                .Parameters.Add(.CreateParameter("form", ADODB.DataTypeEnum.adVarChar, , , If(ltyp_Form IsNot Nothing, ltyp_Form.Name, "")))
                .Parameters.Add(.CreateParameter("cod_usuario", ADODB.DataTypeEnum.adInteger, , , Usuario.Id))
                .Parameters.Add(.CreateParameter("login_usuario", ADODB.DataTypeEnum.adVarChar, , , Usuario.Login))
                .Parameters.Add(.CreateParameter("nome_computador", ADODB.DataTypeEnum.adVarChar, , , Environment.MachineName))
                .Parameters.Add(.CreateParameter("mac_address", ADODB.DataTypeEnum.adVarChar, , , lstr_Mac))
                .Parameters.Add(.CreateParameter("versao", ADODB.DataTypeEnum.adVarChar, , , lstr_Version))
                .Execute()
            End With
        Catch ex As Exception
            ' O registro do erro nunca pode gerar outro erro.
        End Try
    End Sub

    ''' <summary>Data e hora atuais do servidor.</summary>
    Public Function Get_Date_Hour_MySQL() As DateTime
        Dim lrst As New ADODB.Recordset
        If Query_Consult("SELECT NOW() AS `agora`", lrst, True, False) Then Return CDate(lrst.Fields("agora").Value)
        Return Now
    End Function

    ''' <summary>
    ''' Console SQL: executa um comando qualquer em Adodb_Connection. Um comando com resultado enche a
    ''' grade com as suas colunas e linhas; os outros deixam a grade vazia. Devolve a mensagem do
    ''' resultado (registros retornados ou afetados). Uma falha sobe como exceção, com a mensagem do
    ''' servidor em Adodb_Connection.Errors.
    ''' </summary>
    Public Function FillDataGridView_Result_Message(ByVal SQL As String, ByRef Grid As DataGridView) As String
        Dim lobj_Affected As Object = 0
        Dim lrst As ADODB.Recordset = Adodb_Connection.Execute(SQL, lobj_Affected)
        Grid.DataSource = Nothing
        Grid.Rows.Clear()
        Grid.Columns.Clear()
        If lrst.State <> ADODB.ObjectStateEnum.adStateOpen Then Return CLng(lobj_Affected) & " registro(s) afetado(s)."

        ' As colunas vêm do resultado, na ordem dele; nomes repetidos (a.id, b.id) ficam lado a lado.
        For i As Integer = 0 To lrst.Fields.Count - 1
            Grid.Columns.Add(lrst.Fields(i).Name, lrst.Fields(i).Name)
        Next
        While Not lrst.EOF
            Dim lobj_Row(lrst.Fields.Count - 1) As Object
            For i As Integer = 0 To lrst.Fields.Count - 1
                lobj_Row(i) = lrst.Fields(i).Value
            Next
            Grid.Rows.Add(lobj_Row)
            lrst.MoveNext()
        End While
        Return lrst.RecordCount & " registro(s) retornado(s)."
    End Function

    ''' <summary>
    ''' Mostra o resultado do SELECT na grade (as colunas levam o nome das colunas do SELECT).
    ''' O tipo de cada coluna vem do primeiro valor não nulo, assim um campo booleano vira caixa
    ''' de marcação. Em caso de erro a grade fica vazia e Query_Consult avisa.
    ''' </summary>
    Public Sub FillDataGrid(ByVal SQL As String, ByRef Grid As DataGridView)
        Dim lrst As New ADODB.Recordset
        Dim ldtt As New DataTable
        Dim llst_Rows As New List(Of Object())

        If Query_Consult(SQL, lrst, True, True) Then
            If lrst.State = ADODB.ObjectStateEnum.adStateOpen Then
                While Not lrst.EOF
                    Dim lobj_Row(lrst.Fields.Count - 1) As Object
                    For i As Integer = 0 To lrst.Fields.Count - 1
                        lobj_Row(i) = lrst.Fields(i).Value
                    Next
                    llst_Rows.Add(lobj_Row)
                    lrst.MoveNext()
                End While
                For i As Integer = 0 To lrst.Fields.Count - 1
                    Dim lint_Column As Integer = i
                    Dim lobj_Value As Object = llst_Rows.Select(Function(r) r(lint_Column)).FirstOrDefault(Function(v) Not IsDBNull(v))
                    ldtt.Columns.Add(lrst.Fields(i).Name, If(lobj_Value Is Nothing, GetType(String), lobj_Value.GetType))
                Next
                For Each lobj_Row As Object() In llst_Rows
                    ldtt.Rows.Add(lobj_Row)
                Next
                lrst.Close()
            End If
        End If

        Grid.DataSource = ldtt
    End Sub

End Module
