''' <summary>
''' A window that lists the configuration parameters stored in a MySQL table in a grid, filters
''' them, and lets the user add, edit, reset to default, delete or copy them. Loading the form and
''' the search button both go through Search, which builds a criterion and hands the grid filling to
''' Load_Sub_Tables_DataGridView. Adding and editing open Frm_Settings_Parameters_Edit modally,
''' passing the name of the public Add_Upd_Settings_Parameters as its first argument; that method
''' chooses UPDATE or INSERT by checking whether the name already exists. Each write runs between
''' START TRANSACTION and COMMIT on the shared ADODB connection and then reloads the grid with the
''' current filter text. When closing, the owner can be notified through a method name given to the
''' constructor.
''' </summary>
Public Class Frm_Settings_Parameters

    'Sobre Variáveis Locais
    Dim istr_Criterion_Owner As String = String.Empty
    Dim idbl_Ctrl_Ids As Double = 0
    Dim ibln_control_search As Boolean = True

    ''' <summary>
    ''' Name of a method on the Owner that is invoked by name, with this form as its argument, while
    ''' the form closes; blank means no call is made.
    ''' </summary>
    Dim istr_Method_Exclude_Form_List As String = String.Empty
    ''' <summary>
    ''' Table identifier already wrapped in backticks, for example "`configuracoes`"; the write
    ''' methods strip the backticks again to prefix it with the database name.
    ''' </summary>
    Dim istr_Table_Name As String = String.Empty

    ''' <summary>
    ''' Every argument is optional, so the form can be opened with no owner callback and no initial
    ''' filter; Criterion_Owner becomes the filter used by the first load.
    ''' </summary>
    Sub New(Optional ByVal Method_Exclude_Form_List As String = "",
            Optional ByVal Id As Double = 0,
            Optional ByVal Criterion_Owner As String = "")
        Call InitializeComponent()

        Me.istr_Method_Exclude_Form_List = Method_Exclude_Form_List
        Me.istr_Criterion_Owner = Criterion_Owner
        ' Removing any backticks before wrapping guarantees exactly one pair around the name, so
        ' later quoting cannot produce doubled delimiters.
        Me.istr_Table_Name = "`" & Falcon_Dic.Clas_Objetos.CO_Table_Configuracoes.Replace("`", "") & "`"

    End Sub

    'Sobre Eventos de Conrole do Formulário
    Private Sub Frm_Settings_Parameters_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Placement is derived from the owner only when the form was shown with one: an owner at
        ' top 50, left 20, 1000 by 700 gives this form top 150, left 200, 800 by 570.
        If (Not IsNothing(Me.Owner)) Then
            Me.Icon = Me.Owner.Icon
            Me.Top = Me.Owner.Top + 100
            Me.Left = Me.Owner.Left + 180
            Me.Width = Me.Owner.Width - 200
            Me.Height = Me.Owner.Height - 130
            Me.BringToFront()
        End If

        ' The first load uses the criterion passed in by the caller, not the search text box,
        ' which is still empty at this point.
        Call Me.Search(Me.istr_Criterion_Owner)

    End Sub

    Private Sub Frm_Settings_Parameters_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        If (Not IsNothing(Me.Owner)) Then
            Me.Owner.BringToFront()
        End If

        ' Disposing here releases the form once it has closed, so an instance must not be reused
        ' after it is closed.
        Call Me.Dispose()

    End Sub

    ''' <summary>
    ''' Runs before FormClosed, so the owner's callback still receives a live, undisposed instance
    ''' of this form.
    ''' </summary>
    Private Sub Frm_Settings_Parameters_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If (Not IsNothing(Me.Owner)) Then
            If Me.istr_Method_Exclude_Form_List.Trim.Length > 0 Then
                CallByName(Me.Owner, Me.istr_Method_Exclude_Form_List, CallType.Method, Me)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Form-level shortcuts; keys pressed inside child controls reach this handler only when the
    ''' form's KeyPreview is on.
    ''' </summary>
    Private Sub Frm_Settings_Parameters_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If (e.Control) Then

            Select Case (e.KeyCode)
                ' Ctrl+L and Ctrl+P both run the search, and Ctrl+F closes; suppressing the key
                ' press keeps the letter out of the focused text box.
                Case Keys.L, Keys.P
                    e.SuppressKeyPress = True
                    Me.Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()

                Case Keys.F
                    e.SuppressKeyPress = True
                    Me.Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
            End Select

        Else

            Select Case (e.KeyCode)
                Case Keys.Escape
                    e.SuppressKeyPress = True
                    Me.Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()

                ' Enter acts like Tab: it moves to the next tab-stop control, descending into
                ' containers and wrapping around at the end.
                Case Keys.Enter
                    e.SuppressKeyPress = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            End Select

        End If

    End Sub

    'Sobre Eventos de Conrole de Comandos
    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click

        Call Me.Close()

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Localizar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Localizar.Click

        Call Me.Search(Me.Txt_Criterion.Text)

    End Sub

    ''' <summary>
    ''' One handler serves all five "new" menu items; the data type is taken from the clicked item's
    ''' name, so renaming a menu item changes the type sent to the editor.
    ''' </summary>
    Private Sub Cms_Action_Tsmi_New_Click(sender As Object, e As EventArgs) Handles Cms_Action_Tsmi_New_Tsmi_String.Click, Cms_Action_Tsmi_New_Tsmi_Integer.Click, Cms_Action_Tsmi_New_Tsmi_Decimal.Click, Cms_Action_Tsmi_New_Tsmi_Date.Click, Cms_Action_Tsmi_New_Tsmi_Boolean.Click

        ' For Cms_Action_Tsmi_New_Tsmi_Integer the type becomes "Integer"; name, value, default
        ' and description start empty and the access level starts at "1".
        Call Me.Open_Form_Edit("", CType(sender, ToolStripMenuItem).Name.ToString.Replace("Cms_Action_Tsmi_New_Tsmi_", ""), "", "", "", "1")

    End Sub

    Private Sub Cms_Action_Tsmi_Edit_Click(sender As Object, e As EventArgs) Handles Cms_Action_Tsmi_Edit.Click

        Call Me.Open_Form_Edit_For_DataGridView()

    End Sub

    Private Sub Cms_Action_Tsmi_Delete_Click(sender As Object, e As EventArgs) Handles Cms_Action_Tsmi_Delete.Click

        With Me.Dwg_Configuracoes

            ' Both counts are checked because SelectedRows(0) would throw on an empty grid or when
            ' nothing is selected; only the first selected row is acted on.
            If .Rows.Count > 0 Then
                If .SelectedRows.Count > 0 Then
                    Call Me.Exclude_Settings_Parameters(.SelectedRows(0).Cells("nome").Value.ToString)
                End If
            End If

        End With

    End Sub

    Private Sub Cms_Action_Tsmi_Copy_Click(sender As Object, e As EventArgs) Handles Cms_Action_Tsmi_Copy.Click

        With Me.Dwg_Configuracoes

            If .Rows.Count > 0 Then
                If .SelectedRows.Count > 0 Then
                    ' Builds a tuple-style text from the row, for example a row named Max with
                    ' value 10 becomes ('Max', '10').
                    Clipboard.SetText("('" & .SelectedRows(0).Cells("nome").Value.ToString & "', '" & .SelectedRows(0).Cells("valor").Value.ToString & "')")
                End If
            End If

        End With


    End Sub

    Private Sub Cms_Action_Tsmi_CopyByName_Click(sender As Object, e As EventArgs) Handles Cms_Action_Tsmi_CopyByName.Click

        With Me.Dwg_Configuracoes

            If .Rows.Count > 0 Then
                If .SelectedRows.Count > 0 Then
                    Clipboard.SetText(.SelectedRows(0).Cells("nome").Value.ToString)
                End If
            End If

        End With

    End Sub

    Private Sub Cms_Action_Tsmi_CopyByValue_Click(sender As Object, e As EventArgs) Handles Cms_Action_Tsmi_CopyByValue.Click

        With Me.Dwg_Configuracoes

            If .Rows.Count > 0 Then
                If .SelectedRows.Count > 0 Then
                    Clipboard.SetText(.SelectedRows(0).Cells("valor").Value.ToString)
                End If
            End If

        End With

    End Sub

    Private Sub Cms_Action_Tsmi_Default_Click(sender As Object, e As EventArgs) Handles Cms_Action_Tsmi_Default.Click

        With Me.Dwg_Configuracoes

            If .Rows.Count > 0 Then
                If .SelectedRows.Count > 0 Then
                    Call Me.Update_Value_Default(.SelectedRows(0).Cells("nome").Value.ToString)
                End If
            End If

        End With

    End Sub

    Private Sub Dwg_Configuracoes_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dwg_Configuracoes.CellDoubleClick

        ' RowIndex is -1 when the header is double-clicked, so only data rows open the editor.
        If e.RowIndex >= 0 Then
            Call Me.Open_Form_Edit_For_DataGridView()
        End If

    End Sub

    'Sobre Subrotinas Particulares
    Private Sub Search(Optional ByVal Criterion As String = "")

        Dim str_Comando_SQL As String = String.Empty
        Dim Frm_Aguarde As Falcon_Sup.Frm_Aguarde

        ' The wait window is owned by this form and stays up only while the grid is being filled.
        Frm_Aguarde = New Falcon_Sup.Frm_Aguarde("Aguarde carregando configurações,... ")
        If Not IsNothing(Frm_Aguarde) Then Frm_Aguarde.Show(Me)

        str_Comando_SQL = Falcon_Dic.Clas_Objetos.CO_Criterion_Setting_Parameters_Acess

        If Criterion.Trim.Length > 0 Then
            ' The user filter is appended with AND only when the base criterion is non-blank; with
            ' base "A" and text "x" the result is "A AND " plus the filter built from "x", and
            ' with a blank base it is the filter alone.
            str_Comando_SQL &= IIf(str_Comando_SQL.Trim.Length > 0, " AND ", "") & Falcon_Dic.Clas_Objetos.CO_Criterio_Setting_Parameters_Filter(Criterion)
        End If

        ' Only the settings grid is filled, reporting progress on the status bar; the remaining
        ' optional arguments keep their defaults.
        Call Falcon_Dic.Mod_DataGrid.Load_Sub_Tables_DataGridView(Me.istr_Table_Name, New DataGridView() {Me.Dwg_Configuracoes}, str_Comando_SQL, , False, Me.Sts_Barra_Progresso, , , , False)

        If Not IsNothing(Frm_Aguarde) Then Frm_Aguarde.Close()
        Frm_Aguarde = Nothing

    End Sub

    ''' <summary>
    ''' Resets one parameter by copying its valor_padrao column into valor for the row with that
    ''' name, then reloads the grid.
    ''' </summary>
    Private Sub Update_Value_Default(ByVal Parameter_Name As String)

        Dim bln_Parameter As Boolean = False
        Dim str_Comando_SQL As String = String.Empty

        Try

            ' A blank or whitespace name never reaches the database; the user gets a message
            ' instead.
            If Parameter_Name.Trim.Length > 0 Then

                'CO0-Sobre Validar Ocorrência de Registro pelo Nome do Parâmetro
                bln_Parameter = Falcon_Sup.Mod_Hand.Valid_Registry_Table("`nome`", Me.istr_Table_Name, "`nome` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter_Name, False) & "'", Falcon_Sup.Clas_Main.Integracao.BD_Falcon)

                'CO1-Inicia Transação com o MySQL
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("START TRANSACTION")

                'CO2-Se Instução SQL para Atualizar Parâmetro
                str_Comando_SQL = "UPDATE `" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon.Replace("`", "") & "`.`" & Me.istr_Table_Name.Replace("`", "") & "` SET `valor` = `valor_padrao` WHERE `nome` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter_Name, False) & "'"
                ' The database name and the table name are each stripped of backticks and
                ' re-quoted, giving a qualified `database`.`table` target.
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute(str_Comando_SQL)

                'CO4-Finaliza Transação com o MySQL
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("COMMIT")

                'CO5-Carrega Tebela de Configurações
                Call Search(Me.Txt_Criterion.Text)

            Else

                MessageBox.Show("É necessário selecionar um parâmetro para poder exlcuir!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            End If

        Catch ex As Exception

            'Se MySQL Estiver Gerando Exceção
            If Falcon_Sup.Clas_MySQL.Adodb_Connection.Errors.Count > 0 Then

                ' When the ADODB connection has recorded errors, the most recent description is
                ' shown and the open transaction is rolled back; other exceptions are only
                ' reported, without a rollback.
                MessageBox.Show("Erro: " & Falcon_Sup.Clas_MySQL.Adodb_Connection.Errors(Falcon_Sup.Clas_MySQL.Adodb_Connection.Errors.Count - 1).Description.ToString, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("ROLLBACK")

            Else

                MessageBox.Show("Erro: " & ex.Message, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)

            End If

        End Try

    End Sub

    ''' <summary>
    ''' Deletes the row whose nome matches the given name, following the same validate, transaction,
    ''' reload and error-reporting steps as the reset above.
    ''' </summary>
    Private Sub Exclude_Settings_Parameters(ByVal Parameter_Name As String)

        Dim bln_Parameter As Boolean = False
        Dim str_Comando_SQL As String = String.Empty

        Try

            If Parameter_Name.Trim.Length > 0 Then

                'CO0-Sobre Validar Ocorrência de Registro pelo Nome do Parâmetro
                bln_Parameter = Falcon_Sup.Mod_Hand.Valid_Registry_Table("`nome`", Me.istr_Table_Name, "`nome` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter_Name, False) & "'", Falcon_Sup.Clas_Main.Integracao.BD_Falcon)

                'CO1-Inicia Transação com o MySQL
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("START TRANSACTION")

                'CO2-Se Instução SQL para Excluir Parâmetro
                str_Comando_SQL = "DELETE FROM `" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon.Replace("`", "") & "`.`" & Me.istr_Table_Name.Replace("`", "") & "` WHERE `nome` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter_Name, False) & "'"
                ' Only rows with exactly that name are removed, and the name goes through
                ' Set_String_MySql before being embedded in the SQL.
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute(str_Comando_SQL)

                'CO4-Finaliza Transação com o MySQL
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("COMMIT")

                'CO5-Carrega Tebela de Configurações
                Call Search(Me.Txt_Criterion.Text)

            Else

                MessageBox.Show("É necessário selecionar um parâmetro para poder exlcuir!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            End If

        Catch ex As Exception

            'Se MySQL Estiver Gerando Exceção
            If Falcon_Sup.Clas_MySQL.Adodb_Connection.Errors.Count > 0 Then

                MessageBox.Show("Erro: " & Falcon_Sup.Clas_MySQL.Adodb_Connection.Errors(Falcon_Sup.Clas_MySQL.Adodb_Connection.Errors.Count - 1).Description.ToString, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("ROLLBACK")

            Else

                MessageBox.Show("Erro: " & ex.Message, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)

            End If

        End Try

    End Sub

    ''' <summary>
    ''' Expects six entries in order: name, type, value, default value, description and access
    ''' level; a shorter array raises an exception that the Catch block reports.
    ''' </summary>
    Public Sub Add_Upd_Settings_Parameters(ByVal Parameter() As String)

        Dim str_Comando_SQL As String = String.Empty
        Dim bln_Parameter As Boolean = False

        Try
            'CO0-Sobre Validar Ocorrência de Registro pelo Nome do Parâmetro
            bln_Parameter = Falcon_Sup.Mod_Hand.Valid_Registry_Table("`nome`", Me.istr_Table_Name, "`nome` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter(0), False) & "'", Falcon_Sup.Clas_Main.Integracao.BD_Falcon)

            'CO1-Constroi Instução SQL
            If bln_Parameter Then
                str_Comando_SQL = "UPDATE "
            Else
                str_Comando_SQL = "INSERT INTO "
            End If

            'CO2-Inicia Transação com o MySQL
            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("START TRANSACTION")

            ' MySQL accepts INSERT INTO ... SET as well as UPDATE ... SET, so both statements
            ' share this one column list.
            str_Comando_SQL &= "`" & Falcon_Sup.Clas_Main.Integracao.BD_Falcon.Replace("`", "") & "`.`" & Me.istr_Table_Name.Replace("`", "") & "` SET " & _
                       "  `nome` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter(0), False) & "', " & _
                       "`tipo` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter(1), False) & "', " & _
                       "`valor` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter(2), False) & "', " & _
                       "`valor_padrao` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter(3), False) & "', " & _
                       "`descricao` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter(4), False) & "', " & _
                       "`acesso` = " & CLng(Val(Parameter(5)))

            If bln_Parameter Then
                ' Because the WHERE uses the same name written in SET, a parameter cannot be
                ' renamed this way; changing the name in the editor inserts a new row and leaves
                ' the old one.
                str_Comando_SQL &= " WHERE `nome` = '" & Falcon_Sup.Clas_Main.Set_String_MySql(Parameter(0), False) & "'"
            End If

            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute(str_Comando_SQL)

            'CO3-Finaliza Transação com o MySQL
            Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("COMMIT")

            'CO4-Carrega Tebela de Configurações
            Call Me.Search(Me.Txt_Criterion.Text)

        Catch ex As Exception

            'Se MySQL Estiver Gerando Exceção
            If Falcon_Sup.Clas_MySQL.Adodb_Connection.Errors.Count > 0 Then

                MessageBox.Show("Erro: " & Falcon_Sup.Clas_MySQL.Adodb_Connection.Errors(Falcon_Sup.Clas_MySQL.Adodb_Connection.Errors.Count - 1).Description.ToString, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("ROLLBACK")

            Else

                MessageBox.Show("Erro: " & ex.Message, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)

            End If

        End Try

    End Sub

    ''' <summary>
    ''' Sends the six column values of the first selected row to the editor; nothing happens when
    ''' the grid is empty or has no selection.
    ''' </summary>
    Private Sub Open_Form_Edit_For_DataGridView()

        With Me.Dwg_Configuracoes

            If .Rows.Count > 0 Then
                If .SelectedRows.Count > 0 Then
                    Call Me.Open_Form_Edit(.SelectedRows(0).Cells("nome").Value.ToString, .SelectedRows(0).Cells("tipo").Value.ToString, .SelectedRows(0).Cells("valor").Value.ToString, .SelectedRows(0).Cells("valor_padrao").Value.ToString, .SelectedRows(0).Cells("descricao").Value.ToString, .SelectedRows(0).Cells("acesso").Value.ToString)
                End If
            End If

        End With

    End Sub

    Private Sub Open_Form_Edit(ByVal Parameter_Name As String, ByVal Parameter_Type As String,
                               ByVal Parameter_Value As String, ByVal Parameter_Default As String,
                               ByVal Parameter_Description As String, ByVal Parameter_Access_Level As String)

        Dim Frm_Settings_Parameters_Edit As Frm_Settings_Parameters_Edit

        ' ShowDialog blocks until the editor closes, so the editor is disposed here only after any
        ' save it triggered has finished.
        Frm_Settings_Parameters_Edit = New Frm_Settings_Parameters_Edit("Add_Upd_Settings_Parameters", Parameter_Name, Parameter_Type, Parameter_Value, Parameter_Default, Parameter_Description, Parameter_Access_Level)
        Call Frm_Settings_Parameters_Edit.ShowDialog(Me)
        Frm_Settings_Parameters_Edit.Dispose()

    End Sub

End Class
