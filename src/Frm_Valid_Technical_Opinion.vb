' Lists database tables whose names contain _dmv, with record counts for a chosen movement period,
' and runs a per-record analysis over them. The form's Load builds the grid columns. The Charge
' button rebuilds the grid and fills one row per table through Load_Tables, filtered by
' Get_Filter. The Analyze button resets each row's status icon, then walks the rows through
' Analyze_Tables and Analyze_Table_Manager. Any query failure sets ibln_erro_analyze, which
' decides whether Process is enabled afterwards. Callers must set Date_Start and Date_Finish
' before Charge, Analyze or a double-click, since all three build their WHERE clause from them.
Imports System
Imports System.Math
Imports System.Windows.Forms

Imports Falcon_Sup
Imports Falcon_Dic
Imports Falcon_Sup.Clas_Main
Imports Falcon_Sup.Clas_Font
Imports Falcon_Sup.Clas_MySQL

Public Class Frm_Valid_Technical_Opinion

    ''' <summary>
    ''' Positions into Istr_Msg. The values 0 to 5 are used directly as array indexes, so Istr_Msg
    ''' needs at least six entries.
    ''' </summary>
    Private Enum Idx_TooTipText
        Idx_Alerta = 0
        Idx_Analise = 1
        Idx_Analisado = 2
        Idx_Confirmado = 3
        Idx_Processando = 4
        Idx_Pendente = 5
    End Enum

    ''' <summary>
    ''' Selects which status image Upd_Picture_Row_DataGridView puts in the "S" column. The values
    ''' are only matched in a Select Case and never used as indexes.
    ''' </summary>
    Private Enum Idx_img
        Idx_Red = 0
        Idx_Blue = 1
        Idx_Green = 2
        Idx_Ok = 3
        Idx_Search = 4
        Idx_Process = 5
    End Enum

    ''' <summary>
    ''' Loaded once per form instance, and the same Image objects are shared by every row that shows
    ''' them.
    ''' </summary>
    Private Img_Red As Image = My.Resources.sinal_001_16x16
    Private Img_Blue As Image = My.Resources.sinal_003_16x16
    Private Img_Green As Image = My.Resources.sinal_002_16x16
    Private Img_Ok As Image = My.Resources.Confirm16x16
    Private Img_Search As Image = My.Resources.search16x16
    Private Img_Process As Image = My.Resources.process16x16

    ' One tooltip per Idx_TooTipText position, one letter each.
    Private Istr_Msg() As String = Array.ConvertAll(New [String]("IEACPP").ToCharArray, Function(c) c.ToString)

    ''' <summary>
    ''' Name of a method on the owner form, invoked by FormClosing with this form as its argument.
    ''' When it is empty, no callback happens.
    ''' </summary>
    Private istr_Method_Exclude_Form_List As String = String.Empty
    ''' <summary>
    ''' Set to False while Load_Tables, Analyze_Tables or Load_DataGridView_Tables are querying.
    ''' Load_Tables and Load_DataGridView_Tables set it back to True in their Finally blocks.
    ''' </summary>
    Private ibln_control_search As Boolean = True
    ''' <summary>
    ''' Cleared by Initialize_Analyze and set by Analyze_Tables or Analyze_Table_Manager on any
    ''' failed query or exception. It stays set for the rest of the pass.
    ''' </summary>
    Private ibln_erro_analyze As Boolean = False
    Private ibln_alter_display_index() As Boolean
    ''' <summary>
    ''' Resized by Load_Tables to one slot per table name returned, including the two names it
    ''' skips.
    ''' </summary>
    Private idbl_id() As Double = Nothing
    ''' <summary>
    ''' Left as Nothing, both dates start at Date.MinValue until the caller assigns them.
    ''' </summary>
    Private idte_start As Date = Nothing
    Private idte_finish As Date = Nothing

    ''' <summary>
    ''' Passing no argument leaves the close callback disabled.
    ''' </summary>
    Public Sub New(Optional Method_Exclude_Form_List As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
    End Sub

    ''' <summary>
    ''' Clears the data source, the columns and the rows, so Add_Cols_DataGridView must run again
    ''' before any row is added.
    ''' </summary>
    Private Sub Initialize_DataGridView()
        With Me.Dwg_Tables_Dmv

            .SuspendLayout()
            .DataSource = Nothing
            .Columns.Clear()
            .Rows.Clear()
            .Refresh()
            .ResumeLayout()

        End With

    End Sub

    ''' <summary>
    ''' Column names are the keys that Add_Rows_DataGridView, Upd_Picture_Row_DataGridView and the
    ''' double-click handler use to look up cells. Renaming a column here means renaming it there
    ''' too.
    ''' </summary>
    Private Sub Add_Cols_DataGridView()
        Dim _Img As New DataGridViewImageColumn
        With Me.Dwg_Tables_Dmv.Columns


            ' The image column must be added first. Rows.Add(Initialize_Image) in
            ' Add_Rows_DataGridView places its single value in the first cell.
            _Img.Name = "S"
            .Add(_Img)
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(.Count - 1).ReadOnly = True


            .Add("table_name", "Table")
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Item(.Count - 1).ReadOnly = True
            .Item(.Count - 1).Visible = True

            .Add("table_dmv", "Tipo")
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Item(.Count - 1).ReadOnly = True

            .Add("qtde_registro", "Qtd")
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(.Count - 1).ReadOnly = True

            .Add("qtde_laudados", "Qtd.Laudos")
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(.Count - 1).ReadOnly = True

            .Add("qtde_laudos_almox", "Laudo Almox")
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(.Count - 1).ReadOnly = True

            .Add("qtde_com_problema", "Com Problema")
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(.Count - 1).ReadOnly = True

            .Add("qtde_analisados", "Analisados")
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(.Count - 1).ReadOnly = True

            .Add("qtde_incosistencias", "Inconsistências")
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(.Count - 1).ReadOnly = True

            .Add("qtde_processado", "Processados")
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(.Count - 1).ReadOnly = True

            .Add("qtde_inconsistentes", "Inconsistentes")
            .Item(.Count - 1).Resizable = Windows.Forms.DataGridViewTriState.[True]
            .Item(.Count - 1).AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
            .Item(.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(.Count - 1).ReadOnly = True

        End With

    End Sub

    ''' <summary>
    ''' Callers supply 0 for the four optional counts when a table is first loaded. Every count is
    ''' stored as text, so the grid's numeric columns hold strings.
    ''' </summary>
    Private Sub Add_Rows_DataGridView(ByVal Initialize_Image As Image, ByVal Table_Name As String, ByVal Table_Comment As String, ByVal Register As Integer, ByVal Report As Integer, ByVal Report_Warehouse As Integer, ByVal Problem As Integer, Optional Analyzed As Integer = 0, Optional Inconsistencies As Integer = 0, Optional Processed As Integer = 0, Optional Inconsistent As Integer = 0)

        With Me.Dwg_Tables_Dmv.Rows
            ' Adds a row whose only supplied value is the image, which lands in column "S". The
            ' other cells are then filled by name on the last row.
            .Add(Initialize_Image)
            .Item(.Count - 1).Cells("S").ToolTipText = "Pendente de Análise"
            .Item(.Count - 1).Cells("table_name").Value = Table_Name
            .Item(.Count - 1).Cells("table_dmv").Value = Table_Comment
            ' "#0" prints an integer with no separators or decimals. For example, 1234 becomes
            ' "1234" and 0 becomes "0".
            .Item(.Count - 1).Cells("qtde_registro").Value = Format(Register, "#0")
            .Item(.Count - 1).Cells("qtde_laudados").Value = Format(Report, "#0")
            .Item(.Count - 1).Cells("qtde_laudos_almox").Value = Format(Report_Warehouse, "#0")
            .Item(.Count - 1).Cells("qtde_com_problema").Value = Format(Problem, "#0")
            .Item(.Count - 1).Cells("qtde_analisados").Value = Format(Analyzed, "#0")
            .Item(.Count - 1).Cells("qtde_incosistencias").Value = Format(Inconsistencies, "#0")
            .Item(.Count - 1).Cells("qtde_processado").Value = Format(Processed, "#0")
            .Item(.Count - 1).Cells("qtde_inconsistentes").Value = Format(Inconsistent, "#0")


        End With

    End Sub

    ''' <summary>
    ''' Index is used as the row index. Any image value not listed falls to the search image, and
    ''' any tooltip value not listed falls to the pending message.
    ''' </summary>
    Private Sub Upd_Picture_Row_DataGridView(ByVal Index As Single, ByVal Index_Img As Idx_img, ByVal Index_Msg As Idx_TooTipText)

        With Me.Dwg_Tables_Dmv

            ' Idx_Search has no case of its own and reaches the search image through Case Else.
            Select Case Index_Img
                Case Idx_img.Idx_Red
                    .Rows(Index).Cells("S").Value = Img_Red
                Case Idx_img.Idx_Blue
                    .Rows(Index).Cells("S").Value = Img_Blue
                Case Idx_img.Idx_Green
                    .Rows(Index).Cells("S").Value = Img_Green
                Case Idx_img.Idx_Ok
                    .Rows(Index).Cells("S").Value = Img_Ok
                Case Idx_img.Idx_Process
                    .Rows(Index).Cells("S").Value = Img_Process
                Case Else
                    .Rows(Index).Cells("S").Value = Img_Search
            End Select

            ' Idx_Pendente is reached only through Case Else, so an unlisted value also shows the
            ' pending text.
            Select Case Index_Msg
                Case Idx_TooTipText.Idx_Alerta
                    .Rows(Index).Cells("S").ToolTipText = Istr_Msg(Idx_TooTipText.Idx_Alerta)
                Case Idx_TooTipText.Idx_Analisado
                    .Rows(Index).Cells("S").ToolTipText = Istr_Msg(Idx_TooTipText.Idx_Analisado)
                Case Idx_TooTipText.Idx_Analise
                    .Rows(Index).Cells("S").ToolTipText = Istr_Msg(Idx_TooTipText.Idx_Analise)
                Case Idx_TooTipText.Idx_Confirmado
                    .Rows(Index).Cells("S").ToolTipText = Istr_Msg(Idx_TooTipText.Idx_Confirmado)
                Case Idx_TooTipText.Idx_Processando
                    .Rows(Index).Cells("S").ToolTipText = Istr_Msg(Idx_TooTipText.Idx_Processando)
                Case Else
                    .Rows(Index).Cells("S").ToolTipText = Istr_Msg(Idx_TooTipText.Idx_Pendente)
            End Select

            ' Repaints at once, so the icon change shows during the long synchronous analysis loop
            ' that calls this method.
            .Refresh()

        End With

    End Sub

    ''' <summary>
    ''' Resets the error flag and returns every row to the search image with the pending tooltip, so
    ''' each Analyze run starts from a uniform state.
    ''' </summary>
    Private Sub Initialize_Analyze()

        ibln_erro_analyze = False
        With Me.Dwg_Tables_Dmv
            For Each row As DataGridViewRow In .Rows
                ' Rows whose tooltip already equals the pending entry are left alone. Every other
                ' row, including one freshly added with Add_Rows_DataGridView's literal tooltip
                ' unless it matches, is reset.
                If Not row.Cells("S").ToolTipText = Istr_Msg(Idx_TooTipText.Idx_Pendente) Then
                    Upd_Picture_Row_DataGridView(row.Index, Idx_img.Idx_Search, Idx_TooTipText.Idx_Pendente)
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Only builds the empty columns. Rows appear after the Charge button is pressed.
    ''' </summary>
    Private Sub Frm_Valid_Technical_Opinion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Me.Owner Is Nothing Then
            Me.Icon = Me.Owner.Icon
        End If

        Initialize_DataGridView()
        Add_Cols_DataGridView()

    End Sub

    Private Sub Frm_Valid_Technical_Opinion_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not Me.Owner Is Nothing Then
            Owner.BringToFront()
        End If
        ' The form disposes itself on close, so the instance cannot be shown again afterwards.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs before FormClosed, while the form still exists, so the owner receives a live reference.
    ''' The named method must be public on the owner and accept one argument, or CallByName raises
    ''' at close.
    ''' </summary>
    Private Sub Frm_Valid_Technical_Opinion_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not Me.Owner Is Nothing Then
            If istr_Method_Exclude_Form_List.Trim.Length > 0 Then
                CallByName(Me.Owner, istr_Method_Exclude_Form_List, CallType.Method, Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Start of the movement period used by Get_Filter. Only its date part is used.
    ''' </summary>
    Public Property Date_Start() As Date
        Get
            Return idte_start
        End Get
        Set(ByVal Value As Date)
            idte_start = Value
        End Set
    End Property

    Public Property Date_Finish() As Date
        Get
            Return idte_finish
        End Get
        Set(ByVal Value As Date)
            idte_finish = Value
        End Set
    End Property

    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The toolbar is disabled around the load, and Refresh forces a repaint before the blocking
    ''' queries start. Analyze and Process stay disabled unless Load_Tables finds rows.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Charge_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Charge.Click

        With Me.Tsp_Tools_Bars
            .SuspendLayout()
            .Enabled = False
            .ResumeLayout()
            .Refresh()
        End With

        Me.Tsp_Tools_Bars_Tsb_Analyze.Enabled = False
        Me.Tsp_Tools_Bars_Tsb_Process.Enabled = False

        Call Initialize_DataGridView()
        Call Add_Cols_DataGridView()
        ' Get_Filter runs at click time, so the current Date_Start and Date_Finish are captured
        ' for this load.
        Call Load_Tables(Get_Filter)

        With Me.Tsp_Tools_Bars
            .SuspendLayout()
            .Enabled = True
            .ResumeLayout()
            .Refresh()
        End With

    End Sub

    ''' <summary>
    ''' Process is disabled while the analysis runs, and afterwards it is enabled only when no step
    ''' reported a failure.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Analyze_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Analyze.Click

        With Me.Tsp_Tools_Bars
            .SuspendLayout()
            .Enabled = False
            .ResumeLayout()
            .Refresh()
        End With

        Me.Tsp_Tools_Bars_Tsb_Process.Enabled = False

        Call Initialize_Analyze()
        Call Analyze_Technical_Opinion()

        With Me.Tsp_Tools_Bars
            .SuspendLayout()
            .Enabled = True
            .ResumeLayout()
            .Refresh()
        End With

        ' The error flag is read after the whole pass, so a single failing table keeps Process
        ' disabled.
        Me.Tsp_Tools_Bars_Tsb_Process.Enabled = Not ibln_erro_analyze

        If ibln_erro_analyze Then
            MessageBox.Show("Análise concluída com erros, verifique!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Process_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Process.Click

    End Sub

    ''' <summary>
    ''' Opens a read-only viewer for the selected table. Nothing happens when the grid is empty or
    ''' no full row is selected.
    ''' </summary>
    Private Sub Dwg_Tables_Dmv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dwg_Tables_Dmv.CellDoubleClick
        With Me.Dwg_Tables_Dmv
            If .RowCount > 0 Then
                If .SelectedRows.Count > 0 Then
                    ' Shows the chosen *_dmv table's records of the period; the grid is named after
                    ' the table, which is how the rows and the headers are looked up.
                    Dim ldwg_Table As New DataGridView With {.AllowUserToAddRows = False, .ReadOnly = True}
                    ldwg_Table.Name = "Dwg_" & .SelectedRows(0).Cells("table_name").Value.ToString
                    ' Only the date filter is passed here, without the extra id_tipo_eq_movimento
                    ' and id_tipo_situacao_dmv conditions used for the counts. The viewer can
                    ' therefore show more rows than the Qtd column.
                    Load_DataGridView_Tables(ldwg_Table, Get_Filter())
                    Dim lfrm_View As New Frm_View_Valid_Technical_Opinion(ldwg_Table)
                    lfrm_View.Show(Me)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' With unset dates both bounds are Date.MinValue, so the range covers a single day.
    ''' </summary>
    Private Function Get_Filter() As String
        ' Both bounds are forced to midnight and BETWEEN includes both ends. dt_movimento is a
        ' date, so a start of 01/03 and a finish of 05/03 covers every movement of those days.
        Get_Filter = "`dt_movimento` BETWEEN '" & Set_Date_MySql(CDate(Date_Start.Date & " 00:00:00"), False) & "' AND '" & Set_Date_MySql(CDate(Date_Finish.Date & " 00:00:00"), False) & "'"
    End Function

    ''' <summary>
    ''' Fills one grid row per qualifying table with four counts. An empty criterion skips all the
    ''' work. Get_Filter never returns empty, so from Charge the tables are always read.
    ''' </summary>
    Private Sub Load_Tables(ByVal Criterion As String)
        Dim aarr_tables() As String = Nothing
        Dim astr_table_comment As String = [String].Empty
        Dim along_register As Long = 0
        Dim along_report As Long = 0
        Dim along_report_warehouse As Long = 0
        Dim along_problem As Long = 0
        ' Appended to every count, so each count excludes movements with id_tipo_eq_movimento 1
        ' and situation 2.
        Dim astr_Criterion_Phase As String = " AND `id_tipo_eq_movimento` <> 1 and `id_tipo_situacao_dmv` <> 2"

        Try
            ibln_control_search = False
            If Criterion.Trim.Length > 0 Then

                ' The arguments after "_dmv" are passed as given to the shared helper. Its exact
                ' filtering is not defined in this class.
                aarr_tables = Get_Tables_Name_Contains("_dmv", "tipo_", "controle_dmv, un_consumidor_dmv, ponto_notavel_laudo_dmv, ponto_notavel_saida_dmv, ramal_ligacao_laudo_dmv, ramal_ligacao_saida_dmv, segmento_baixa_tensao_laudo_dmv, segmento_baixa_tensao_saida_dmv, segmento_media_tensao_laudo_dmv, segmento_media_tensao_saida_dmv", Integracao.BD_Falcon)

                ' GetUpperBound fails if the helper returns Nothing, and the Catch below then
                ' reports the error.
                ReDim idbl_id(0 To aarr_tables.GetUpperBound(0))

                ' Iniciando Staus Bar.
                Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars, Me.Sts_Status_Bars_Tssl_Percentage, Me.Sts_Status_Bars_Tssl_Information, 0, aarr_tables.GetUpperBound(0))

                For Each _table_name As String In aarr_tables

                    ' The comparison is case-insensitive, so these two tables never get a row even
                    ' if the helper returns them.
                    If Not _table_name.ToLower = "controle_dmv" AndAlso Not _table_name.ToLower = "un_consumidor_dmv" Then

                        ' The table comment is read from the base table, which is the name without
                        ' "_dmv". For example, a comment "Cadastro de Postes" becomes "Postes".
                        astr_table_comment = Get_Table_Comment(_table_name.Replace("_dmv", ""), Integracao.BD_Falcon).Replace("Cadastro de ", "")

                        ' The four counts differ only in the last condition: all records, those
                        ' with a report id, those with a warehouse report id, and those with
                        ' ctrl_par = 1.
                        along_register = Get_Count_Registry_Table(_table_name, Criterion & astr_Criterion_Phase, Integracao.BD_Falcon)
                        along_report = Get_Count_Registry_Table(_table_name, Criterion & astr_Criterion_Phase & " AND `id_laudo` IS NOT NULL", Integracao.BD_Falcon)
                        along_report_warehouse = Get_Count_Registry_Table(_table_name, Criterion & astr_Criterion_Phase & " AND `id_laudo_almox` IS NOT NULL", Integracao.BD_Falcon)
                        along_problem = Get_Count_Registry_Table(_table_name, Criterion & astr_Criterion_Phase & " AND `ctrl_par` = 1", Integracao.BD_Falcon)

                        Add_Rows_DataGridView(Img_Search, _table_name, astr_table_comment, along_register, along_report, along_report_warehouse, along_problem, 0, 0, 0, 0)

                    End If

                    ' Andamento da Status Bar.
                    Progress_Bars(Me.Sts_Status_Bars_Tssp_Progress_Bars, Me.Sts_Status_Bars_Tssl_Percentage, Me.Sts_Status_Bars_Tssl_Information, 1, 0)


                Next


                ' Analyze is enabled only when at least one table produced a row. Otherwise it
                ' stays disabled from the Charge click.
                If Me.Dwg_Tables_Dmv.RowCount > 0 Then
                    Me.Tsp_Tools_Bars_Tsb_Analyze.Enabled = True
                End If

            End If
        Catch ex As Exception

            ' When the shared ADODB connection holds errors, its latest error description is shown
            ' instead of the .NET exception message.
            With Adodb_Connection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End With

        Finally
            ibln_control_search = True

        End Try
    End Sub

    ''' <summary>
    ''' Marks each row with the blue image and its tooltip before analysing that table, so the icon
    ''' shows which table is in progress. The returned string is always empty.
    ''' </summary>
    Private Function Analyze_Technical_Opinion() As String
        Dim _table_name As String = String.Empty
        ' Uses the same period and phase conditions as the counts in Load_Tables, so the same
        ' records are analysed as were counted.
        Dim astr_criterion As String = Get_Filter() & " AND `id_tipo_eq_movimento` <> 1 and `id_tipo_situacao_dmv` <> 2"

        With Me.Dwg_Tables_Dmv

            If .RowCount > 0 Then

                For Each row As DataGridViewRow In .Rows

                    Upd_Picture_Row_DataGridView(row.Index, Idx_img.Idx_Blue, Idx_TooTipText.Idx_Analisado)
                    ' A failure inside one table only sets the error flag. The loop goes on to the
                    ' next row.
                    Analyze_Tables(row.Cells("table_name").Value, astr_criterion)

                Next

            End If


        End With


        Analyze_Technical_Opinion = ""
    End Function

    ''' <summary>
    ''' Reads every matching record of the *_dmv table and hands each record's own-table id to
    ''' Analyze_Table_Manager. The view or table name is resolved once for all the records.
    ''' </summary>
    Private Sub Analyze_Tables(ByVal Table_Name As String, ByVal Criterion As String)
        Dim adbl_amount As Double = 0
        Dim adbl_id As Double = 0
        Dim adbl_id_laudo As Double = 0
        Dim adbl_id_laudo_almox As Double = 0
        Dim adbl_id_seq_fatd As Double = 0
        Dim abln_column_fase As Boolean = True
        Dim astr_table_name As String = String.Empty
        Dim astr_criterion As String = String.Empty

        Dim adtb_driver As ADODB.Recordset = New ADODB.RecordsetClass

        Try
            ibln_control_search = False

            ' Validando nome da tabela
            astr_table_name = "vw_" & Table_Name.Replace("`", "").Replace("_dmv", "")

            ' The view name drops backticks and "_dmv" and adds "vw_". For example, poste_dmv
            ' checks vw_poste, and falls back to poste_dmv itself when no such view exists.
            If Not Valid_Table_Exists(astr_table_name, "") Then
                astr_table_name = Table_Name
            End If

            ' Decides, for every record, whether Analyze_Table_Manager reads the phase and neutral
            ' material columns or the single id_material_almox column.
            abln_column_fase = Valid_Column_Exists(astr_table_name, "id_material_almox_fase", Integracao.BD_Falcon)

            ' Consultando
            astr_criterion &= "SELECT * FROM `" & Integracao.BD_Falcon.Replace("`", "") & "`.`" & Table_Name.Replace("`", "") & "` `pri` " & IIf(Criterion.Trim.Length > 0, " WHERE ", "") & Criterion

            ' The SELECT reads the *_dmv table itself, not the view. A failed query marks the
            ' analysis as failed without raising.
            If Query_Consult(astr_criterion, adtb_driver, True, True) Then

                With adtb_driver

                    If .State = ADODB.ObjectStateEnum.adStateOpen Then

                        If .RecordCount > 0 Then
                            While Not .EOF

                                ' Null fields become 0 through IIf. Both branches of IIf are
                                ' evaluated, so each field is read twice per record.
                                adbl_amount = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)

                                ' The id column is built from the table name, so poste_dmv reads
                                ' id_poste_dmv. A table without that column throws, and the Catch
                                ' sets the error flag for the whole table.
                                adbl_id = IIf(IsDBNull(.Fields("id_" & Table_Name.Replace("`", "").ToLower).Value), 0, .Fields("id_" & Table_Name.Replace("`", "").ToLower).Value)
                                adbl_id_laudo = IIf(IsDBNull(.Fields("id_laudo").Value), 0, .Fields("id_laudo").Value)
                                adbl_id_laudo_almox = IIf(IsDBNull(.Fields("id_laudo_almox").Value), 0, .Fields("id_laudo_almox").Value)
                                adbl_id_seq_fatd = IIf(IsDBNull(.Fields("id_seq_fatd").Value), 0, .Fields("id_seq_fatd").Value)

                                ' tratar os lançamentos de almoxarifados
                                Analyze_Table_Manager(astr_table_name, adbl_id, abln_column_fase)


                                ' Without MoveNext the While loop would never reach EOF.
                                .MoveNext()

                            End While

                        End If

                        .Close()

                    End If

                End With

            Else
                ' Query_Consult returning False counts as an analysis error, the same as an
                ' exception.
                ibln_erro_analyze = True
            End If

        Catch ex As Exception
            ibln_erro_analyze = True

        Finally

            adtb_driver = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Loads the single row whose id equals Id from the view or table, then reads its material ids
    ''' and total length.
    ''' </summary>
    Private Sub Analyze_Table_Manager(ByVal Table_name As String, ByVal Id As Double, ByVal Column_Fase As Boolean)
        Dim adbl_amount As Double = 0
        Dim adbl_ids_warehouse(0 To 1) As Double
        Dim astr_table_name As String = String.Empty
        Dim astr_criterion As String = String.Empty
        Dim adtb_driver As ADODB.Recordset = New ADODB.RecordsetClass

        Try
            ' "vw_" is added again to a name that may already be a view. With vw_poste it checks
            ' vw_vw_poste, and if that is absent it queries vw_poste.
            astr_table_name = "vw_" & Table_name.Replace("`", "")
            If Not Valid_Table_Exists(astr_table_name, "") Then
                astr_table_name = Table_name
            End If
            ' Id is concatenated directly. It is a Double, so a value of 0 from a null field
            ' queries id = 0.
            astr_criterion = "SELECT * FROM `" & Integracao.BD_Falcon.Replace("`", "") & "`.`" & astr_table_name & "` WHERE `id` = " & Id

            If Query_Consult(astr_criterion, adtb_driver, True, True) Then

                With adtb_driver

                    If .State = ADODB.ObjectStateEnum.adStateOpen Then

                        If .RecordCount > 0 Then

                            ' With Column_Fase False, both slots read id_material_almox. For
                            ' example, id_material_almox = 57 gives {57, 57}, and adbl_amount
                            ' stays 0.
                            adbl_ids_warehouse(0) = IIf(IsDBNull(.Fields(IIf(Column_Fase, "id_material_almox_fase", "id_material_almox")).Value), 0, .Fields(IIf(Column_Fase, "id_material_almox_fase", "id_material_almox")).Value)
                            adbl_ids_warehouse(1) = IIf(IsDBNull(.Fields(IIf(Column_Fase, "id_material_almox_neutro", "id_material_almox")).Value), 0, .Fields(IIf(Column_Fase, "id_material_almox_neutro", "id_material_almox")).Value)

                            ' The length is read only when the phase columns exist. Otherwise it
                            ' stays 0.
                            adbl_amount = IIf(Column_Fase, IIf(IsDBNull(.Fields("vl_total_comprimento").Value), 0, .Fields("vl_total_comprimento").Value), 0)

                        End If

                        .Close()

                    End If

                End With

            Else
                ibln_erro_analyze = True
            End If

        Catch ex As Exception
            ibln_erro_analyze = True

        End Try


    End Sub

    ''' <summary>
    ''' Fills the given grid from the table derived from the grid's name, using the caller's
    ''' criterion. Errors are shown in a message box, and the grid is left as Fill_DataGridView left
    ''' it.
    ''' </summary>
    Private Sub Load_DataGridView_Tables(ByRef DataGridView_Owner As DataGridView, ByVal Criterion As String)
        Dim astr_criterion As String = [String].Empty

        Try
            ibln_control_search = False
            ' The `pri` alias matches Analyze_Tables. The criterion's column names are
            ' unqualified, so they resolve against this single table.
            astr_criterion &= "SELECT * FROM `" & Integracao.BD_Falcon.Replace("`", "") & "`.`" & Normalize_Table_Name(DataGridView_Owner.Name) & "` `pri` " & IIf(Criterion.Trim.Length > 0, " WHERE ", "") & Criterion

            Fill_DataGridView(astr_criterion, DataGridView_Owner)

            ' Writes to the debug output only, and only when a debugger listener is attached. It
            ' has no effect on the grid.
            Debug.WriteLine(DataGridView_Owner.Name)
            Debug.WriteLine(DataGridView_Owner.RowCount)


        Catch ex As Exception

            With Adodb_Connection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End With

        Finally
            ibln_control_search = True

        End Try
    End Sub

End Class
