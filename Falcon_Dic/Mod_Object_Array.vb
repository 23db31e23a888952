Public Module Mod_Object_Array
    ''' <summary>Valores da coluna Column (pelo Name) em todas as linhas do DataGridView, na ordem das linhas.</summary>
    Public Function Get_Rows_In_Specific_Column_DataGridView(ByVal Grid As DataGridView, ByVal Column As String) As Object()
        Dim llst_Values As New List(Of Object)
        If Grid.Columns.Contains(Column) Then
            For Each ldgr_Row As DataGridViewRow In Grid.Rows
                If Not ldgr_Row.IsNewRow Then llst_Values.Add(ldgr_Row.Cells(Column).Value)
            Next
        End If
        Return llst_Values.ToArray
    End Function
End Module
