' Loads transformer-unit rows from the configured database by their `instalacao` codes and lets
' the user type a new code for each one in an editable grid. It then checks the new codes and, in
' a single transaction, writes them to the unit table. After that it creates one short-lived MySQL
' event per unit, which rewrites `in_un_transformador` in the dependent tables. The toolbar
' enforces the order Charge → Analyze → Process. Analyze stores its verdict in ibln_erro_analyze,
' and Process reads that flag. Editing a Para cell disables Process until the rows are analyzed
' again. Every grid access goes through the column names created in Add_Cols_DataGridView.
Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Sup.Clas_Main
Imports Falcon_Sup.Clas_MySQL
Imports Falcon_Sup.Mod_Head
Imports Falcon_Sup.Mod_Hand
Imports System.Windows.Forms

Public Class Frm_DePara_Un_Transformador
    ''' <summary>
    ''' Status icons for the grid's "S" column. Upd_Picture_Row_DataGridView maps codes 1 to 5 onto
    ''' the first five fields and sends any other code to Img_Search. Img_Search is also the icon
    ''' every new row starts with.
    ''' </summary>
    Private Img_Red As Image = My.Resources.sinal_001_16x16
    Private Img_Blue As Image = My.Resources.sinal_003_16x16
    Private Img_Green As Image = My.Resources.sinal_002_16x16
    Private Img_Ok As Image = My.Resources.Confirm16x16
    Private Img_Search As Image = My.Resources.search16x16
    Private Img_Process As Image = My.Resources.process16x16
    ''' <summary>
    ''' Name of a method on Owner. FormClosing calls it by late binding and passes this form as the
    ''' argument. An empty or blank name skips the call.
    ''' </summary>
    Private istr_Method_Exclude_Form_List As String = String.Empty
    ''' <summary>
    ''' Verdict of the last analysis. Analyze sets it to False before its row loop, and any failing
    ''' row sets it to True. Process refuses to run while it is True, and after each analysis the
    ''' Process button is enabled only when it is False.
    ''' </summary>
    Private ibln_erro_analyze As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before anything else so that the grid and toolbar controls
    ''' exist. The method name is only stored here and used later, when the form closes.
    ''' </summary>
    Public Sub New(Optional Method_Exclude_Form_List As String = "")

        ' Esta chamada é requerida pelo designer.
        InitializeComponent()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
    End Sub

    ''' <summary>
    ''' Building the empty columns at load gives Analyze and Process named columns to work with even
    ''' before the first Charge.
    ''' </summary>
    Private Sub Frm_DePara_Un_Transformador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Owner Is Nothing Then
            Icon = Owner.Icon
        End If
        Call Initialize_DataGridView()
        Call Add_Cols_DataGridView()
    End Sub

    ''' <summary>
    ''' The owner is brought forward before Dispose releases this form's controls. FormClosing has
    ''' already run at this point, so any owner callback has already happened.
    ''' </summary>
    Private Sub Frm_DePara_Un_Transformador_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If Not Owner Is Nothing Then
            Owner.BringToFront()
        End If
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' FormClosing runs before FormClosed, so the owner receives this form while it is still alive.
    ''' CallByName binds by name at run time, so a name the owner does not have raises an exception
    ''' here instead of at compile time.
    ''' </summary>
    Private Sub Frm_DePara_Un_Transformador_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not Owner Is Nothing Then
            If istr_Method_Exclude_Form_List.Trim.Length > 0 Then
                Call CallByName(Owner, istr_Method_Exclude_Form_List,
                                CallType.Method,
                                Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Close raises FormClosing and then FormClosed, so the owner callback and the Dispose both
    ''' happen through this click.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the grid from the De box. Because rebuilding clears typed Para values and analysis
    ''' results, existing rows require a Yes answer, and the dialog defaults to No (Button2).
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Charge_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Charge.Click
        Dim bln_permit_charge As Boolean = True

        If Me.Dwg_From_To.Rows.Count > 0 Then
            bln_permit_charge = (MessageBox.Show("Já existe informações carregadas! Os dados digitados serão perdidos!" & vbNewLine &
                                                "Deseja carregar novamente?",
                                                Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                                MessageBoxButtons.YesNo,
                                                MessageBoxIcon.Question,
                                                MessageBoxDefaultButton.Button2) = DialogResult.Yes)
        End If

        If bln_permit_charge Then
            ' The toolbar is disabled and repainted before the load, which runs on the UI thread,
            ' so it visibly stays unusable until the grid is rebuilt.
            Me.Tsp_Tools_Bars.SuspendLayout()
            Me.Tsp_Tools_Bars.Enabled = False
            Me.Tsp_Tools_Bars.ResumeLayout()
            Me.Tsp_Tools_Bars.Refresh()
            ' Both steps are switched off so that every fresh load must be analyzed again.
            ' Load_Un_Transformer turns Analyze back on only when the query returns at least one
            ' record, and Process stays off until an analysis passes.
            Me.Tsp_Tools_Bars_Tsb_Analyze.Enabled = False
            Me.Tsp_Tools_Bars_Tsb_Process.Enabled = False
            ' Columns are removed and re-added on every load. This leaves the grid empty and puts
            ' the columns back in the index order that Add_Cols_DataGridView assumes.
            Call Me.Initialize_DataGridView()
            Call Me.Add_Cols_DataGridView()
            ' Get_Filter turns the De text into the quoted IN list. Load_Un_Transformer still
            ' reads both raw text boxes itself to pair each De code with its Para code.
            Call Me.Load_Un_Transformer(Me.Get_Filter(Me.Txt_Filter_Cod_Installer.Text))
            Me.Tsp_Tools_Bars.SuspendLayout()
            Me.Tsp_Tools_Bars.Enabled = True
            Me.Tsp_Tools_Bars.ResumeLayout()
            Me.Tsp_Tools_Bars.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Resets every row to pending and refuses to continue while any Para is blank. Otherwise, for
    ''' each row, it shows the blue icon, fills the dependent counts and runs the consistency rules.
    ''' The outcome is left in ibln_erro_analyze and decides whether Process is enabled.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Analyze_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Analyze.Click
        Dim int_index As Single = 0
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Tsp_Tools_Bars.Enabled = False
        Me.Tsp_Tools_Bars.ResumeLayout()
        Me.Tsp_Tools_Bars.Refresh()
        Me.Tsp_Tools_Bars_Tsb_Process.Enabled = False

        ' Clearing icons, observations and counts first means no result from a previous run is
        ' left on screen, even when the checks below stop early.
        Call Me.Initialize_Analyze()

        ' With zero rows, Has_Empty_Para_DataGridView returns False. The flow therefore reaches
        ' the Rows.Count test and shows the "load the data" message instead of the blank-Para one.
        If Not Me.Has_Empty_Para_DataGridView Then
            With Me.Dwg_From_To
                If .Rows.Count > 0 Then
                    ibln_erro_analyze = False
                    ' The progress bar pattern is one call with 0 and the last row index before
                    ' the loop, then one call with 1 and 0 per processed row. Process repeats the
                    ' same pattern for each stage.
                    Call Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars,
                                       Me.Sts_Status_Bars_Tssl_Percentage,
                                       Me.Sts_Status_Bars_Tssl_Information,
                                       0,
                                       .Rows.Count - 1)

                    ' VB evaluates the For end bound once. Rows that Analyze_Consistency appends
                    ' during this loop are therefore not analyzed in this pass, and they start
                    ' with a blank Para that blocks the next Analyze until it is filled.
                    For int_index = 0 To .Rows.Count - 1
                        Call Me.Upd_Picture_Row_DataGridView(int_index, 2)
                        ' The counts are informational only. Analyze_Consistency decides the final
                        ' icon (3 green or 1 red) and whether the error flag is set.
                        Call Me.Count_Entity(int_index)
                        Call Me.Analyze_Consistency(int_index)
                        Call Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars,
                                           Me.Sts_Status_Bars_Tssl_Percentage,
                                           Me.Sts_Status_Bars_Tssl_Information,
                                           1,
                                           0)
                    Next
                Else
                    Call MessageBox.Show("Você precisa carregar os dados!",
                                         Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                         MessageBoxButtons.OK,
                                         MessageBoxIcon.Error)
                    ' An empty grid counts as an analysis error, so Process stays disabled.
                    ibln_erro_analyze = True
                End If
            End With
        Else
            ibln_erro_analyze = True
            Call MessageBox.Show("Você precisa preencher todas as instalações com o novo código!",
                                 Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Error)
        End If
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Tsp_Tools_Bars.Enabled = True
        Me.Tsp_Tools_Bars.ResumeLayout()
        Me.Tsp_Tools_Bars.Refresh()
        ' Process depends on two conditions: this line, and Dwg_From_To_CellValueChanged, which
        ' disables Process again when Para is edited.
        Me.Tsp_Tools_Bars_Tsb_Process.Enabled = Not ibln_erro_analyze
        ' A clean analysis shows no dialog. Success is shown only by the green icons and
        ' observations in the rows.
        If ibln_erro_analyze Then
            Call MessageBox.Show("Análise concluída com erros, verifique!",
                                 Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Runs the rename in three stages. Stages 1 and 2 rewrite `instalacao` on each unit inside one
    ''' transaction. Stage 3 runs after the COMMIT and, row by row, schedules the dependent-table
    ''' updates, waiting for each one before moving on. Stage 3 stops at the first row whose event
    ''' cannot be created.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Process_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Process.Click
        Dim dbl_idunTransformer As Double = 0,
            str_inInstallOld As String = String.Empty,
            str_inInstallNew As String = String.Empty,
            str_job As String = String.Empty,
            bln_ok As Boolean = False,
            int_index As Single = 0,
            str_query As String = String.Empty

        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Tsp_Tools_Bars.Enabled = False
        Me.Tsp_Tools_Bars.ResumeLayout()
        Me.Tsp_Tools_Bars.Refresh()

        ' Reads the flag left by the most recent Analyze. Analyze resets the flag at the start of
        ' each run, so Process always sees the result of the last complete analysis.
        If Not ibln_erro_analyze Then
            If (MessageBox.Show("Esta rotina irá executar diversos comandos de atualização!" & vbNewLine &
                                "Certifique que ninguém esteja utilizado o sistema Falcon!" & vbNewLine &
                                "Deseja Continuar?",
                                Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                MessageBoxButtons.YesNo,
                                MessageBoxIcon.Question,
                                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then
                With Me.Dwg_From_To
                    ' With no rows, nothing is executed and the code falls through to the final
                    ' toolbar re-enable.
                    If .Rows.Count > 0 Then
                        Call Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars,
                                       Me.Sts_Status_Bars_Tssl_Percentage,
                                       Me.Sts_Status_Bars_Tssl_Information,
                                       0,
                                       .Rows.Count - 1)
                        ' Any exception in either stage's loop leaves this Try and goes to the
                        ' ROLLBACK, so neither stage's UPDATEs are kept in the unit table.
                        Adodb_Connection.Execute("START TRANSACTION")
                        Try
                            '#####################################################################
                            'Processo 1 - Atualizar as instalações para #
                            '#####################################################################
                            For int_index = 0 To .Rows.Count - 1
                                ' Only the `id` cell feeds the WHERE clause, so each UPDATE
                                ' touches the one unit row behind that grid row.
                                dbl_idunTransformer = .Rows.Item(int_index).Cells("id").Value
                                str_inInstallOld = .Rows.Item(int_index).Cells("instalacao").Value
                                str_inInstallNew = .Rows.Item(int_index).Cells("para").Value
                                ' Icon 5 marks a row as processing. Stage 3 later replaces it with
                                ' icon 4 on success or icon 1 on failure.
                                Call Me.Upd_Picture_Row_DataGridView(int_index, 5)
                                Call Me.Upd_Obs_Row_DataGridView(int_index, "observacao", "Etapa 1 - De Para temporário, aguarde...")
                                ' Stage 1 gives every unit its new code plus "#" and sets ctrl_upd =
                                ' 1. Stage 2 writes the final codes only after all rows have passed
                                ' stage 1. While codes are handed over, no two loaded units end up
                                ' with the same code. For example, swapping A→B and B→A passes through
                                ' B# and A# instead of two rows holding B. If the run stops between
                                ' stages, the transaction is rolled back and units keep their old codes.
                                str_query = String.Concat("UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Un_Transformador.Replace("`", ""), "` ",
                                                vbNewLine, "SET `ctrl_upd` = 1",
                                                vbNewLine, ", `instalacao` = '", Set_String_MySql(str_inInstallNew & "#", True), "' ",
                                                vbNewLine, "WHERE `id` = ", dbl_idunTransformer)

                                ' Each UPDATE runs through Adodb_Connection. The UPDATEs of stages 1
                                ' and 2 share one transaction.
                                Adodb_Connection.Execute(str_query)
                                ' The observation changes only after Execute returns. After a
                                ' failure, the row still showing "aguarde..." is the one whose
                                ' UPDATE raised.
                                Call Me.Upd_Obs_Row_DataGridView(int_index, "observacao", "Etapa 1 - De Para temporário, Concluído.")

                                Call Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars,
                                                                                   Me.Sts_Status_Bars_Tssl_Percentage,
                                                                                   Me.Sts_Status_Bars_Tssl_Information,
                                                                                   1,
                                                                                   0)
                            Next
                            '#####################################################################
                            'Processo 2 - Atualizar as instalações para o código definitivo
                            '#####################################################################
                            Call Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars,
                                               Me.Sts_Status_Bars_Tssl_Percentage,
                                               Me.Sts_Status_Bars_Tssl_Information,
                                               0,
                                               .Rows.Count - 1)
                            ' Stage 2 clears ctrl_upd and removes the "#". For example, a unit
                            ' going A→B holds "B#" after stage 1 and "B" after this loop.
                            For int_index = 0 To .Rows.Count - 1
                                dbl_idunTransformer = .Rows.Item(int_index).Cells("id").Value
                                str_inInstallOld = .Rows.Item(int_index).Cells("instalacao").Value
                                str_inInstallNew = .Rows.Item(int_index).Cells("para").Value
                                Call Me.Upd_Obs_Row_DataGridView(int_index, "observacao", "Etapa 2 - De Para definitivo, aguarde...")
                                str_query = String.Concat("UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Un_Transformador.Replace("`", ""), "` ",
                                                vbNewLine, "SET `ctrl_upd` = 0",
                                                vbNewLine, ", `instalacao` = '", Set_String_MySql(str_inInstallNew, True), "' ",
                                                vbNewLine, "WHERE `id` = ", dbl_idunTransformer)

                                Adodb_Connection.Execute(str_query)
                                Call Me.Upd_Obs_Row_DataGridView(int_index, "observacao", "Etapa 2 - De Para definitivo, Concluído.")

                                Call Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars,
                                                                                   Me.Sts_Status_Bars_Tssl_Percentage,
                                                                                   Me.Sts_Status_Bars_Tssl_Information,
                                                                                   1,
                                                                                   0)
                            Next
                            ' The new codes become permanent only here. Stage 3 then works against
                            ' data that is already committed.
                            Adodb_Connection.Execute("COMMIT")
                        Catch ex As Exception
                            ' The ROLLBACK has its own Try with an empty Catch so that a failing
                            ' rollback cannot replace the original error, which is shown next.
                            Try
                                Adodb_Connection.Execute("ROLLBACK")
                            Catch
                            End Try
                            Call MessageBox.Show(String.Concat("Erro: ", ex.Message),
                                                 Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                                 MessageBoxButtons.OK,
                                                 MessageBoxIcon.Error)
                            ' The toolbar is re-enabled here because Exit Sub skips both stage 3
                            ' and the re-enable at the end of the method.
                            Me.Tsp_Tools_Bars.SuspendLayout()
                            Me.Tsp_Tools_Bars.Enabled = True
                            Me.Tsp_Tools_Bars.ResumeLayout()
                            Me.Tsp_Tools_Bars.Refresh()
                            Exit Sub
                        End Try
                        '#####################################################################
                        'Processo 3 - Realizar demais atualizações #
                        '#####################################################################
                        Call Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars,
                                           Me.Sts_Status_Bars_Tssl_Percentage,
                                           Me.Sts_Status_Bars_Tssl_Information,
                                           0,
                                           .Rows.Count - 1)
                        ' Stage 3 runs outside the transaction. Each row gets its own scheduled
                        ' event, and each event is waited for before the next row starts, so the
                        ' rows' dependent updates run one after another.
                        For int_index = 0 To .Rows.Count - 1
                            dbl_idunTransformer = .Rows.Item(int_index).Cells("id").Value
                            str_inInstallOld = .Rows.Item(int_index).Cells("instalacao").Value
                            str_inInstallNew = .Rows.Item(int_index).Cells("para").Value
                            Call Me.Upd_Obs_Row_DataGridView(int_index, "observacao", "Etapa 3 - De Para dependentes, aguarde...")
                            ' The result is the event name, an empty string when the new and old
                            ' codes match ignoring case and outer spaces (no event is created), or
                            ' "ERROR" when building or creating the event raised.
                            str_job = Me.Create_Job_Upd(dbl_idunTransformer, str_inInstallNew, str_inInstallOld)
                            If str_job.Trim <> "ERROR" Then
                                ' Blocks until the job check stops reporting the named event, so
                                ' the next row's event is created only after this one is finished.
                                Call Me.Valid_Runnig_Job(str_job)
                                Call Me.Upd_Picture_Row_DataGridView(int_index, 4)
                                Call Me.Upd_Obs_Row_DataGridView(int_index, "observacao", "Concluído - De Para.")
                                ' The flag reflects the last row handled. It ends True only when
                                ' the loop finishes without hitting the Exit For on an "ERROR"
                                ' row.
                                bln_ok = True
                            Else
                                Call Me.Upd_Picture_Row_DataGridView(int_index, 1)
                                Call Me.Upd_Obs_Row_DataGridView(int_index, "observacao", "Erro De Para")
                                bln_ok = False
                                ' Rows after the failing one keep their stage-2 observation and
                                ' processing icon. Events created for earlier rows have already
                                ' been scheduled.
                                Exit For
                            End If
                            Call Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars,
                                                                               Me.Sts_Status_Bars_Tssl_Percentage,
                                                                               Me.Sts_Status_Bars_Tssl_Information,
                                                                               1,
                                                                               0)
                        Next

                        If bln_ok Then
                            Call MessageBox.Show("Procedimento DE PARA realizado com sucesso!",
                                                 Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                                 MessageBoxButtons.OK,
                                                 MessageBoxIcon.Information)
                            ' After a successful run, both Analyze and Process stay off so the
                            ' same rename cannot be applied twice. A new Charge turns Analyze back
                            ' on.
                            Me.Tsp_Tools_Bars_Tsb_Process.Enabled = False
                            Me.Tsp_Tools_Bars_Tsb_Analyze.Enabled = False
                        Else
                            Call MessageBox.Show("ERRO: Procedimento DE PARA!",
                                                 Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                                 MessageBoxButtons.OK,
                                                 MessageBoxIcon.Error)
                        End If

                    End If

                End With

            End If
        Else
            Call MessageBox.Show("Existe instalações com erro de análise!",
                                 Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Error)
        End If
        ' This re-enable covers every path except the Catch above, which re-enables the toolbar
        ' itself before Exit Sub.
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Tsp_Tools_Bars.Enabled = True
        Me.Tsp_Tools_Bars.ResumeLayout()
        Me.Tsp_Tools_Bars.Refresh()
    End Sub

    ''' <summary>
    ''' Double-clicking any cell drops that unit from the list. A header double-click reports
    ''' RowIndex -1 and is ignored.
    ''' </summary>
    Private Sub Dwg_From_To_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dwg_From_To.CellDoubleClick
        If e.RowIndex > -1 Then
            Call Me.Dwg_From_To.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub Dwg_From_To_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Dwg_From_To.CellValueChanged
        ' A changed Para needs a new analysis before processing.
        If e.RowIndex > -1 AndAlso e.ColumnIndex > -1 AndAlso Me.Dwg_From_To.Columns(e.ColumnIndex).Name = "para" Then
            Me.Tsp_Tools_Bars_Tsb_Process.Enabled = False
        End If
    End Sub

