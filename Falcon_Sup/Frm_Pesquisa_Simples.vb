Public Class Frm_Pesquisa_Simples
    Inherits Form
    Public P0_Search_Window_Title As String, P1_Origin_Method As String, P2_Table_Name As String, P3_Optional_Criterion As String
    Public P4_Order_By As String, P5_Columns_Friend_Alignment As String(,), P6_Columns_Name As String(), P7_Columns_Filter As String()
    Public P8_Return_Result As Boolean, P9_Group_By As String, P10_Return_Columns_Deal As Integer, P11_Return_Second_Parameter As String
    Public P12_Completed_Query As Boolean, P13_Filters_ComboBox As String(,), P14_Schema_Name As String, P15_Prefix As Boolean, P16_Return_Third_Parameter As String

    ' Versão mínima (pesquisa sem filtro): lista o resultado e devolve a linha escolhida ao dono.
    Private ReadOnly Dwg_Result As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersVisible = False}

    Public Sub New()
        Me.ClientSize = New Size(640, 400)
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.KeyPreview = True
        Me.Controls.Add(Dwg_Result)
        AddHandler Dwg_Result.CellDoubleClick, AddressOf Dwg_Result_CellDoubleClick
    End Sub

    ''' <summary>SELECT P6 FROM P14.P2 [WHERE P3] [GROUP BY P9] [ORDER BY P4], com os cabeçalhos de P5.</summary>
    Private Sub Frm_Pesquisa_Simples_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim lrst_Result As New ADODB.Recordset
        Dim ldtb_Result As New DataTable
        Me.Text = P0_Search_Window_Title
        Dim lstr_Query As String = IIf(P12_Completed_Query, P2_Table_Name, "SELECT `" & String.Join("`, `", P6_Columns_Name) & "` FROM `" & P14_Schema_Name.Replace("`", "") & "`.`" & P2_Table_Name.Replace("`", "") & "`") &
            IIf(P3_Optional_Criterion.Trim.Length > 0, " WHERE " & P3_Optional_Criterion, "") &
            IIf(P9_Group_By.Trim.Length > 0, " GROUP BY " & P9_Group_By, "") &
            IIf(P4_Order_By.Trim.Length > 0, " ORDER BY " & P4_Order_By, "")
        If Not Query_Consult(lstr_Query, lrst_Result, True, True) Then Exit Sub
        For lint_Col As Integer = 0 To lrst_Result.Fields.Count - 1
            ldtb_Result.Columns.Add(lrst_Result.Fields(lint_Col).Name, GetType(Object))
        Next
        While Not lrst_Result.EOF
            Dim lobj_Values(lrst_Result.Fields.Count - 1) As Object
            For lint_Col As Integer = 0 To lrst_Result.Fields.Count - 1
                lobj_Values(lint_Col) = lrst_Result.Fields(lint_Col).Value
            Next
            ldtb_Result.Rows.Add(lobj_Values)
            lrst_Result.MoveNext()
        End While
        Dwg_Result.DataSource = ldtb_Result
        For lint_Col As Integer = 0 To Math.Min(Dwg_Result.Columns.Count, P5_Columns_Friend_Alignment.GetLength(0)) - 1
            Dwg_Result.Columns(lint_Col).HeaderText = P5_Columns_Friend_Alignment(lint_Col, 0)
            Dwg_Result.Columns(lint_Col).DefaultCellStyle.Alignment = IIf(P5_Columns_Friend_Alignment(lint_Col, 1) = "D", DataGridViewContentAlignment.MiddleRight, IIf(P5_Columns_Friend_Alignment(lint_Col, 1) = "C", DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft))
        Next
    End Sub

    Private Sub Dwg_Result_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        If e.RowIndex >= 0 Then Return_Row(Dwg_Result.Rows(e.RowIndex))
    End Sub

    Private Sub Frm_Pesquisa_Simples_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Dwg_Result.CurrentRow IsNot Nothing Then
            e.SuppressKeyPress = True
            Return_Row(Dwg_Result.CurrentRow)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>Chama o dono: P1_Origin_Method(valor da coluna P10[, P11][, P16]) e fecha a pesquisa.</summary>
    Private Sub Return_Row(ByVal Row As DataGridViewRow)
        Dim llst_Args As New List(Of Object) From {Row.Cells(P10_Return_Columns_Deal).Value}
        If Not String.IsNullOrEmpty(P11_Return_Second_Parameter) Then llst_Args.Add(P11_Return_Second_Parameter)
        If Not String.IsNullOrEmpty(P16_Return_Third_Parameter) Then llst_Args.Add(P16_Return_Third_Parameter)
        Dim lfrm_Owner As Form = Owner
        Me.Close()
        If P8_Return_Result AndAlso lfrm_Owner IsNot Nothing Then CallByName(lfrm_Owner, P1_Origin_Method, CallType.Method, llst_Args.ToArray)
    End Sub
End Class
