''' <summary>
''' Janela de pesquisa simples (aberta com Show(dono), sem modal): lista a tabela ou visão
''' P2_Table_Name do banco P14_Schema_Name com as colunas P6_Columns_Name (títulos e
''' alinhamentos de P5_Columns_Friend_Alignment: "D" direita, "C" centro, "E" esquerda),
''' filtra pelo texto digitado (um campo de P13_Filters_ComboBox ou todos os de
''' P7_Columns_Filter) e, na escolha de uma linha, fecha-se e chama P1_Origin_Method do dono
''' com o valor da coluna P10_Return_Columns_Deal (e P11/P16, quando informados).
''' </summary>
Public Class Frm_Pesquisa_Simples
    Inherits Form
    ''' <summary>
    ''' The caller sets these fields after New and before Show; Load reads them once, and every
    ''' search and selection reads them again. P3 is pasted into the WHERE as raw SQL text inside
    ''' parentheses.
    ''' </summary>
    Public P0_Search_Window_Title As String, P1_Origin_Method As String, P2_Table_Name As String, P3_Optional_Criterion As String
    Public P4_Order_By As String, P5_Columns_Friend_Alignment As String(,), P6_Columns_Name As String(), P7_Columns_Filter As String()
    ''' <summary>
    ''' The owner is called back only when P8 is True. P9 is pasted verbatim after GROUP BY. P10 is
    ''' a zero-based cell index in the current grid row.
    ''' </summary>
    Public P8_Return_Result As Boolean, P9_Group_By As String, P10_Return_Columns_Deal As Integer, P11_Return_Second_Parameter As String
    ''' <summary>
    ''' Each row of P13 holds the field name in item 0, the caption in item 1 and the SQL type name
    ''' in item 2. When P14 is empty, the table name is left unqualified.
    ''' </summary>
    Public P12_Completed_Query As Boolean, P13_Filters_ComboBox As String(,), P14_Schema_Name As String, P15_Prefix As Boolean, P16_Return_Third_Parameter As String

#Region "Declarations"

    ''' <summary>
    ''' DropDownList restricts the choice to the listed items. Index 0 is the all-fields entry, and
    ''' index i maps to row i-1 of P13.
    ''' </summary>
    Private ReadOnly Cmb_Filter As New ComboBox With {.Name = "Cmb_Filter", .DropDownStyle = ComboBoxStyle.DropDownList, .Width = 150}
    Private ReadOnly Txt_Filter As New TextBox With {.Name = "Txt_Filter", .Width = 260}
    Private ReadOnly Btn_Search As New Button With {.Name = "Btn_Search", .Text = "&Pesquisar", .AutoSize = True}
    ''' <summary>
    ''' Single full-row selection makes CurrentRow the one row that Select_Record reads.
    ''' </summary>
    Private ReadOnly Dwg_Result As New DataGridView With {.Name = "Dwg_Result", .Dock = DockStyle.Fill, .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .MultiSelect = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Private ReadOnly Lbl_Count As New Label With {.Name = "Lbl_Count", .AutoSize = True, .Margin = New Padding(3, 9, 3, 3)}
    Private ReadOnly Btn_Select As New Button With {.Name = "Btn_Select", .Text = "&Selecionar", .AutoSize = True}
    Private ReadOnly Btn_Close As New Button With {.Name = "Btn_Close", .Text = "&Fechar", .AutoSize = True}

#End Region

#Region "Loads"

    ''' <summary>
    ''' The layout and handlers are built here. No P field is read here, so the caller can fill them
    ''' after New.
    ''' </summary>
    Public Sub New()
        Dim lpnl_Top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        Dim lpnl_Bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}

        lpnl_Top.Controls.AddRange(New Control() {New Label With {.Text = "Filtrar por:", .AutoSize = True, .Margin = New Padding(3, 9, 3, 3)}, Cmb_Filter, Txt_Filter, Btn_Search})
        ' With RightToLeft flow, the first control added sits rightmost: Fechar, then Selecionar,
        ' then the count label.
        lpnl_Bottom.Controls.AddRange(New Control() {Btn_Close, Btn_Select, Lbl_Count})

        ' A grade entra primeiro para ocupar o espaço que os painéis deixam.
        Me.Controls.Add(Dwg_Result)
        Me.Controls.Add(lpnl_Top)
        Me.Controls.Add(lpnl_Bottom)

        Me.ClientSize = New Size(640, 400)
        ' KeyPreview lets the form's KeyDown receive Escape before the focused child does.
        Me.KeyPreview = True
        Me.ShowInTaskbar = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen

        AddHandler Btn_Search.Click, AddressOf Btn_Search_Click
        AddHandler Btn_Select.Click, AddressOf Btn_Select_Click
        AddHandler Btn_Close.Click, AddressOf Btn_Close_Click
        AddHandler Txt_Filter.KeyDown, AddressOf Txt_Filter_KeyDown
        AddHandler Dwg_Result.KeyDown, AddressOf Dwg_Result_KeyDown
        AddHandler Dwg_Result.CellDoubleClick, AddressOf Dwg_Result_CellDoubleClick
    End Sub

    Private Sub Frm_Pesquisa_Simples_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Text = P0_Search_Window_Title
        ' Owner is set only when the form is opened with Show(owner). Without it, the icon and
        ' centering are skipped and Select_Record never calls back.
        If Owner IsNot Nothing Then
            Me.Icon = Owner.Icon
            Center_Form_By_Owner(Me, Owner)
        End If

        ' Primeiro filtro: o texto em qualquer coluna de P7; depois os campos de P13.
        Cmb_Filter.Items.Add("Todos os campos")
        If P13_Filters_ComboBox IsNot Nothing Then
            For i As Integer = 0 To P13_Filters_ComboBox.GetLength(0) - 1
                Cmb_Filter.Items.Add(P13_Filters_ComboBox(i, 1))
            Next
        End If
        ' Selecting index 0 makes the first search run in all-fields mode.
        Cmb_Filter.SelectedIndex = 0

        For i As Integer = 0 To P6_Columns_Name.Length - 1
            Dim lcol As New DataGridViewTextBoxColumn With {.Name = P6_Columns_Name(i), .HeaderText = P6_Columns_Name(i)}
            ' Columns beyond the rows of P5 keep the field name as header and the default
            ' alignment. For example, P5 = {{"Código","D"}} right-aligns column 0 under "Código".
            If P5_Columns_Friend_Alignment IsNot Nothing AndAlso i < P5_Columns_Friend_Alignment.GetLength(0) Then
                lcol.HeaderText = P5_Columns_Friend_Alignment(i, 0)
                ' UCase also accepts lowercase letters. Any value other than D or C, including
                ' "E", aligns left.
                Select Case UCase(P5_Columns_Friend_Alignment(i, 1))
                    Case "D" : lcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Case "C" : lcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Case Else : lcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End Select
                lcol.HeaderCell.Style.Alignment = lcol.DefaultCellStyle.Alignment
            End If
            Dwg_Result.Columns.Add(lcol)
        Next

        ' The first search runs with an empty filter, so the grid lists every row that meets P3.
        Search_Records()
        Txt_Filter.Select()
    End Sub

    ''' <summary>
    ''' Escape closes the window without calling the owner back.
    ''' </summary>
    Private Sub Frm_Pesquisa_Simples_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' FormClosed also fires on the Close inside Select_Record, so the owner comes forward before
    ''' its method is called.
    ''' </summary>
    Private Sub Frm_Pesquisa_Simples_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Owner IsNot Nothing Then Owner.BringToFront()
    End Sub

#End Region

#Region "Botões de comando"

    Private Sub Btn_Search_Click(ByVal sender As Object, ByVal e As EventArgs)
        Search_Records()
    End Sub

    Private Sub Btn_Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        Select_Record()
    End Sub

    Private Sub Btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Txt_Filter_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Search_Records()
        ElseIf e.KeyCode = Keys.Down AndAlso Dwg_Result.Rows.Count > 0 Then
            e.SuppressKeyPress = True
            Dwg_Result.Select()
        End If
    End Sub

    Private Sub Dwg_Result_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key keeps the grid from moving to the next row before Select_Record
            ' reads CurrentRow.
            e.SuppressKeyPress = True
            Select_Record()
        End If
    End Sub

    Private Sub Dwg_Result_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        ' A RowIndex of -1 is a header double-click and is ignored.
        If e.RowIndex >= 0 Then Select_Record()
    End Sub

#End Region

#Region "Pesquisa"

    ''' <summary>
    ''' Monta SELECT P6 FROM P14.P2 [WHERE P3 E filtro] [GROUP BY P9] [ORDER BY P4] e enche a
    ''' grade. O texto do filtro vai como parâmetro: igual para campo numérico de P13, LIKE
    ''' '%texto%' para os demais e para "Todos os campos".
    ''' </summary>
    Private Sub Search_Records()
        ' The ? placeholders bind by position, so each WHERE piece must add its parameters in the
        ' same order it adds its placeholders. P3, P9 and P4 carry no placeholders.
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Adodb_Connection}
        Dim llst_Where As New List(Of String)
        Dim lstr_Text As String = Txt_Filter.Text.Trim

        If P3_Optional_Criterion IsNot Nothing AndAlso P3_Optional_Criterion.Trim <> "" Then llst_Where.Add("(" & P3_Optional_Criterion & ")")

        If lstr_Text <> "" Then
            ' An index of -1 (nothing selected) also falls into all-fields mode.
            If Cmb_Filter.SelectedIndex <= 0 Then
                Dim llst_Or As New List(Of String)
                ' Example: P7 = {"codigo","nome"} with the text "ana" gives (CAST(`codigo` AS
                ' CHAR) LIKE ? OR CAST(`nome` AS CHAR) LIKE ?) and binds "%ana%" twice.
                For Each lstr_Column As String In If(P7_Columns_Filter, P6_Columns_Name)
                    llst_Or.Add("CAST(`" & lstr_Column.Replace("`", "") & "` AS CHAR) LIKE ?")
                    lcmd.Parameters.Add(lcmd.CreateParameter(lstr_Column, ADODB.DataTypeEnum.adVarChar, , , "%" & lstr_Text & "%"))
                Next
                llst_Where.Add("(" & String.Join(" OR ", llst_Or) & ")")
            Else
                Dim lstr_Column As String = P13_Filters_ComboBox(Cmb_Filter.SelectedIndex - 1, 0).Replace("`", "")
                Dim lstr_Type As String = LCase(P13_Filters_ComboBox(Cmb_Filter.SelectedIndex - 1, 2))
                ' The substring "int" matches int, bigint, tinyint and similar types. The other
                ' names must match exactly, so "decimal(10,2)" falls through to LIKE.
                If lstr_Type.Contains("int") OrElse {"decimal", "double", "float", "numeric"}.Contains(lstr_Type) Then
                    llst_Where.Add("`" & lstr_Column & "` = ?")
                    lcmd.Parameters.Add(lcmd.CreateParameter(lstr_Column, ADODB.DataTypeEnum.adVarChar, , , lstr_Text))
                Else
                    llst_Where.Add("CAST(`" & lstr_Column & "` AS CHAR) LIKE ?")
                    lcmd.Parameters.Add(lcmd.CreateParameter(lstr_Column, ADODB.DataTypeEnum.adVarChar, , , "%" & lstr_Text & "%"))
                End If
            End If
        End If

        ' Each name is stripped of backticks and quoted as one identifier, so P6 entries must be
        ' plain column names, not expressions.
        Dim lstr_Sql As String = "SELECT " & String.Join(", ", P6_Columns_Name.Select(Function(c) "`" & c.Replace("`", "") & "`")) & " FROM "
        If P14_Schema_Name IsNot Nothing AndAlso P14_Schema_Name.Trim <> "" Then lstr_Sql &= "`" & P14_Schema_Name.Replace("`", "") & "`."
        lstr_Sql &= "`" & P2_Table_Name.Replace("`", "") & "`"
        If llst_Where.Count > 0 Then lstr_Sql &= " WHERE " & String.Join(" AND ", llst_Where)
        ' P9 and P4 are appended verbatim, so they may list several columns or include DESC.
        If P9_Group_By IsNot Nothing AndAlso P9_Group_By.Trim <> "" Then lstr_Sql &= " GROUP BY " & P9_Group_By
        If P4_Order_By IsNot Nothing AndAlso P4_Order_By.Trim <> "" Then lstr_Sql &= " ORDER BY " & P4_Order_By
        lcmd.CommandText = lstr_Sql

        Dim lrst As ADODB.Recordset
        Try
            ' A failure shows only the server message and, unlike Query_Consult, writes nothing to
            ' the error table.
            lrst = lcmd.Execute()
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End Try

        ' The grid is cleared only after the command succeeds, so a failed search leaves the
        ' previous rows in place.
        Dwg_Result.Rows.Clear()
        While Not lrst.EOF
            ' Fields are read by position, which follows the P6 order of the SELECT.
            Dim lobj_Row(P6_Columns_Name.Length - 1) As Object
            For i As Integer = 0 To lobj_Row.Length - 1
                lobj_Row(i) = lrst.Fields(i).Value
            Next
            Dwg_Result.Rows.Add(lobj_Row)
            lrst.MoveNext()
        End While
        ' Setting the first cell lets Enter or Selecionar pick the first row without a click.
        If Dwg_Result.Rows.Count > 0 Then Dwg_Result.CurrentCell = Dwg_Result.Rows(0).Cells(0)
        Lbl_Count.Text = Dwg_Result.Rows.Count & " registro(s)"
    End Sub

    ''' <summary>
    ''' Fecha a janela e chama o método P1 do dono com o valor da coluna P10 da linha atual
    ''' (CallByName alcança só membros Public); P11 e P16, quando informados, seguem como 2º e
    ''' 3º argumentos.
    ''' </summary>
    Private Sub Select_Record()
        If Dwg_Result.CurrentRow Is Nothing Then Exit Sub

        ' The raw cell value is passed as the first argument and may be DBNull.
        Dim llst_Args As New List(Of Object) From {Dwg_Result.CurrentRow.Cells(P10_Return_Columns_Deal).Value}
        If P11_Return_Second_Parameter IsNot Nothing AndAlso P11_Return_Second_Parameter <> "" Then llst_Args.Add(P11_Return_Second_Parameter)
        If P16_Return_Third_Parameter IsNot Nothing AndAlso P16_Return_Third_Parameter <> "" Then llst_Args.Add(P16_Return_Third_Parameter)
        ' The owner is kept in a local so the callback does not depend on this form after Close.
        Dim lfrm_Owner As Form = Owner

        Me.Close()

        If P8_Return_Result AndAlso lfrm_Owner IsNot Nothing Then
            ' CallByName binds late, so the owner's method must take 1, 2 or 3 arguments to match
            ' the filled P11 and P16. For example, P11 = "X" with P16 empty sends two arguments.
            CallByName(lfrm_Owner, P1_Origin_Method, CallType.Method, llst_Args.ToArray)
        End If
    End Sub

#End Region

End Class
