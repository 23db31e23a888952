''' <summary>
''' Small popup that opens at a given screen point beside a DataGridView and acts on one of its
''' columns, chosen by index in the constructor. The two sort options sort the owner grid by that
''' column straight away and close. The reorder option does nothing to the grid; it closes with
''' DialogResult.OK so the code that showed the form can react. Escape also closes, and closing
''' brings the owner form back to the front.
''' </summary>
Public Class Frm_Action_DataGridView
    Private iint_col_idx As Integer = 0
    Public idwg_owner As DataGridView = Nothing
    Private ipnt_owner_mousePosition As Point

    'Custom Constructor for defining Owner Datagrid and Col.Index for ordering stuff
    Public Sub New(ByVal DataGridView_Owner As DataGridView, ByVal Col_Index As Integer, ByVal Owner_MousePosition As Point)
        InitializeComponent()
        idwg_owner = DataGridView_Owner
        iint_col_idx = Col_Index
        ipnt_owner_mousePosition = Owner_MousePosition
    End Sub

    Private Sub Frm_Action_DataGridView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Relocate Window
        Me.Location = ipnt_owner_mousePosition
        ' KeyPreview lets the form see key presses before the focused control does, so Escape
        ' closes it whichever option has focus.
        Me.KeyPreview = True
    End Sub

    Private Sub Frm_Action_DataGridView_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not Me.Owner Is Nothing Then
            Me.Owner.BringToFront()
        End If
        ' The form is disposed after every close, so each use needs a new instance built with the
        ' constructor.
        Me.Dispose()
    End Sub

#Region " KeyDown Events "
    Private Sub Frm_Action_DataGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape is ignored while Ctrl, Alt or Shift is held.
        If e.Control = False AndAlso e.Alt = False AndAlso e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Close()
            End Select
        End If
    End Sub
#End Region

#Region " Control Events "
    Private Sub Rbt_Sort_Ascending_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rbt_Sort_Ascending.Click
        Cursor = Cursors.WaitCursor

        With idwg_owner
            ' The stored index must be a valid column of the owner grid.
            .Sort(.Columns(iint_col_idx), System.ComponentModel.ListSortDirection.Ascending)
        End With

        Cursor = Cursors.Default
        ' Only the reorder option sets OK, which lets the caller tell it apart from a sort.
        Me.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Close()
    End Sub

    Private Sub Rbt_Sort_Descendent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rbt_Sort_Descendent.Click
        Cursor = Cursors.WaitCursor

        With idwg_owner
            .Sort(.Columns(iint_col_idx), System.ComponentModel.ListSortDirection.Descending)
        End With

        Cursor = Cursors.Default
        Me.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Close()
    End Sub

    Private Sub Rbt_Reorder_Columns_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rbt_Reorder_Columns.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#End Region

End Class
