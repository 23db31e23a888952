Public Class Frm_View_Valid_Technical_Opinion

    ''' <summary>
    ''' Load dereferences this, so it must not be Nothing.
    ''' </summary>
    Public idwg_owner As DataGridView = Nothing

    Public Sub New(ByRef DataGridView_Owner As DataGridView)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        idwg_owner = DataGridView_Owner
    End Sub

    Private Sub Frm_View_Valid_Technical_Opinion_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Dwg_View.SuspendLayout()
        ' The caller's grid takes the designer grid's place on the form. From here Dwg_View and
        ' idwg_owner are one object, so later calls and Button1's refill act on the caller's grid.
        idwg_owner.Bounds = Me.Dwg_View.Bounds
        Me.Controls.Remove(Me.Dwg_View)
        Me.Controls.Add(idwg_owner)
        Me.Dwg_View = idwg_owner
        Debug.WriteLine(idwg_owner.Name)
        Debug.WriteLine(idwg_owner.RowCount)
        Debug.WriteLine(Me.Dwg_View.Name)
        Debug.WriteLine(Me.Dwg_View.RowCount)
        Me.Dwg_View.ResumeLayout()
        Me.Dwg_View.Update()
        Me.Dwg_View.Refresh()
        Me.Dwg_View.PerformLayout()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The table name comes from the caller's grid name, set during Load.
        Falcon_Dic.Mod_DataGrid.Fill_DataGrigView_Replace_Headers(Dwg_View, Nothing, {Falcon_Sup.Mod_Head.Normalize_Table_Name(Dwg_View.Name)}, {Falcon_Sup.Clas_Main.Integracao.BD_Falcon}, {"1"})
        Debug.WriteLine(idwg_owner.Name)
        Debug.WriteLine(idwg_owner.RowCount)
        Debug.WriteLine(Me.Dwg_View.Name)
        Debug.WriteLine(Me.Dwg_View.RowCount)

    End Sub
End Class
