' Lets the user pick base tables of the configured MySQL database and dump them to a .sql file
' with an external mysqldump.exe. On load the form fills a checked list from the information
' schema and restores the last backup folder from the current user's registry. The first row of
' that list is a select-all row, and its check state is copied to every table row. The backup
' button goes ahead only when at least one real table (index above zero) is checked. The export
' then checks the folder and the executable, saves the folder back to the registry, builds the
' command line, waits for the process and reports by its exit code.
Imports Falcon_Sup.Clas_MySQL
Imports Falcon_Sup.Clas_Main
Imports ADODB

Public Class Frm_BD_Backup_Tables

    Private Sub Frm_BD_Backup_Tables_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Copiar ícone da janela pai
        If Not Me.Owner Is Nothing Then Me.Icon = Me.Owner.Icon

        'Carrega as tabelas
        Call Load_Tables()

        'Carrega informações do último caminho utilizado para backup
        Dim sFieldValue As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Contoso Software\" & System_Name, "sistema.backUp.ultimoCaminhoUtilizado", "")

        'Se foi utilizado previamente, carrega o caminho e habilita o backup
        Tsp_Tools_Bars_Tst_Path.Text = sFieldValue
        ' Backup starts enabled only when a non-blank folder was remembered; a missing registry
        ' value falls back to "" and leaves it disabled until a folder is picked.
        Tsp_Tools_Bars_Tsb_BackUp.Enabled = (Tsp_Tools_Bars_Tst_Path.Text.Trim.Length > 0)
    End Sub

    Private Sub Frm_BD_Backup_Tables_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' Returns focus to the calling window before the closed form is disposed.
        If Not Me.Owner Is Nothing Then Me.Owner.BringToFront()
        MyBase.Dispose()
    End Sub

    Private Sub Frm_BD_Backup_Tables_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' Shortcuts go through PerformClick, so they follow the same path as the toolbar buttons
        ' and do nothing while a button is disabled, e.g. Ctrl+B before a folder is chosen.
        If e.Control Then
            Select Case e.KeyCode

                Case Keys.B 'CTRL + B
                    ' SuppressKeyPress keeps the shortcut key from also reaching the focused
                    ' control.
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_BackUp.PerformClick()

                Case Keys.E 'CTRL + E
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Explorer.PerformClick()

                Case Keys.F 'CTRL + F
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Close.PerformClick()
                Case Else

            End Select

        Else
            Select Case e.KeyCode
                Case Keys.Escape
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Close.PerformClick()
            End Select
        End If
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Close_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Close.Click

        Me.Close()
        Return
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_BackUp_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_BackUp.Click

        'Conta as tabelas marcadas, sem a linha de marcar/desmarcar todas
        Dim nTables As Integer = 0
        ' Index 0 is the select-all row, so it is not counted; with three tables all checked,
        ' CheckedItems holds four items and nTables is 3.
        For Each oItem As ListViewItem In Lst_Tables.CheckedItems
            If oItem.Index > 0 Then nTables += 1
        Next

        If nTables > 0 Then
            Call Export_Tables()
        Else
            MessageBox.Show("Você precisa selecionar pelo menos uma tabela!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Explorer_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Explorer.Click

        With Fbd_Explorar

            ' The folder dialog opens at the current path, or at the application folder when the
            ' path is blank.
            .SelectedPath = IIf(Tsp_Tools_Bars_Tst_Path.Text.Trim <> "", Tsp_Tools_Bars_Tst_Path.Text.Trim, My.Application.Info.DirectoryPath)
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then Tsp_Tools_Bars_Tst_Path.Text = .SelectedPath
        End With

        ' Re-evaluated after the dialog whether or not the user confirmed, since a cancel keeps
        ' the earlier text.
        Tsp_Tools_Bars_Tsb_BackUp.Enabled = (Tsp_Tools_Bars_Tst_Path.Text.Trim.Length > 0)
    End Sub

    Private Sub Lst_Tables_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles Lst_Tables.ItemChecked

        ' Pushes the select-all row's state to rows 1 onward; each assignment raises ItemChecked
        ' again, but those rows have other text, so the loop does not nest.
        If e.Item.Text = "Marcar/Desmarcar Todas" Then

            For i As Integer = 1 To sender.Items.Count - 1
                sender.Items.Item(i).Checked = e.Item.Checked
            Next
        End If
    End Sub

    Private Sub Load_Tables()

        Dim Table_Name As String = ""
        Dim Table_Description As String = ""
        Dim sSQL As String = ""
        Dim rsTmp As New Recordset

        Try
            With Lst_Tables
                ' The list is rebuilt from scratch and the select-all row is added first so it
                ' always sits at index 0, which the counting and export loops rely on; its empty
                ' subitem keeps the description column aligned.
                .Items.Clear()

                .Items.Add("Marcar/Desmarcar Todas")
                .Items.Item(.Items.Count - 1).SubItems.Add("")
            End With

            ' Lists only base tables, not views, of the schema named by Integracao.BD_Falcon,
            ' sorted by name, with single quotes doubled inside the literal; TABLE_COMMENT fills
            ' the description column.
            sSQL = "SELECT TABLE_NAME, TABLE_COMMENT " &
                   "FROM " & MySql_Information_Schema & "." & MySql_Schema_Tables & " " &
                   "WHERE TABLE_TYPE = 'BASE TABLE' " &
                   "   AND TABLE_SCHEMA = '" & Replace(Integracao.BD_Falcon, "'", "''") & "' " &
                   "ORDER BY TABLE_NAME ASC"

            'Executa consulta
            If Query_Consult(sSQL, rsTmp, True, True) Then
                With rsTmp
                    ' Rows are read only from an open recordset, which is then closed; null names
                    ' or comments become empty strings.
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then

                        If .RecordCount > 0 Then
                            While Not rsTmp.EOF

                                Table_Name = IIf(IsDBNull(rsTmp.Fields("TABLE_NAME").Value), "", rsTmp.Fields("TABLE_NAME").Value)
                                Table_Description = IIf(IsDBNull(rsTmp.Fields("TABLE_COMMENT").Value), "", rsTmp.Fields("TABLE_COMMENT").Value)

                                With Lst_Tables
                                    .Items.Add(Table_Name)
                                    .Items.Item(.Items.Count - 1).SubItems.Add(Table_Description)
                                End With

                                rsTmp.MoveNext()
                            End While
                        End If

                        .Close()
                    End If
                End With
            End If

            ' Checking the select-all row only when at least one table loaded makes every table
            ' checked by default through ItemChecked.
            If Lst_Tables.Items.Count > 1 Then Lst_Tables.Items(0).Checked = True

        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs whether or not the query failed, dropping the recordset reference.
            rsTmp = Nothing
        End Try
    End Sub

    Private Sub Export_Tables()

        'Vai pegar a data e hora
        Dim dDate_Time As DateTime = Falcon_Sup.Clas_MySQL.Get_Date_Hour_MySQL()
        ' The server's date and time become numbers used in the file name; CLng drops leading
        ' zeros, so a time of 9:05:03 gives 90503 rather than 090503.
        Dim nDate As Int64 = CLng(Format(dDate_Time, "yyyyMMdd"))
        Dim nTime As Int64 = CLng(Format(dDate_Time, "HHmmss"))

        '**************************************************************
        '* Variáveis
        '**************************************************************
        Dim sObject As String = ""
        Dim sResultFile As String = ""
        Dim sCommand As String = ""
        Dim sTables As String = ""

        'Se tem caminho, verifica se o caminho é válido
        If Tsp_Tools_Bars_Tst_Path.Text.Trim <> "" Then

            'Se forma informado um caminho válido, faz a verificação desta forma,
            If System.IO.Directory.Exists(Tsp_Tools_Bars_Tst_Path.Text) Then

                'Verifica se existe o arquivo de backup
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\mysqldump.exe") Then

                    'Atualiza o registro
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Contoso Software\" & System_Name, "sistema.backUp.ultimoCaminhoUtilizado", Tsp_Tools_Bars_Tst_Path.Text)

                    'Janela de Aguarde
                    Dim Frm_Aguarde As New Falcon_Sup.Frm_Aguarde
                    ' The wait window is owned by this form and moved 75 pixels up from where it
                    ' first appears.
                    Frm_Aguarde.Show(Me)
                    Frm_Aguarde.Top = Frm_Aguarde.Top - 75

                    '/*****************************************************************************************************************
                    '/* Clas_MySQL.MySql_Host_Name - Contém o domínio
                    '/* Clas_MySQL.MySql_Port_Number - Contém a porta, pode deixar em branco
                    '/* Clas_MySQL.MySql_User_Name - Contém o usuário de acesso
                    '/* Clas_MySQL.MySql_PassWord - Contém a senha, que vai pela variável de ambiente MYSQL_PWD
                    '/* --routines - Exporta as procedures também
                    '/* Clas_MySQL.MySql_Schema_Name - Contém o banco de dados
                    '/******************************************************************************************************************
                    sObject = "--host=" & MySql_Host_Name & " " &
                              "--port=" & MySql_Port_Number & " " &
                              "--user=" & MySql_User_Name & " " &
                              "--routines " &
                              "--skip-lock-tables " &
                               MySql_Schema_Name

                    ' The target path is quoted so folders with spaces work; the leading space
                    ' separates it from the table list.
                    sResultFile = " --result-file=""" & Tsp_Tools_Bars_Tst_Path.Text & "\" & MySql_Schema_Name & "_" & nDate & "_" & nTime & ".sql"""

                    'Monta as tabelas selecionadas, sem a linha de marcar/desmarcar todas
                    For i As Integer = 0 To Lst_Tables.CheckedItems.Count - 1

                        ' Each checked row except index 0 is quoted and joined with single spaces;
                        ' with the select-all row, a and b checked, sTables becomes "a" "b", which
                        ' mysqldump reads after the schema name as the tables to dump.
                        If Lst_Tables.CheckedItems(i).Index > 0 Then sTables &= IIf(sTables.Trim <> "", " ", "") & """" & Lst_Tables.CheckedItems(i).Text & """"
                    Next

                    ' The UI thread blocks until mysqldump exits and the wait window stays up
                    ' for the whole dump. The password is given to mysqldump through its
                    ' environment.
                    Dim oDump As New Process
                    oDump.StartInfo.FileName = My.Application.Info.DirectoryPath & "\mysqldump.exe"
                    oDump.StartInfo.Arguments = sObject & " " & sTables & sResultFile
                    ' UseShellExecute must be False for the EnvironmentVariables setting below to
                    ' reach the child process.
                    oDump.StartInfo.UseShellExecute = False
                    oDump.StartInfo.CreateNoWindow = True
                    oDump.StartInfo.EnvironmentVariables("MYSQL_PWD") = MySql_PassWord
                    oDump.Start()
                    oDump.WaitForExit()
                    ' The exit code is read before Dispose, because the process object can no
                    ' longer report it once disposed.
                    Dim nExitCode As Integer = oDump.ExitCode
                    oDump.Dispose()

                    'Fecha janela de aguarde
                    Frm_Aguarde.Close()

                    ' mysqldump signals success with exit code zero; any other code is shown to
                    ' the user.
                    If nExitCode = 0 Then
                        'Mensagem indicativa para o usuário que o processo foi executado com sucesso!
                        MessageBox.Show("Back-Up concluído com sucesso!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        MessageBox.Show("Não foi possível concluir o back-up! Código de saída: " & nExitCode, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else

                    ' Without the executable nothing is run and the remembered folder in the
                    ' registry is left unchanged.
                    MessageBox.Show("O arquivo ""mysqldump.exe"" não foi encontrado na pasta do sistema!" & vbCrLf & vbCrLf &
                                    "Sem esse arquivo é impossível realizar o back-up do banco de dados.",
                                    Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            Else

                ' A typed path that does not exist stops the backup before anything is written.
                MessageBox.Show("O caminho selecionado para backup não existe!" & vbCrLf & vbCrLf &
                                "Por favor, selecione um caminho válido.",
                                Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If
        Else

            ' Reached when the path box holds only blanks.
            MessageBox.Show("Por favor, selecione o local do backup!",
                            Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If

    End Sub
End Class
