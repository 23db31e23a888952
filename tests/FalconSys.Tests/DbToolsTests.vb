Imports System.Reflection
Imports Falcon_Sys

''' <summary>Database tools: full and table backups, restore, update files and the SQL console.</summary>
Public Class DbToolsTests

#Region "Backups"

    <Fact>
    Public Sub Full_Backup_Writes_The_Company_Dump()
        UI.Run(Sub()
                   ' The table is created just before the backup, so the dump must contain both
                   ' its INSERT and the row as mysqldump writes it, (1,'completo').
                   Db.Exec("CREATE TABLE `falcon_demo`.`bk_full` (`id` INT PRIMARY KEY, `nome` VARCHAR(20))")
                   Db.Exec("INSERT INTO `falcon_demo`.`bk_full` VALUES (1, 'completo')")
                   Dim lstr_Dir As String = New_Folder("full")
                   Dim lfrm As Frm_BD_Backup_Completo = Open_Screen(Of Frm_BD_Backup_Completo)("Mnu_BD_Backup_Completo")
                   ' The new folder answers the dialog opened by Explorer. The dump is then looked
                   ' for in that folder.
                   UI.Answer_File_Dialog(lstr_Dir) : UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Explorer")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_BackUp")
                   Assert.Equal({"Back-Up concluído com sucesso!"}, UI.Messages.ToArray)
                   ' Single requires exactly one falcon_demo_*.sql file, which holds because
                   ' New_Folder empties the folder first.
                   Dim lstr_Dump As String = IO.File.ReadAllText(IO.Directory.GetFiles(lstr_Dir, "falcon_demo_*.sql").Single)
                   Assert.Contains("INSERT INTO `bk_full` VALUES", lstr_Dump)
                   Assert.Contains("(1,'completo')", lstr_Dump)

                   ' A database the dump cannot reach ends the backup with its name, not with success.
                   UI.Messages.Clear()
                   ' Dropping nss_dda makes its part of the full backup fail, and the warning must
                   ' name that database as it appears in the message. Finally recreates it empty,
                   ' even if the click throws.
                   Db.Exec("DROP DATABASE `nss_dda`")
                   Try
                       UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_BackUp")
                   Finally
                       Db.Exec("CREATE DATABASE `nss_dda`")
                   End Try
                   Assert.Equal({"Falha ao realizar o back-up do banco de dados ""D.D.A.""!"}, UI.Messages.ToArray)
               End Sub)
    End Sub

    <Fact>
    Public Sub Tables_Backup_Dumps_Only_The_Ticked_Tables()
        UI.Run(Sub()
                   Db.Exec("CREATE TABLE `falcon_demo`.`bk_tab_sim` (`id` INT)")
                   Db.Exec("CREATE TABLE `falcon_demo`.`bk_tab_nao` (`id` INT)")
                   Dim lstr_Dir As String = New_Folder("tables")
                   Dim lfrm As Frm_BD_Backup_Tables = Open_Screen(Of Frm_BD_Backup_Tables)("Mnu_BD_Backup_Tables")
                   ' Only bk_tab_sim is left ticked, so the dump must have its CREATE TABLE and no
                   ' trace of bk_tab_nao or of empresa.
                   Tick_Only(lfrm, "bk_tab_sim")
                   UI.Answer_File_Dialog(lstr_Dir) : UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Explorer")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_BackUp")
                   Assert.Equal({"Back-Up concluído com sucesso!"}, UI.Messages.ToArray)
                   Dim lstr_Dump As String = IO.File.ReadAllText(IO.Directory.GetFiles(lstr_Dir, "falcon_demo_*.sql").Single)
                   Assert.Contains("CREATE TABLE `bk_tab_sim`", lstr_Dump)
                   Assert.DoesNotContain("bk_tab_nao", lstr_Dump)
                   Assert.DoesNotContain("`empresa`", lstr_Dump)

                   ' A ticked table that is gone by then makes mysqldump fail, and the user is told so.
                   UI.Messages.Clear()
                   ' The table is dropped while it is still ticked in the list. mysqldump then
                   ' fails, and its exit code is reported in the single message.
                   Db.Exec("DROP TABLE `falcon_demo`.`bk_tab_sim`")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_BackUp")
                   Assert.StartsWith("Não foi possível concluir o back-up! Código de saída: ", UI.Messages.Single)
               End Sub)
    End Sub

    <Fact>
    Public Sub Tables_Backup_Without_A_Ticked_Table_Warns()
        UI.Run(Sub()
                   Dim lstr_Dir As String = New_Folder("none")
                   Dim lfrm As Frm_BD_Backup_Tables = Open_Screen(Of Frm_BD_Backup_Tables)("Mnu_BD_Backup_Tables")
                   ' Passing Nothing unticks every table and ticks none, so the warning must
                   ' appear and no file may be written.
                   Tick_Only(lfrm, Nothing)
                   UI.Answer_File_Dialog(lstr_Dir) : UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Explorer")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_BackUp")
                   Assert.Equal({"Você precisa selecionar pelo menos uma tabela!"}, UI.Messages.ToArray)
                   Assert.Empty(IO.Directory.GetFiles(lstr_Dir))
               End Sub)
    End Sub

    <Fact>
    Public Sub Backup_To_A_Missing_Folder_Warns()
        UI.Run(Sub()
                   Dim lfrm As Frm_BD_Backup_Tables = Open_Screen(Of Frm_BD_Backup_Tables)("Mnu_BD_Backup_Tables")
                   ' After the dialog, the path box is overwritten with a folder that New_Folder
                   ' never creates. The backup's own check on the path is therefore what raises
                   ' the warning.
                   UI.Answer_File_Dialog(New_Folder("missing")) : UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Explorer")
                   CType(UI.Field(lfrm, "Tsp_Tools_Bars_Tst_Path"), ToolStripTextBox).Text = IO.Path.Combine(IO.Path.GetTempPath, "falcon_dbtools_nao_existe")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_BackUp")
                   Assert.Equal({"O caminho selecionado para backup não existe!" & vbCrLf & vbCrLf & "Por favor, selecione um caminho válido."}, UI.Messages.ToArray)
               End Sub)
    End Sub

    <Fact>
    Public Sub Backup_Without_Mysqldump_Warns()
        UI.Run(Sub()
                   Dim lstr_Dir As String = New_Folder("nodump")
                   Dim lfrm As Frm_BD_Backup_Completo = Open_Screen(Of Frm_BD_Backup_Completo)("Mnu_BD_Backup_Completo")
                   UI.Answer_File_Dialog(lstr_Dir) : UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Explorer")
                   ' mysqldump.exe is renamed aside in the program's folder and renamed back in
                   ' Finally, even if the click throws. The warning must appear and no file may be
                   ' written.
                   Dim lstr_Exe As String = IO.Path.Combine(Program_Folder(), "mysqldump.exe")
                   IO.File.Move(lstr_Exe, lstr_Exe & ".off")
                   Try
                       UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_BackUp")
                   Finally
                       IO.File.Move(lstr_Exe & ".off", lstr_Exe)
                   End Try
                   Assert.Equal({"O arquivo ""mysqldump.exe"" não foi encontrado na pasta do sistema!" & vbNewLine & vbNewLine &
                                 "Sem esse arquivo é impossível realizar o back-up do banco de dados."}, UI.Messages.ToArray)
                   Assert.Empty(IO.Directory.GetFiles(lstr_Dir))
               End Sub)
    End Sub

#End Region

#Region "Restore"

    <Fact>
    Public Sub Restore_Brings_The_Changed_Row_Back()
        UI.Run(Sub()
                   ' The table is backed up holding 'original' and then changed to 'alterado'.
                   ' Restoring the dump must bring 'original' back.
                   Db.Exec("CREATE TABLE `falcon_demo`.`rs_item` (`id` INT PRIMARY KEY, `nome` VARCHAR(20))")
                   Db.Exec("INSERT INTO `falcon_demo`.`rs_item` VALUES (1, 'original')")
                   Dim lstr_Dir As String = New_Folder("restore")
                   Dim lfrm_Backup As Frm_BD_Backup_Tables = Open_Screen(Of Frm_BD_Backup_Tables)("Mnu_BD_Backup_Tables")
                   Tick_Only(lfrm_Backup, "rs_item")
                   UI.Answer_File_Dialog(lstr_Dir) : UI.Click(lfrm_Backup, "Tsp_Tools_Bars_Tsb_Explorer")
                   UI.Click(lfrm_Backup, "Tsp_Tools_Bars_Tsb_BackUp")
                   lfrm_Backup.Close()
                   Dim lstr_Dump As String = IO.Directory.GetFiles(lstr_Dir, "falcon_demo_*.sql").Single

                   Db.Exec("UPDATE `falcon_demo`.`rs_item` SET `nome` = 'alterado' WHERE `id` = 1")
                   Dim lfrm As Frm_BD_Restore = Program.Open_Menu(Of Frm_BD_Restore)(UI.Find(Of Frm_Principal)(), "Mnu_BD_Restore")
                   UI.Answer_File_Dialog(lstr_Dump) : UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Explorer")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Restore")
                   Assert.Equal("Back-Up restaurado com sucesso!", UI.Messages.Last)
                   Assert.Equal("original", Db.Scalar("SELECT `nome` FROM `falcon_demo`.`rs_item` WHERE `id` = 1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Restore_Of_A_Missing_File_Warns()
        UI.Run(Sub()
                   ' An existing empty file lets the dialog step succeed. The path box is then
                   ' switched to a file name that does not exist, so only the restore's own
                   ' existence check is exercised.
                   Dim lstr_File As String = IO.Path.Combine(New_Folder("nofile"), "existe.sql")
                   IO.File.WriteAllText(lstr_File, "")
                   Dim lfrm As Frm_BD_Restore = Open_Screen(Of Frm_BD_Restore)("Mnu_BD_Restore")
                   UI.Answer_File_Dialog(lstr_File) : UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Explorer")
                   CType(UI.Field(lfrm, "Tsp_Tools_Bars_Tst_Path"), ToolStripTextBox).Text = lstr_File.Replace("existe.sql", "nao_existe.sql")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Restore")
                   Assert.Equal({"O arquivo selecionado para restauração não existe!" & vbCrLf & vbCrLf & "Por favor, selecione um arquivo válido."}, UI.Messages.ToArray)
               End Sub)
    End Sub

#End Region

#Region "Update file"

    <Fact>
    Public Sub Update_File_Versions_Come_Back_From_The_Encrypted_File()
        UI.Run(Sub()
                   Dim lstr_File As String = IO.Path.Combine(New_Folder("update"), "atualiza.txt")
                   ' The plain-text update file has one block, from "--- BEG # 1" to "--- END",
                   ' holding a single statement, and loading it must list version 1.
                   IO.File.WriteAllText(lstr_File, "--- BEG # 1" & vbCrLf & "CREATE TABLE `upd_um` (`id` INT);" & vbCrLf & "--- END" & vbCrLf)
                   Dim lfrm As Frm_DB_Update = Open_Screen(Of Frm_DB_Update)("Mnu_DB_Update")
                   Dim lcbx As ToolStripComboBox = UI.Field(lfrm, "Tsp_Tools_Bars_Tscbx_Option")
                   Dim llbx As ListBox = UI.Control(Of ListBox)(lfrm, "Lbx_Versions")
                   Dim ltxt As TextBox = UI.Control(Of TextBox)(lfrm, "Txt_Query")
                   ' Index 1 of Tscbx_Option is used here to read and write plain text. After
                   ' switching to index 0, the written file no longer shows BEG or the table name,
                   ' yet loading it again still gives both versions back.
                   lcbx.SelectedIndex = 1
                   UI.Answer_File_Dialog(lstr_File) : UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Search_Load_Path_File")
                   Assert.Equal({1}, llbx.Items.Cast(Of Object).Select(Function(i) CInt(i)).ToArray)

                   ' Add_Command makes version 2, Txt_Query takes its two statements,
                   ' Saved_Command keeps them and Record writes the file. In plain mode the file
                   ' must then hold "--- BEG # 2" and the DELETE line.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Add_Command")
                   ltxt.Text = "UPDATE `upd_um` SET `id` = 2;" & vbCrLf & "DELETE FROM `upd_um`;"
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Saved_Command")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Record_Path_File")
                   Dim lstr_Plain As String = IO.File.ReadAllText(lstr_File)
                   Assert.Contains("--- BEG # 2", lstr_Plain)
                   Assert.Contains("DELETE FROM `upd_um`;", lstr_Plain)

                   lcbx.SelectedIndex = 0
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Record_Path_File")
                   Dim lstr_Crypt As String = IO.File.ReadAllText(lstr_File)
                   Assert.DoesNotContain("BEG", lstr_Crypt)
                   Assert.DoesNotContain("upd_um", lstr_Crypt)

                   UI.Answer_File_Dialog(lstr_File) : UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Search_Load_Path_File")
                   Assert.Equal({1, 2}, llbx.Items.Cast(Of Object).Select(Function(i) CInt(i)).ToArray)
                   ' Selecting a version must show its statements in Txt_Query. CR characters are
                   ' stripped before comparing, so line-ending changes from the encrypted round
                   ' trip do not matter.
                   llbx.SelectedIndex = 0
                   Assert.Equal("CREATE TABLE `upd_um` (`id` INT);", ltxt.Text.Trim)
                   llbx.SelectedIndex = 1
                   Assert.Equal("UPDATE `upd_um` SET `id` = 2;" & vbLf & "DELETE FROM `upd_um`;", ltxt.Text.Replace(vbCr, "").Trim)
                   Assert.Empty(UI.Messages)
               End Sub)
    End Sub

#End Region

#Region "SQL console"

    <Fact>
    Public Sub Sql_Console_Lists_The_Tables_And_Shows_The_Rows_Of_A_Select()
        UI.Run(Sub()
                   Db.Exec("CREATE TABLE `falcon_demo`.`cmd_sel` (`id` INT PRIMARY KEY, `nome` VARCHAR(20))")
                   Db.Exec("INSERT INTO `falcon_demo`.`cmd_sel` VALUES (1, 'um'), (2, 'dois')")
                   Dim lfrm As Frm_Sql_Commander = Open_Screen(Of Frm_Sql_Commander)("Mnu_Sql_Commander")
                   ' The tree must have a node keyed by the table name, with the column names as
                   ' child nodes in column order.
                   Dim lnod As TreeNode = UI.Control(Of TreeView)(lfrm, "Tvw_Tables").Nodes("cmd_sel")
                   Assert.Equal({"id", "nome"}, lnod.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)

                   ' The result grid takes the column names as headers and the rows in the query's
                   ' order, and the log must end with the count of rows returned.
                   Dim ldgv As DataGridView = Run_Sql(lfrm, "SELECT `id`, `nome` FROM `cmd_sel` ORDER BY `id`")
                   Assert.Equal({"id", "nome"}, ldgv.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray)
                   Assert.Equal({"1 um", "2 dois"}, ldgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString & " " & r.Cells(1).Value.ToString).ToArray)
                   Assert.EndsWith(vbCrLf & "2 registro(s) retornado(s).", UI.Control(Of TextBox)(lfrm, "Txt_Log").Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Sql_Console_Logs_The_Server_Message_Of_A_Failing_Statement()
        UI.Run(Sub()
                   Dim lfrm As Frm_Sql_Commander = Open_Screen(Of Frm_Sql_Commander)("Mnu_Sql_Commander")
                   ' A failing statement only writes to Txt_Log: the log must end with "Erro: "
                   ' and the server's text, and no message may be recorded.
                   Run_Sql(lfrm, "SELECT * FROM `cmd_nao_existe`")
                   Assert.EndsWith(vbCrLf & "Erro: Tabela 'falcon_demo.cmd_nao_existe' não existe", UI.Control(Of TextBox)(lfrm, "Txt_Log").Text)
                   Assert.Empty(UI.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub Sql_Console_Logs_The_Count_Of_An_Update()
        UI.Run(Sub()
                   Db.Exec("CREATE TABLE `falcon_demo`.`cmd_upd` (`id` INT PRIMARY KEY, `nome` VARCHAR(20))")
                   Db.Exec("INSERT INTO `falcon_demo`.`cmd_upd` VALUES (1, 'a'), (2, 'b'), (3, 'c')")
                   Dim lfrm As Frm_Sql_Commander = Open_Screen(Of Frm_Sql_Commander)("Mnu_Sql_Commander")
                   ' Rows 1 and 2 match `id` <= 2, so the log must report 2 affected rows and
                   ' exactly two rows must hold 'x'.
                   Run_Sql(lfrm, "UPDATE `cmd_upd` SET `nome` = 'x' WHERE `id` <= 2")
                   Assert.EndsWith(vbCrLf & "2 registro(s) afetado(s).", UI.Control(Of TextBox)(lfrm, "Txt_Log").Text)
                   Assert.Equal(2L, CLng(Db.Scalar("SELECT COUNT(*) FROM `falcon_demo`.`cmd_upd` WHERE `nome` = 'x'")))
                   ' Every statement of a script runs, and a ';' inside a string stays in its statement.
                   Run_Sql(lfrm, "UPDATE `cmd_upd` SET `nome` = 'y;z' WHERE `id` = 3; DELETE FROM `cmd_upd` WHERE `id` = 1")
                   Assert.Equal("x y;z", CStr(Db.Scalar("SELECT GROUP_CONCAT(`nome` ORDER BY `id` SEPARATOR ' ') FROM `falcon_demo`.`cmd_upd`")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Sql_Console_Exports_The_Result_Grid()
        UI.Run(Sub()
                   Db.Exec("CREATE TABLE `falcon_demo`.`cmd_exp` (`id` INT PRIMARY KEY, `nome` VARCHAR(20))")
                   ' The second name contains the ';' that the export uses as its separator, so
                   ' that field must come out wrapped in double quotes: 2;"dois; três".
                   Db.Exec("INSERT INTO `falcon_demo`.`cmd_exp` VALUES (1, 'um'), (2, 'dois; três')")
                   Dim lstr_File As String = IO.Path.Combine(New_Folder("export"), "resultado.csv")
                   Dim lfrm As Frm_Sql_Commander = Open_Screen(Of Frm_Sql_Commander)("Mnu_Sql_Commander")
                   Run_Sql(lfrm, "SELECT `id`, `nome` FROM `cmd_exp` ORDER BY `id`")
                   UI.Answer_File_Dialog(lstr_File) : UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Export")
                   Assert.Equal({"id;nome", "1;um", "2;""dois; três"""}, IO.File.ReadAllLines(lstr_File))
               End Sub)
    End Sub

#End Region

#Region "Helpers"

    ''' <summary>Logs in and opens a screen from its menu item, with the program's folder set.</summary>
    Private Shared Function Open_Screen(Of T As Form)(ByVal Item_Name As String) As T
        ' Program_Folder is called for its side effect, so that screens looking for mysqldump.exe
        ' or mysql.exe search FalconSys.exe's folder.
        Program_Folder()
        Return Program.Open_Menu(Of T)(Program.Login(), Item_Name)
    End Function

    ''' <summary>
    ''' My.Application.Info.DirectoryPath is the folder of the entry assembly, the test runner's here:
    ''' it is pointed at FalconSys.exe's folder, where the build puts mysqldump.exe and mysql.exe.
    ''' </summary>
    Private Shared Function Program_Folder() As String
        Dim lasm As Assembly = GetType(Frm_Principal).Assembly
        Dim lasm_File As New Program_File
        ' MyProject.Application is a static, non-public property of the program assembly's My
        ' namespace. It is read through reflection to reach that assembly's own application
        ' object.
        Dim lapp As Object = lasm.GetType("Falcon_Sys.My.MyProject").GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        ' The private m_AssemblyInfo field of ApplicationBase is replaced with an AssemblyInfo
        ' built on Program_File, so Info.DirectoryPath is worked out from Program_File.Location.
        ' Each call replaces the field again with an equal value.
        GetType(ApplicationServices.ApplicationBase).GetField("m_AssemblyInfo", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(lapp, New ApplicationServices.AssemblyInfo(lasm_File))
        Return IO.Path.GetDirectoryName(lasm_File.Location)
    End Function

    ''' <summary>FalconSys.exe where the build put it (the runner loads a shadow copy of it).</summary>
    Private Class Program_File
        Inherits Assembly
        ''' <summary>
        ''' Only Location is overridden, because that is the member the directory path is read from.
        ''' It points at FalconSys.exe in the test base directory instead of at the shadow copy.
        ''' </summary>
        Public Overrides ReadOnly Property Location As String
            Get
                Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FalconSys.exe")
            End Get
        End Property
    End Class



    ''' <summary>Unticks every table of the tables backup (its first row toggles all) and ticks one.</summary>
    Private Shared Sub Tick_Only(ByVal Form As Frm_BD_Backup_Tables, ByVal Table As String)
        Dim llsv As ListView = UI.Control(Of ListView)(Form, "Lst_Tables")
        ' Unticking item 0 must come before ticking the wanted table, since toggling all
        ' afterwards would undo that tick. First throws if the table is not in the list.
        llsv.Items(0).Checked = False
        If Table IsNot Nothing Then llsv.Items.Cast(Of ListViewItem).First(Function(i) i.Text = Table).Checked = True
    End Sub

    ''' <summary>Types the SQL in the console's editor and presses Executar; returns the result grid.</summary>
    Private Shared Function Run_Sql(ByVal Form As Frm_Sql_Commander, ByVal Sql As String) As DataGridView
        ' Setting Text replaces whatever an earlier call typed, so successive Run_Sql calls on one
        ' form each run only their own SQL.
        UI.Control(Of RichTextBox)(Form, "Rtb_Query_Comands").Text = Sql
        UI.Click(Form, "Tsp_Tools_Bars_Tsb_Execute")
        ' The same result grid is returned whether or not the statement succeeded. Callers that
        ' only check the log or the table ignore it.
        Return UI.Control(Of DataGridView)(Form, "Dwg_Result")
    End Function

    ''' <summary>An empty folder of this test (what an earlier run left there is removed).</summary>
    Private Shared Function New_Folder(ByVal Name As String) As String
        ' The folder name is fixed for each Name and not unique per run, so it is deleted
        ' recursively before being created again. Every test here passes a different Name, so no
        ' two tests share a folder.
        Dim lstr_Dir As String = IO.Path.Combine(IO.Path.GetTempPath, "falcon_dbtools_" & Name)
        If IO.Directory.Exists(lstr_Dir) Then IO.Directory.Delete(lstr_Dir, True)
        IO.Directory.CreateDirectory(lstr_Dir)
        Return lstr_Dir
    End Function

#End Region

End Class
