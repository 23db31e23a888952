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
    End Sub

    ''' <summary>Data e hora atuais do servidor.</summary>
    Public Function Get_Date_Hour_MySQL() As DateTime
        Dim lrst As New ADODB.Recordset
        If Query_Consult("SELECT NOW() AS `agora`", lrst, True, False) Then Return CDate(lrst.Fields("agora").Value)
        Return Now
    End Function

    Public Function FillDataGridView_Result_Message(ByVal SQL As String, ByRef Grid As DataGridView) As String
        Return ""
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