#Region "#### DataGridView ####"

    ''' <summary>
    ''' Unbinds the grid and removes all columns and rows. Add_Cols_DataGridView must run after this
    ''' and before any row is added, because every other method addresses cells by column name.
    ''' </summary>
    Private Sub Initialize_DataGridView()
        With Me.Dwg_From_To
            .SuspendLayout()
            .DataSource = Nothing
            .Columns.Clear()
            .Rows.Clear()
            .Refresh()
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Creates thirteen columns in a fixed order: id, instalacao, para, S, observacao and eight
    ''' qtde_ count columns. Each .Item(n) right after an Add addresses the column just added, which
    ''' holds only because Initialize_DataGridView left the collection empty. Only "para" is
    ''' editable.
    ''' </summary>
    Private Sub Add_Cols_DataGridView()
        ' The image column gets only a Name. "S" is the key that the picture and status code uses
        ' for it.
        Dim obj_DgrwImg As DataGridViewImageColumn = New DataGridViewImageColumn() With {.Name = "S"}

        With Me.Dwg_From_To.Columns
            .Add("id", "Código")
            .Item(0).Resizable = DataGridViewTriState.True
            .Item(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(0).ReadOnly = True

            .Add("instalacao", "Instalação")
            .Item(1).Resizable = DataGridViewTriState.True
            .Item(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Item(1).ReadOnly = True

            .Add("para", "Para")
            .Item(2).Resizable = DataGridViewTriState.True
            .Item(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Item(2).ReadOnly = False

            .Add(obj_DgrwImg)
            .Item(3).Resizable = DataGridViewTriState.True
            .Item(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(3).ReadOnly = True

            .Add("observacao", "Observação")
            .Item(4).Resizable = DataGridViewTriState.True
            .Item(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Item(4).ReadOnly = True

            ' The qtde_ columns receive the counts written by Count_Entity. The "qtde_" prefix is
            ' what makes Upd_Obs_Row_DataGridView format these cells as whole numbers.
            .Add("qtde_pip", "I.P.")
            .Item(5).Resizable = DataGridViewTriState.True
            .Item(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(5).ReadOnly = True

            .Add("qtde_unc", "Un.Cons.")
            .Item(6).Resizable = DataGridViewTriState.True
            .Item(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(6).ReadOnly = True

            .Add("qtde_rml", "Rml.Lig.")
            .Item(7).Resizable = DataGridViewTriState.True
            .Item(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(7).ReadOnly = True

            .Add("qtde_sbt", "Red.B.T.")
            .Item(8).Resizable = DataGridViewTriState.True
            .Item(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(8).ReadOnly = True

            .Add("qtde_eqt", "Eq.Traf.")
            .Item(9).Resizable = DataGridViewTriState.True
            .Item(9).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(9).ReadOnly = True

            .Add("qtde_uns", "Un.Secc.")
            .Item(10).Resizable = DataGridViewTriState.True
            .Item(10).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(10).ReadOnly = True

            .Add("qtde_eqs", "Eq.Secc.")
            .Item(11).Resizable = DataGridViewTriState.True
            .Item(11).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(11).ReadOnly = True

            .Add("qtde_ucr", "Un.CRea.")
            .Item(12).Resizable = DataGridViewTriState.True
            .Item(12).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Item(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(12).ReadOnly = True

        End With

    End Sub

    ''' <summary>
    ''' Appends one unit. Rows.Add(Id) fills the first column, "id", and the remaining cells are set
    ''' by name on the new last row. When To_Installation is omitted, Para starts empty, and the
    ''' next Analyze rejects the row until Para is filled.
    ''' </summary>
    Private Sub Add_Rows_DataGridView(Id As Double,
                                      Installation As String,
                                      Initialize_Image As Image,
                                      Optional To_Installation As String = "")
        With Me.Dwg_From_To
            .Rows.Add(Id)
            .Rows(.Rows.Count - 1).Cells("instalacao").Value = Installation
            .Rows(.Rows.Count - 1).Cells("para").Value = To_Installation
            .Rows(.Rows.Count - 1).Cells("S").Value = Initialize_Image
            .Rows(.Rows.Count - 1).Cells("S").ToolTipText = "Pendente de Análise"
            .Rows(.Rows.Count - 1).Cells("observacao").Value = ""
        End With
    End Sub

    ''' <summary>
    ''' Sets a row's status icon and tooltip from a code: 1 red (incompatible), 2 blue (being
    ''' analyzed), 3 green (analyzed), 4 confirmed, 5 processing. Any other code, such as the 0 sent
    ''' by Initialize_Analyze, resets the row to pending and also clears its observation and all
    ''' eight counts.
    ''' </summary>
    Private Sub Upd_Picture_Row_DataGridView(Index As Single,
                                             Picture As Integer)
        With Me.Dwg_From_To
            Select Case Picture
                Case 1
                    .Rows(Index).Cells("S").Value = Me.Img_Red
                    .Rows(Index).Cells("S").ToolTipText = "Incompatibilidade!"
                Case 2
                    .Rows(Index).Cells("S").Value = Me.Img_Blue
                    .Rows(Index).Cells("S").ToolTipText = "Em Análise"
                Case 3
                    .Rows(Index).Cells("S").Value = Me.Img_Green
                    .Rows(Index).Cells("S").ToolTipText = "Analisado"
                Case 4
                    .Rows(Index).Cells("S").Value = Me.Img_Ok
                    .Rows(Index).Cells("S").ToolTipText = "Confirmado"
                Case 5
                    .Rows(Index).Cells("S").Value = Me.Img_Process
                    .Rows(Index).Cells("S").ToolTipText = "Processando"
                Case Else
                    .Rows(Index).Cells("S").Value = Me.Img_Search
                    .Rows(Index).Cells("S").ToolTipText = "Pendente de Análise"
                    .Rows(Index).Cells("observacao").Value = ""
                    .Rows(Index).Cells("qtde_pip").Value = ""
                    .Rows(Index).Cells("qtde_unc").Value = ""
                    .Rows(Index).Cells("qtde_rml").Value = ""
                    .Rows(Index).Cells("qtde_sbt").Value = ""
                    .Rows(Index).Cells("qtde_eqt").Value = ""
                    .Rows(Index).Cells("qtde_uns").Value = ""
                    .Rows(Index).Cells("qtde_eqs").Value = ""
                    .Rows(Index).Cells("qtde_ucr").Value = ""
            End Select

        End With
        ' The grid is refreshed after each change because the Analyze and Process loops run on the
        ' UI thread. Without it, the icons would only appear after the loop ends.
        Me.Dwg_From_To.Refresh()

    End Sub

    ''' <summary>
    ''' Writes a value into one cell of a row. A numeric value going to a qtde_ column is formatted
    ''' with "#0", so 12.0 shows as "12" and 3.6 is rounded to "4". Any other value is stored as its
    ''' trimmed string, so Value must not be Nothing.
    ''' </summary>
    Private Sub Upd_Obs_Row_DataGridView(Index As Single,
                                         Column_Name As String,
                                         Value As Object)
        With Me.Dwg_From_To
            If IsNumeric(Value) AndAlso Column_Name.ToLower.Contains("qtde_") Then
                .Rows(Index).Cells(Column_Name).Value = Format(Value, "#0")
            Else
                .Rows(Index).Cells(Column_Name).Value = Value.ToString.Trim
            End If
        End With
        Me.Dwg_From_To.Refresh()
    End Sub

#End Region


    Private Function Get_Filter(Value_Text As String) As String
        Dim str_return As String = String.Empty,
            arr_value As String() = Nothing
        ' Line ends (vbNewLine or a bare line feed) become commas and blank pieces are dropped.
        ' For example, "A1", newline, "B2,,C3" gives three items, each escaped and single-quoted,
        ' joined by commas. Pieces are not trimmed before escaping. An all-blank input returns an
        ' empty string, which Load_Un_Transformer reports as missing De input.
        arr_value = Split(Value_Text.Replace(vbNewLine, ",").Replace(vbLf, ","), ",")
        For i As Integer = arr_value.GetLowerBound(0) To arr_value.GetUpperBound(0)
            If arr_value(i).Trim.Length > 0 Then
                ' IIf puts a comma before every item except the first. The quotes added here are
                ' what allow Load_Un_Transformer to place the result directly inside IN( ).
                str_return &= IIf(str_return.Trim.Length > 0, ",", "") & "'" & Set_String_MySql(arr_value(i), True) & "'"
            End If
        Next

        Return str_return
    End Function

    ''' <summary>
    ''' Queries the units whose `instalacao` is in the Criterion list and adds one grid row for each
    ''' record with a positive id. The Para value comes from the position-paired text boxes. For
    ''' example, De "A1", newline, "B2" with Para "X9", newline, "Y8" gives A1→X9 and B2→Y8. Blank
    ''' pieces are kept in both arrays so the positions line up as typed. Para needs an entry at
    ''' every position that a matched De code occupies.
    ''' </summary>
    Private Sub Load_Un_Transformer(Criterion As String)
        Dim dbl_idunTransformer As Double = 0,
            str_inInstall As String = String.Empty,
            str_query As String = String.Empty,
            obj_rcdst_unt As ADODB.Recordset = New ADODB.Recordset,
            arr_from As String() = Nothing,
            arr_to As String() = Nothing
        Try
            If Txt_Filter_Cod_Installer.Text.Trim.Length > 0 Then
                ' Unlike Get_Filter, this split keeps empty pieces. "A1,,B2" paired with "X,,Y"
                ' therefore still maps B2 to Y.
                arr_from = Split(Txt_Filter_Cod_Installer.Text.Replace(vbNewLine, ",").Replace(vbLf, ","), ",")
            Else
                ReDim arr_from(0)
                arr_from(0) = ""
            End If
            If Txt_Filter_To_Cod_Installer.Text.Trim.Length > 0 Then
                arr_to = Split(Txt_Filter_To_Cod_Installer.Text.Replace(vbNewLine, ",").Replace(vbLf, ","), ",")
            Else
                ' With an empty Para box, arr_to gets as many elements as arr_from, all Nothing.
                ' Every loaded row then starts with no Para, and Analyze will refuse to run until
                ' each one is typed in.
                ReDim arr_to(arr_from.GetUpperBound(0))
            End If
            If Criterion.Trim.Length > 0 Then

                ' Criterion arrives from Get_Filter already quoted and escaped. Only the schema
                ' and table names are stripped of backticks here.
                str_query = String.Concat("SELECT `id`, `instalacao`  FROM `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Un_Transformador.Replace("`", ""), "` WHERE `instalacao` IN(", Criterion, ")")
                If Query_Consult(str_query, obj_rcdst_unt, True, True) Then
                    With obj_rcdst_unt
                        If .State = ADODB.ObjectStateEnum.adStateOpen Then
                            If .RecordCount > 0 Then
                                ' Here the progress bar is set up with the record count itself,
                                ' rather than with a last index as the other loops use.
                                Call Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars,
                                                   Me.Sts_Status_Bars_Tssl_Percentage,
                                                   Me.Sts_Status_Bars_Tssl_Information,
                                                   0,
                                                   .RecordCount)
                                While Not .EOF
                                    ' A null id becomes 0, and the > 0 test below skips that
                                    ' record. A null code becomes an empty string.
                                    dbl_idunTransformer = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                                    str_inInstall = IIf(IsDBNull(.Fields("instalacao").Value), "", .Fields("instalacao").Value)
                                    ' Rows follow the order of the result set, not the typed
                                    ' order. Each row's Para is found by looking up the record's
                                    ' own code in the De list, ignoring case.
                                    If dbl_idunTransformer > 0 Then Call Me.Add_Rows_DataGridView(dbl_idunTransformer, str_inInstall, Img_Search, Me.Get_Value_From(str_inInstall, arr_from, arr_to))
                                    Call .MoveNext()
                                    Call Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars,
                                                       Me.Sts_Status_Bars_Tssl_Percentage,
                                                       Me.Sts_Status_Bars_Tssl_Information,
                                                       1,
                                                       0)
                                End While
                                ' Analyze is enabled only when at least one record came back, so
                                ' an empty result leaves the user with nothing to analyze.
                                Me.Tsp_Tools_Bars_Tsb_Analyze.Enabled = True
                            End If
                            Call .Close()
                        End If
                    End With
                End If
            Else
                MessageBox.Show("Você precisa informar as instalações no campo (DE) abaixo",
                                Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            With Adodb_Connection
                ' When the connection has provider errors collected, the last one's description is
                ' shown instead of the .NET exception message.
                If .Errors.Count > 0 Then
                    MessageBox.Show(String.Concat("Erro: ", .Errors(.Errors.Count - 1).Description.ToString),
                                    Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                Else
                    MessageBox.Show(String.Concat("Erro: ", ex.Message),
                                    Falcon_Sup.Clas_Main.Default_MessageBox_System,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                End If
            End With
        Finally
            ' The Finally closes the recordset only when an exception skipped the Close above.
            ' When Close already ran, the state check stops a second Close.
            If obj_rcdst_unt IsNot Nothing AndAlso obj_rcdst_unt.State = ADODB.ObjectStateEnum.adStateOpen Then obj_rcdst_unt.Close()
            obj_rcdst_unt = Nothing
        End Try

    End Sub

    Private Function Get_Value_From(Installation As String,
                                    Value_From As String(),
                                    Value_To As String()) As String

        Dim int_Where As Integer = 0
        ' FindIndex matches ignoring case and outer spaces. An unlisted code (-1) gets an empty
        ' Para.
        int_Where = Array.FindIndex(Value_From, Function(s) String.Equals(s.Trim, Installation.Trim, StringComparison.OrdinalIgnoreCase))
        ' Value_To(int_Where) can be Nothing when the Para box was blank.
        ' Has_Empty_Para_DataGridView treats that the same as a blank entry.
        Get_Value_From = If(int_Where > -1, Value_To(int_Where), "")

    End Function

    ''' <summary>
    ''' Counts, in eight views, the rows whose transformer-id column equals this unit's id, and
    ''' writes each count into its qtde_ cell as soon as it is known. A non-positive id leaves the
    ''' counts blank, as Initialize_Analyze cleared them.
    ''' </summary>
    Private Sub Count_Entity(Index As Single)
        Dim dbl_Id As Double = Me.Dwg_From_To.Rows(Index).Cells("id").Value,
            dbl_qtde_unc As Double = 0,
            dbl_qtde_pip As Double = 0,
            dbl_qtde_rml As Double = 0,
            dbl_qtde_sbt As Double = 0,
            dbl_qtde_eqt As Double = 0,
            dbl_qtde_uns As Double = 0,
            dbl_qtde_eqs As Double = 0,
            dbl_qtde_ucr As Double = 0

        If dbl_Id > 0 Then
            dbl_qtde_unc = Falcon_Sup.Mod_Hand.Get_Count_Registry_Table(CO_View_Un_Consumidor, String.Concat(CO_Column_Id_Un_Transformador, " = ", dbl_Id), Integracao.BD_Falcon)
            Call Me.Upd_Obs_Row_DataGridView(Index, "qtde_unc", dbl_qtde_unc)

            dbl_qtde_pip = Falcon_Sup.Mod_Hand.Get_Count_Registry_Table(CO_View_Ponto_Iluminacao, String.Concat(CO_Column_Id_Un_Transformador, " = ", dbl_Id), Integracao.BD_Falcon)
            Call Me.Upd_Obs_Row_DataGridView(Index, "qtde_pip", dbl_qtde_pip)

            dbl_qtde_rml = Falcon_Sup.Mod_Hand.Get_Count_Registry_Table(CO_View_Ramal_Ligacao, String.Concat(CO_Column_Id_Un_Transformador, " = ", dbl_Id), Integracao.BD_Falcon)
            Call Me.Upd_Obs_Row_DataGridView(Index, "qtde_rml", dbl_qtde_rml)

            dbl_qtde_sbt = Falcon_Sup.Mod_Hand.Get_Count_Registry_Table(CO_View_Segmento_Baixa_Tensao, String.Concat(CO_Column_Id_Un_Transformador, " = ", dbl_Id), Integracao.BD_Falcon)
            Call Me.Upd_Obs_Row_DataGridView(Index, "qtde_sbt", dbl_qtde_sbt)

            dbl_qtde_eqt = Falcon_Sup.Mod_Hand.Get_Count_Registry_Table(CO_View_Eq_Transformador, String.Concat(CO_Column_Id_Un_Transformador, " = ", dbl_Id), Integracao.BD_Falcon)
            Call Me.Upd_Obs_Row_DataGridView(Index, "qtde_eqt", dbl_qtde_eqt)

            dbl_qtde_uns = Falcon_Sup.Mod_Hand.Get_Count_Registry_Table(CO_View_Un_Seccionador, String.Concat(CO_Column_Id_Un_Transformador, " = ", dbl_Id), Integracao.BD_Falcon)
            Call Me.Upd_Obs_Row_DataGridView(Index, "qtde_uns", dbl_qtde_uns)

            dbl_qtde_eqs = Falcon_Sup.Mod_Hand.Get_Count_Registry_Table(CO_View_Eq_Seccionador, String.Concat(CO_Column_Id_Un_Transformador, " = ", dbl_Id), Integracao.BD_Falcon)
            Call Me.Upd_Obs_Row_DataGridView(Index, "qtde_eqs", dbl_qtde_eqs)

            dbl_qtde_ucr = Falcon_Sup.Mod_Hand.Get_Count_Registry_Table(CO_View_Un_Compensador_Reativo, String.Concat(CO_Column_Id_Un_Transformador, " = ", dbl_Id), Integracao.BD_Falcon)
            Call Me.Upd_Obs_Row_DataGridView(Index, "qtde_ucr", dbl_qtde_ucr)

        End If

    End Sub

    ''' <summary>
    ''' Decides one row's verdict. A Para also used by another row with a different id is a
    ''' duplicate (red). A Para equal to another listed row's current code passes (green), because
    ''' both are renamed in the same run. Otherwise, an unchanged code is an error, and a Para
    ''' already held by an unlisted unit is an error too; that unit is then appended to the grid.
    ''' Any remaining case passes. For example, with rows A→B and B→A, both rows pass through the
    ''' second rule.
    ''' </summary>
    Private Sub Analyze_Consistency(Index As Single)
        Dim dbl_id_existing_registry As Double = 0,
            str_id_existing_registry As String = String.Empty,
            dbl_Id As Double = Me.Dwg_From_To.Rows(Index).Cells("id").Value,
            str_old_installation As String = Me.Dwg_From_To.Rows(Index).Cells("instalacao").Value,
            str_new_installations As String = Me.Dwg_From_To.Rows(Index).Cells("para").Value

        If Valid_Installation_DataGridView(Index, dbl_Id, str_new_installations, "para") Then
            ' The "#" stage in Process is what makes this in-list swap possible: it keeps two
            ' units from holding the same code between the two UPDATEs.
            If Not Me.Valid_Installation_DataGridView(Index, dbl_Id, str_new_installations, "instalacao") Then
                Call Me.Upd_Obs_Row_DataGridView(Index, "observacao", "Análise concluída com êxito.")
                Call Me.Upd_Picture_Row_DataGridView(Index, 3)
            Else
                If str_old_installation <> str_new_installations Then
                    ' Looks up a unit that already holds the new code in the database. A result
                    ' above 0 means such a unit exists outside the grid, and the rename would give
                    ' two units the same code.
                    dbl_id_existing_registry = Falcon_Sup.Mod_Hand.Get_Value_Field_Table("id", CO_Table_Un_Transformador, String.Concat("`instalacao` = '", Set_String_MySql(str_new_installations, False), "'"), 0, Integracao.BD_Falcon, False, False)
                    If dbl_id_existing_registry > 0 Then
                        Call Me.Upd_Picture_Row_DataGridView(Index, 1)
                        Call Me.Upd_Obs_Row_DataGridView(Index, "observacao", "Instalação existente, mas não relacionada na tela, será adicionada")
                        ibln_erro_analyze = True
                        str_id_existing_registry = Falcon_Sup.Mod_Hand.Get_Value_Field_Table("instalacao", CO_Table_Un_Transformador, String.Concat("`id` = ", dbl_id_existing_registry), 0, Integracao.BD_Falcon, False, False)
                        ' The unit is appended as a pending row with an empty Para. The user must
                        ' either give it a new code or remove it by double-click before analyzing
                        ' again.
                        Call Me.Add_Rows_DataGridView(dbl_id_existing_registry, str_id_existing_registry, Img_Search)
                    Else
                        Call Me.Upd_Obs_Row_DataGridView(Index, "observacao", "Análise concluída com êxito.")
                        Call Me.Upd_Picture_Row_DataGridView(Index, 3)
                    End If
                Else
                    Call Me.Upd_Picture_Row_DataGridView(Index, 1)
                    Call Me.Upd_Obs_Row_DataGridView(Index, "observacao", "Instalação antiga igual a nova")
                    ibln_erro_analyze = True
                End If
            End If
        Else
            Call Me.Upd_Obs_Row_DataGridView(Index, "observacao", "Código de instalação em duplicidade!")
            Call Me.Upd_Picture_Row_DataGridView(Index, 1)
            ibln_erro_analyze = True
        End If

    End Sub

    ''' <summary>
    ''' Returns False as soon as another row, with a different index and a different id, holds
    ''' Installation in Column_Name. Otherwise it returns True. Rows that share this row's id are
    ''' ignored. The comparison is a late-bound = between the cell's Object value and the string.
    ''' </summary>
    Private Function Valid_Installation_DataGridView(Index As Single,
                                                     Id As Double,
                                                     Installation As String,
                                                     Column_Name As String) As Boolean
        Dim int_index As Single = 0,
            bln_return As Boolean = True

        With Me.Dwg_From_To
            For int_index = 0 To .Rows.Count - 1
                If int_index <> Index Then
                    If .Rows(int_index).Cells("id").Value <> Id AndAlso
                       .Rows(int_index).Cells(Column_Name).Value = Installation Then
                        bln_return = False
                        ' Moving the counter to the last index ends the For after this pass,
                        ' because Next steps past the bound.
                        int_index = .Rows.Count - 1
                    End If
                End If
            Next

        End With

        Return bln_return
    End Function

    ''' <summary>
    ''' True when at least one row has a missing or blank Para. It stops at the first such row.
    ''' </summary>
    Private Function Has_Empty_Para_DataGridView() As Boolean
        Dim int_index As Single = 0,
            bln_return As Boolean = False

        With Me.Dwg_From_To
            For int_index = 0 To .Rows.Count - 1
                If .Rows(int_index).Cells("para").Value Is Nothing Then
                    bln_return = True
                Else
                    bln_return = (.Rows(int_index).Cells("para").Value.ToString.Trim.Length = 0)
                End If
                If bln_return Then
                    ' Forcing the loop to end keeps the True result. Without it, a later row with
                    ' a filled Para would overwrite bln_return with False.
                    int_index = .Rows.Count - 1
                End If
            Next
        End With

        Return bln_return
    End Function

    ''' <summary>
    ''' Code 0 falls into the Case Else of Upd_Picture_Row_DataGridView. Every row therefore returns
    ''' to pending, with its observation and counts cleared.
    ''' </summary>
    Private Sub Initialize_Analyze()
        Dim int_index As Single = 0

        With Me.Dwg_From_To
            For int_index = 0 To .Rows.Count - 1
                Call Me.Upd_Picture_Row_DataGridView(int_index, 0)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Builds and creates a one-time MySQL event that runs two seconds later. Its BEGIN…END body
    ''' has eight UPDATEs that move dependents from the old code to the new one, limited to this
    ''' unit's id and the old code, with each table's ctrl flag set to 1. A second group of UPDATEs
    ''' then sets those flags back to 0 for this unit's id. The five _dlo tables use `ctrl_upd_dlo`,
    ''' and the other three use `ctrl_upd`.
    ''' </summary>
    Private Function Create_Job_Upd(id_un_transformador As Double,
                                    in_un_transformador_new As String,
                                    in_un_transformador_old As String) As String

        Dim str_name_job As String = String.Empty,
            str_query As String = String.Empty

        Try

            ' When the codes match ignoring case and outer spaces, no event is created and the
            ' function returns the empty name.
            If in_un_transformador_new.ToLower.Trim <> in_un_transformador_old.ToLower.Trim Then

                ' The name joins the lower-cased table name, the current time to the second, the
                ' user's id and the unit id. Two rows handled in the same second therefore still
                ' get different names because their unit ids differ.
                str_name_job = String.Concat("job_tup_from_to_", CO_Table_Un_Transformador.ToLower.Replace("`", ""), "_", Format(Now, "yyyyMMddHHmmss"), "_", Usuario.Id, "_", id_un_transformador)

                ' The whole CREATE EVENT, including its compound body, is sent as a single
                ' statement through ADO. The statement separators inside BEGIN…END need no
                ' DELIMITER change, because that is a command-line client feature. The DEFINER is
                ' the configured MySQL user at any host.
                str_query = String.Concat("CREATE DEFINER=`", MySql_User_Name.Replace("`", ""), "`@`%` EVENT `", str_name_job, "` ON SCHEDULE AT CURRENT_TIMESTAMP + INTERVAL 2 SECOND DO ",
                    vbNewLine, "BEGIN ",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Un_Consumidor.Replace("`", ""), "_dlo` SET `ctrl_upd_dlo` = 1, `in_un_transformador` = '", Set_String_MySql(in_un_transformador_new, True), "' WHERE `id_un_transformador` = ", id_un_transformador, " AND `in_un_transformador` = '", Set_String_MySql(in_un_transformador_old, True), "';",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Ponto_Iluminacao.Replace("`", ""), "_dlo` SET `ctrl_upd_dlo` = 1, `in_un_transformador` = '", Set_String_MySql(in_un_transformador_new, True), "' WHERE `id_un_transformador` = ", id_un_transformador, " AND `in_un_transformador` = '", Set_String_MySql(in_un_transformador_old, True), "';",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Ramal_Ligacao.Replace("`", ""), "_dlo` SET `ctrl_upd_dlo` = 1, `in_un_transformador` = '", Set_String_MySql(in_un_transformador_new, True), "' WHERE `id_un_transformador` = ", id_un_transformador, " AND `in_un_transformador` = '", Set_String_MySql(in_un_transformador_old, True), "';",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Segmento_Baixa_Tensao.Replace("`", ""), "_dlo` SET `ctrl_upd_dlo` = 1, `in_un_transformador` = '", Set_String_MySql(in_un_transformador_new, True), "' WHERE `id_un_transformador` = ", id_un_transformador, " AND `in_un_transformador` = '", Set_String_MySql(in_un_transformador_old, True), "';",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Un_Compensador_Reativo.Replace("`", ""), "_dlo` SET `ctrl_upd_dlo` = 1, `in_un_transformador` = '", Set_String_MySql(in_un_transformador_new, True), "' WHERE `id_un_transformador` = ", id_un_transformador, " AND `in_un_transformador` = '", Set_String_MySql(in_un_transformador_old, True), "';",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Eq_Transformador.Replace("`", ""), "` SET `ctrl_upd` = 1, `in_un_transformador` = '", Set_String_MySql(in_un_transformador_new, True), "' WHERE `id_un_transformador` = ", id_un_transformador, " AND `in_un_transformador` = '", Set_String_MySql(in_un_transformador_old, True), "';",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Un_Seccionador.Replace("`", ""), "` SET `ctrl_upd` = 1, `in_un_transformador` = '", Set_String_MySql(in_un_transformador_new, True), "' WHERE `id_un_transformador` = ", id_un_transformador, " AND `in_un_transformador` = '", Set_String_MySql(in_un_transformador_old, True), "';",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Eq_Seccionador.Replace("`", ""), "` SET `ctrl_upd` = 1, `in_un_transformador` = '", Set_String_MySql(in_un_transformador_new, True), "' WHERE `id_un_transformador` = ", id_un_transformador, " AND `in_un_transformador` = '", Set_String_MySql(in_un_transformador_old, True), "';",
                    vbNewLine,
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Un_Consumidor.Replace("`", ""), "_dlo` SET `ctrl_upd_dlo` = 0 WHERE `ctrl_upd_dlo` = 1 AND `id_un_transformador` = ", id_un_transformador, ";",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Ponto_Iluminacao.Replace("`", ""), "_dlo` SET `ctrl_upd_dlo` = 0 WHERE `ctrl_upd_dlo` = 1 AND `id_un_transformador` = ", id_un_transformador, ";",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Ramal_Ligacao.Replace("`", ""), "_dlo` SET `ctrl_upd_dlo` = 0 WHERE `ctrl_upd_dlo` = 1 AND `id_un_transformador` = ", id_un_transformador, ";",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Segmento_Baixa_Tensao.Replace("`", ""), "_dlo` SET `ctrl_upd_dlo` = 0 WHERE `ctrl_upd_dlo` = 1 AND `id_un_transformador` = ", id_un_transformador, ";",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Un_Compensador_Reativo.Replace("`", ""), "_dlo` SET `ctrl_upd_dlo` = 0 WHERE `ctrl_upd_dlo` = 1 AND `id_un_transformador` = ", id_un_transformador, ";",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Eq_Transformador.Replace("`", ""), "` SET `ctrl_upd` = 0 WHERE `ctrl_upd` = 1 AND `id_un_transformador` = ", id_un_transformador, ";",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Un_Seccionador.Replace("`", ""), "` SET `ctrl_upd` = 0 WHERE `ctrl_upd` = 1 AND `id_un_transformador` = ", id_un_transformador, ";",
                    vbNewLine, "  UPDATE `", Integracao.BD_Falcon.Replace("`", ""), "`.`", CO_Table_Eq_Seccionador.Replace("`", ""), "` SET `ctrl_upd` = 0 WHERE `ctrl_upd` = 1 AND `id_un_transformador` = ", id_un_transformador, ";",
                    vbNewLine, "END;")

                ' Any failure while building or creating the event reaches the Catch below, which
                ' returns "ERROR" so that Process can stop at this row.
                Adodb_Connection.Execute(str_query)

            End If
            Create_Job_Upd = str_name_job
        Catch ex As Exception
            Create_Job_Upd = "ERROR"
        End Try

    End Function

    ''' <summary>
    ''' Keeps calling IsValid_Job_Runnnig until it returns False. The loop runs on the UI thread
    ''' with no pause between checks, so the form does not respond until it ends.
    ''' </summary>
    Private Sub Valid_Runnig_Job(Name_Job As String)
        Dim bln_valid As Boolean = True
        While bln_valid
            bln_valid = IsValid_Job_Runnnig(Name_Job, Integracao.BD_Falcon)
        End While

    End Sub

End Class
