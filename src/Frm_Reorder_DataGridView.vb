''' <summary>
''' A dialog that lists the columns of the DataGridView passed to its constructor and lets the user
''' change their on-screen order. On load it adds one row per column and sorts the list by its last
''' column, so the list follows the current display order. The Up and Down buttons trade
''' display-index values between the selected row and its neighbour, then re-sort the list. OK
''' writes each row's display index back to the matching owner column, while Cancel or Escape leaves
''' the owner untouched.
''' </summary>
Public Class Frm_Reorder_DataGridView
    Public Dwg_Owner As DataGridView
    Sub New(DataGridView_Owner As DataGridView)

        InitializeComponent()
        Dwg_Owner = DataGridView_Owner
    End Sub
    Private Sub Frm_Reorder_DataGridView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.Owner IsNot Nothing Then
            Me.Icon = Me.Owner.Icon
            Falcon_Sup.Clas_Main.Center_Form_By_Owner(Me, Me.Owner)
        End If


        With Dwg_Columns_New_Order
            ' Each owner column becomes one row holding its name, header text, Index and
            ' DisplayIndex, in that order; the Index value in Cells(2) is what OK uses to find the
            ' column again.
            For Each Column As DataGridViewColumn In Dwg_Owner.Columns
                .Rows.Add(Column.Name, Column.HeaderText, Column.Index, Column.DisplayIndex)
            Next
        End With
        Dwg_Columns_New_Order.Sort(Dwg_Columns_New_Order.Columns(Dwg_Columns_New_Order.ColumnCount - 1), System.ComponentModel.ListSortDirection.Ascending)


    End Sub

    Private Sub Frm_Reorder_DataGridView_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Only a bare Escape cancels; the same key pressed with Ctrl, Alt or Shift is ignored.
        If e.Control = False AndAlso e.Alt = False AndAlso e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                    Me.Close()

                Case Else

            End Select
        End If


    End Sub



    Private Sub Btn_Up_Click(sender As Object, e As EventArgs) Handles Btn_Up.Click
        Dim NewIndex As Integer = 0
        Dim Index As Integer = 0
        With Dwg_Columns_New_Order
            If .SelectedRows.Count > 0 Then
                Index = .CurrentRow.Index
                ' The top row has no row above it to trade places with.
                If Index > 0 Then
                    NewIndex = .CurrentRow.Cells(3).Value
                    ' The current row and the row above trade values: a row with display index 4
                    ' gets 3, and the row above gets 4.
                    If NewIndex > 0 Then NewIndex -= 1
                    .CurrentRow.Cells(3).Value = NewIndex
                    .Rows(Index - 1).Cells(3).Value = NewIndex + 1
                    .Update()
                    ' Keeps up to two rows above the moved row visible, so Index 5 scrolls to row
                    ' 3 and Index 1 scrolls to row 0.
                    .FirstDisplayedScrollingRowIndex = IIf(Index >= 2, Index - 2, 0)
                    .Update()
                End If
            End If
            ' Re-sorting by the display-index column makes the two rows swap positions in the
            ' list, and it also runs when no row is selected.
            .Sort(.Columns(.ColumnCount - 1), System.ComponentModel.ListSortDirection.Ascending)
        End With
    End Sub

    Private Sub Btn_Down_Click(sender As Object, e As EventArgs) Handles Btn_Down.Click
        Dim NewIndex As Integer = 0
        Dim Index As Integer = 0
        With Dwg_Columns_New_Order
            If .SelectedRows.Count > 0 Then
                Index = .CurrentRow.Index
                If Index < .RowCount - 1 Then
                    NewIndex = .CurrentRow.Cells(3).Value
                    ' A row moves down only while its value is below the last row's value, so
                    ' display index 2 becomes 3 and the row below gets 2.
                    If NewIndex < .Rows(.RowCount - 1).Cells(3).Value Then NewIndex += 1
                    .CurrentRow.Cells(3).Value = NewIndex
                    .Rows(Index + 1).Cells(3).Value = NewIndex - 1
                    .Update()
                    .FirstDisplayedScrollingRowIndex = IIf(Index >= 2, Index - 2, 0)
                    .Update()
                End If
            End If
            .Sort(.Columns(.ColumnCount - 1), System.ComponentModel.ListSortDirection.Ascending)
        End With
    End Sub

    Private Sub Btn_Ok_Click(sender As Object, e As EventArgs) Handles Btn_Ok.Click
        ' Looks up each owner column by its stored Index, not its name, and passes it the edited
        ' display index.
        For Each Row As DataGridViewRow In Dwg_Columns_New_Order.Rows
            With Dwg_Owner.Columns
                Falcon_Dic.Mod_DataGrid.Set_DataGridView_Column_DisplayIndex(.Item(Row.Cells(2).Value), Row.Cells(3).Value)
            End With
        Next
        ' Setting OK closes the dialog when it is shown modally.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub


End Class
