' Shows each row of one table in a grid with a check column, and turns the checked ids into a
' filter for the form that opened it. The constructor stores the table name before the Load
' handler uses it to build the query. Row clicks and the toolbar buttons only change the check
' column. Confirming reads the checks, builds an IN clause, passes it to the owner's Apply_Filter
' method by name and closes the form.
Imports Falcon_Dic.Mod_Structure_Table
Imports Falcon_Sup.Clas_MySQL
Imports Falcon_Sup.Clas_Main

Public Class Frm_Filters_Result
    Dim istr_table_name As String = String.Empty
    Dim istr_return As String = String.Empty

    Public Sub New(Table_Name As String)

        ' Esta chamada é exigida pelo Windows Form Designer.
        Call InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada InitializeComponent().
        istr_table_name = Table_Name

    End Sub
    Private Sub Frm_Filters_Result_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Me.Owner Is Nothing Then
            Me.Icon = Me.Owner.Icon
        End If

        Call Load_Table()

    End Sub
#Region "Load table"
    Private Sub Load_Table()
        ' The sigla and valor columns are selected only when the table has them, so the grid shows
        ' three to five columns.
        Dim lbol_sigla As Boolean = Valid_Column_Exists(istr_table_name, "sigla", BD_Falcon)
        Dim lbol_valor As Boolean = Valid_Column_Exists(istr_table_name, "valor", BD_Falcon)
        Dim lstr_sql As String

        ' Column order matters: the check column ativo comes first and the id second, which the
        ' confirm handler reads as cells 0 and 1.
        lstr_sql =
            "SELECT `ativo` `Sel.`, `t1`.`id` `Cod.`" &
            IIf(lbol_sigla, ", `t1`.`sigla` `Sigla`", "") &
            IIf(lbol_valor, ", `t1`.`valor` 'Valor'", "") &
            ", `descricao` 'Descrição' " &
            "FROM `" & BD_Falcon.Replace("`", "") & "`.`" & istr_table_name.Replace("`", "") & "` `t1` " &
            "ORDER BY `id` ASC"
        FillDataGrid(lstr_sql, Dwg_Filtres)

        With Dwg_Filtres
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
        End With
    End Sub
#End Region

#Region "Command triggers"
    Private Sub Tsp_Tools_Bars_Tsb_Confirm_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Confirm.Click
        For Each item As DataGridViewRow In Dwg_Filtres.Rows
            If CBool(item.Cells(0).Value) Then
                istr_return &= IIf(istr_return.Trim.Length > 0, ",", "") & item.Cells(1).Value
            End If
        Next

        ' For table cidade with ids 3 and 7 checked this gives id_cidade IN(3,7); with nothing
        ' checked it gives IN(NULL), which matches no row.
        istr_return = "id_" & istr_table_name.Replace("`", "") & " IN(" & IIf(istr_return.Trim.Length > 0, istr_return, "NULL") & ")"
        ' The owner is called late-bound, so it must have an Apply_Filter method taking one
        ' string, or the call fails at run time.
        CallByName(Me.Owner, "Apply_Filter", CallType.Method, istr_return)
        Call Me.Close()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Cancel_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Cancel.Click
        Call Me.Close()
    End Sub

    Private Sub Dwg_Filtres_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dwg_Filtres.CellClick
        With Dwg_Filtres
            ' Header clicks have row index -1 and are ignored; a click on any cell of a row flips
            ' that row's check.
            If e.RowIndex >= 0 Then
                If CBool(.Rows(e.RowIndex).Cells(0).Value) Then
                    .Rows(e.RowIndex).Cells(0).Value = False
                Else
                    .Rows(e.RowIndex).Cells(0).Value = True
                End If
            End If
        End With
    End Sub

    Private Sub Tsp_Tools_Bars_Select_Tsb_All_Checked_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Select_Tsb_All_Checked.Click
        For Each item As DataGridViewRow In Dwg_Filtres.Rows
            If Not item.Cells(0).Value Then
                item.Cells(0).Value = True
            End If
        Next
    End Sub
    Private Sub Tsp_Tools_Bars_Select_Tsb_All_Unchecked_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Select_Tsb_All_Unchecked.Click
        For Each item As DataGridViewRow In Dwg_Filtres.Rows
            If CBool(item.Cells(0).Value) Then
                item.Cells(0).Value = False
            End If
        Next
    End Sub
#End Region

End Class
