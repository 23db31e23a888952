' Provides a window for typing SQL against a database connection: result rows go to a grid, driver
' messages go to a log box, and a side tree lists tables and their columns. The tree is built from
' Table_Structure at load and on reload. Execution sends editor text through
' Clas_MySQL.FillDataGridView_Result_Message, which fills Dwg_Result and returns a message string.
' That string is split, filtered, translated and appended to Txt_Log. Toolbar buttons only forward
' to the matching menu items, so each action has one handler, and on closing the form can call
' back a named method on its owner.
Imports Falcon_Sup
Imports Falcon_Dic

Public Class Frm_Sql_Commander
    ''' <summary>
    ''' Holds the name of a method on the owner form that FormClosing invokes with this form as its
    ''' argument; a blank or whitespace-only value turns that callback off.
    ''' </summary>
    Private istr_Method_Exclude_Form_List As String = String.Empty

    ''' <summary>
    ''' The callback name is kept until closing, and it is only used when Me.Owner is set at that
    ''' moment.
    ''' </summary>
    Public Sub New(Optional ByVal Method_Exclude_Form_List As String = "")
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.istr_Method_Exclude_Form_List = Method_Exclude_Form_List
    End Sub

    ''' <summary>
    ''' Takes the owner's icon when there is one, then builds the table tree behind a wait window.
    ''' Load_TreeView runs on the UI thread, so the wait window stays up until the whole tree is
    ''' filled and is closed right after.
    ''' </summary>
    Private Sub Frm_Sql_Commander_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.Owner IsNot Nothing Then Me.Icon = Me.Owner.Icon

        Dim Frm_Aguarde As New Frm_Aguarde("Carregando tables, aguarde...") : Frm_Aguarde.Show(Me)

        Call Load_TreeView()

        Frm_Aguarde.Close()
    End Sub

    ''' <summary>
    ''' Brings the owner back in front, then disposes this instance, so it cannot be shown again
    ''' once closed.
    ''' </summary>
    Private Sub Frm_Sql_Commander_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        Me.Dispose()
    End Sub

    Private Sub Frm_Sql_Commander_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' CallByName binds late, by name, so the owner must expose a method of this name that
        ' takes one argument, and a wrong name fails only at runtime when the form closes. This
        ' runs in FormClosing, before FormClosed disposes the form, so the owner still receives a
        ' live form.
        If Me.Owner IsNot Nothing AndAlso Me.istr_Method_Exclude_Form_List.Trim.Length > 0 Then CallByName(Me.Owner, Me.istr_Method_Exclude_Form_List, CallType.Method, Me)
    End Sub

    ''' <summary>
    ''' Each toolbar handler in this block forwards to its menu item through PerformClick, so the
    ''' logic lives only in the menu handlers and both entry points behave the same.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Reload_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Reload.Click
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Reload.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Cancel_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Cancel.Click

    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Cut_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Cut.Click
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Cut.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Copy_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Copy.Click
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Copy.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Paste_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Paste.Click
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Paste.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Undo_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Undo.Click
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Undo.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Remake_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Remake.Click
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Remake.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Open_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Open.Click
        Me.Msp_Manager_Tsmi_File_Tsmi_Open.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Save_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Save.Click
        Me.Msp_Manager_Tsmi_File_Tsmi_Save.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Export_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Export.Click
        Me.Msp_Manager_Tsmi_File_Tsmi_Export.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Search_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Search.Click
        Me.Msp_Manager_Tsmi_Search_Tsmi_Search.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Replace_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Replace.Click
        Me.Msp_Manager_Tsmi_Search_Tsmi_Replace.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Execute_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Execute.Click
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_Execute.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_ExecuteSelect_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_ExecuteSelect.Click
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect.PerformClick()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_FormatSql_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_FormatSql.Click
        Me.Msp_Manager_Tsmi_Edit_Tsmi_FormatSql.PerformClick()
    End Sub

    Private Sub Msp_Manager_Tsmi_File_Tsmi_Open_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_File_Tsmi_Open.Click

    End Sub

    Private Sub Msp_Manager_Tsmi_File_Tsmi_Save_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_File_Tsmi_Save.Click

    End Sub

    ''' <summary>
    ''' Export_DataGridView receives the result grid as left by the last execution.
    ''' </summary>
    Private Sub Msp_Manager_Tsmi_File_Tsmi_Export_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_File_Tsmi_Export.Click
        Export_DataGridView(Me.Dwg_Result)
    End Sub

    Private Sub Msp_Manager_Tsmi_File_Tsmi_Close_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_File_Tsmi_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Acts on whichever of the three panes holds focus; when none of them has focus, for example
    ''' the tree, nothing happens.
    ''' </summary>
    Private Sub Msp_Manager_Tsmi_Edit_Tsmi_SelectAll_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_Edit_Tsmi_SelectAll.Click
        If Me.Dwg_Result.Focused Then
            Me.Dwg_Result.SelectAll()
        ElseIf Me.Rtb_Query_Comands.Focused Then
            Me.Rtb_Query_Comands.SelectAll()
        ElseIf Me.Txt_Log.Focused Then
            Me.Txt_Log.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Cut acts only on the query editor, and only while it has focus.
    ''' </summary>
    Private Sub Msp_Manager_Tsmi_Edit_Tsmi_Cut_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_Edit_Tsmi_Cut.Click
        If Me.Rtb_Query_Comands.Focused Then
            If Me.Rtb_Query_Comands.CanSelect Then Me.Rtb_Query_Comands.Cut()
        End If
    End Sub

    ''' <summary>
    ''' The grid copies its selected cells through GetClipboardContent, which returns Nothing when
    ''' no cell is selected, and SetDataObject with True keeps the data on the clipboard after the
    ''' application exits. The log copies its entire text, not just a selection.
    ''' </summary>
    Private Sub Msp_Manager_Tsmi_Edit_Tsmi_Copy_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_Edit_Tsmi_Copy.Click
        If Me.Dwg_Result.Focused Then
            Dim Grid_Content As DataObject = Me.Dwg_Result.GetClipboardContent
            If Grid_Content IsNot Nothing Then Clipboard.SetDataObject(Grid_Content, True)
        ElseIf Me.Rtb_Query_Comands.Focused Then
            If Me.Rtb_Query_Comands.CanSelect Then Me.Rtb_Query_Comands.Copy()
        ElseIf Me.Txt_Log.Focused Then
            If Me.Txt_Log.Text.Length > 0 Then Clipboard.SetText(Me.Txt_Log.Text)
        End If
    End Sub

    Private Sub Msp_Manager_Tsmi_Edit_Tsmi_Paste_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_Edit_Tsmi_Paste.Click
        If Me.Rtb_Query_Comands.Focused Then
            If Me.Rtb_Query_Comands.CanSelect Then Me.Rtb_Query_Comands.Paste()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the clipboard commands, Undo and Redo do not check focus and always act on the query
    ''' editor.
    ''' </summary>
    Private Sub Msp_Manager_Tsmi_Edit_Tsmi_Undo_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_Edit_Tsmi_Undo.Click
        If Me.Rtb_Query_Comands.CanUndo Then Me.Rtb_Query_Comands.Undo()
    End Sub

    Private Sub Msp_Manager_Tsmi_Edit_Tsmi_Remake_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_Edit_Tsmi_Remake.Click
        If Me.Rtb_Query_Comands.CanRedo Then Me.Rtb_Query_Comands.Redo()
    End Sub

    Private Sub Msp_Manager_Tsmi_Edit_Tsmi_FormatSql_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_Edit_Tsmi_FormatSql.Click

    End Sub

    Private Sub Msp_Manager_Tsmi_Search_Tsmi_Search_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_Search_Tsmi_Search.Click
        If Me.Rtb_Query_Comands.Focused Then
        ElseIf Me.Dwg_Result.Focused Then
        ElseIf Me.Txt_Log.Focused Then
        End If
    End Sub

    Private Sub Msp_Manager_Tsmi_Search_Tsmi_Replace_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_Search_Tsmi_Replace.Click
        If Me.Rtb_Query_Comands.Focused Then
        End If
    End Sub

    Private Sub Msp_Manager_Tsmi_Search_Tsmi_Next_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_Search_Tsmi_Next.Click
        If Me.Rtb_Query_Comands.Focused Then
        ElseIf Me.Dwg_Result.Focused Then
        ElseIf Me.Txt_Log.Focused Then
        End If
    End Sub

    ''' <summary>
    ''' Moves focus to the result grid only when it holds at least one row.
    ''' </summary>
    Private Sub Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator.Click
        If Me.Dwg_Result.RowCount > 0 Then Me.Dwg_Result.Focus()
    End Sub

    Private Sub Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql.Click
        Me.Rtb_Query_Comands.Focus()
    End Sub

    Private Sub Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar.Click
        Me.Tvw_Tables.Focus()
    End Sub

    Private Sub Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql.Click
        Me.Txt_Log.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree the same way as on load, discarding the current nodes and their expansion
    ''' state.
    ''' </summary>
    Private Sub Msp_Manager_Tsmi_DesktopView_Tsmi_Reload_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_DesktopView_Tsmi_Reload.Click
        Dim Frm_Aguarde As New Frm_Aguarde("Carregando tables, aguarde...") : Frm_Aguarde.Show(Me)

        Call Load_TreeView()

        Frm_Aguarde.Close()
    End Sub

    Private Sub Msp_Manager_Tsmi_DataBase_Tsmi_Execute_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_DataBase_Tsmi_Execute.Click
        Call Execute_Sql(Me.Rtb_Query_Comands.Text)
    End Sub

    Private Sub Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect_Click(sender As Object, e As EventArgs) Handles Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect.Click
        ' CanSelect reports whether the editor can take focus, not whether text is highlighted.
        ' The call runs only the highlighted text instead of the whole editor content.
        If Me.Rtb_Query_Comands.CanSelect Then Call Execute_Sql(Me.Rtb_Query_Comands.SelectedText)
    End Sub

    ''' <summary>
    ''' Entries of Table_Structure must be grouped by table, because a new top-level node starts
    ''' only when the table name differs from the previous entry. For A.id, A.name, B.id the tree
    ''' gets A with two children and B with one, but A.id, B.id, A.name would give two separate A
    ''' nodes. Node keys are the table and column names.
    ''' </summary>
    Private Sub Load_TreeView()
        Dim node(1) As TreeNode
        Dim Table_Last As String = String.Empty

        Me.Tvw_Tables.Nodes.Clear()

        For Each Column_Arm In Table_Structure
            If Table_Last <> Column_Arm.Istr_Table_Name Then
                node(0) = Me.Tvw_Tables.Nodes.Add(Column_Arm.Istr_Table_Name, Column_Arm.Istr_Table_Name)
                Table_Last = Column_Arm.Istr_Table_Name
            End If

            node(1) = node(0).Nodes.Add(Column_Arm.Istr_Column_Name, Column_Arm.Istr_Column_Name)
        Next Column_Arm

        ' Scrolls the first table into view after the rebuild.
        If Me.Tvw_Tables.Nodes.Count > 0 Then Me.Tvw_Tables.Nodes(0).EnsureVisible()
    End Sub

    ''' <summary>
    ''' Each run writes a timestamp header to the log, followed by either the filtered driver
    ''' messages or one error line.
    ''' </summary>
    Private Sub Execute_Sql(Comand_Value As String)
        Dim Message_Result As String = String.Empty
        Dim Message_Arm() As String = Nothing

        Try
            Set_Log("# " & Format(Now, "dd/MM/yyyy HH:mm:ss"))

            ' The whole text goes to the server, so every statement of a script runs and a ';'
            ' inside a string literal stays part of its statement.
            Message_Result = Clas_MySQL.FillDataGridView_Result_Message(Comand_Value, Me.Dwg_Result)

            'Verificar se é necessário colocar em uma lista mensagens
            If Message_Result.Contains("[") Then
                ' When the returned text contains "[", the messages are bracket-prefixed, so the
                ' text is cut at each "["; otherwise it is split into lines. For "[a][b]" the
                ' pieces are "", "a]" and "b]", and after blank pieces are skipped and "]" is
                ' removed, the log gets "a" and "b".
                Message_Arm = Split(Message_Result, "[")
            Else
                Message_Arm = Split(Message_Result, vbCrLf)
            End If

            For Each Message_Suc In Message_Arm
                ' Pieces mentioning mysql, odbc or mariadb in any casing are dropped to keep
                ' driver tags out of the log. The test covers the whole piece, so a piece holding
                ' such a tag together with message text is dropped entirely.
                If Not Message_Suc.ToLower.Contains("mysql") AndAlso Not Message_Suc.ToLower.Contains("odbc") AndAlso Not Message_Suc.ToLower.Contains("mariadb") Then
                    If Message_Suc.Trim.Length > 0 Then Set_Log(Message_Suc.Replace("]", ""))
                End If
            Next Message_Suc

        Catch ex As Exception
            ' On failure the ADO connection's Errors collection is preferred, and the Description
            ' of its last entry is logged; when the collection is empty, the exception message is
            ' used instead.
            With Clas_MySQL.Adodb_Connection
                If .Errors.Count > 0 Then
                    Set_Log("Erro: " & .Errors.Item(.Errors.Count - 1).Description.ToString)
                Else
                    Set_Log("Erro: " & ex.Message)
                End If
            End With
        End Try
    End Sub

    ''' <summary>
    ''' Every line, the timestamp header included, passes through Translate_Erro before being
    ''' appended. A line break is added only when the log already has non-blank text, and Refresh
    ''' repaints the box at once because execution runs synchronously on the UI thread.
    ''' </summary>
    Private Sub Set_Log(Message_Value As String)
        Message_Value = Translate_Erro(Message_Value)

        With Me.Txt_Log
            .Text &= IIf(.Text.Trim.Length > 0, vbCrLf, "") & Message_Value : .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Replaces a few English server phrases with Portuguese. The checks are case-insensitive but
    ''' Replace is case-sensitive, so only the exact casing shown changes: "Table 'x' doesn't exist"
    ''' becomes "Tabela 'x' não existe", while "TABLE 'x'" passes the first check and stays
    ''' unchanged.
    ''' </summary>
    Private Function Translate_Erro(Message_Value As String) As String
        If Message_Value.ToLower.Contains("table") Then Message_Value = Message_Value.Replace("Table", "Tabela")
        If Message_Value.ToLower.Contains("doesn't exist") Then Message_Value = Message_Value.Replace("doesn't exist", "não existe")
        If Message_Value.ToLower.Contains("you have an error in your sql syntax") Then Message_Value = Message_Value.Replace("You have an error in your SQL syntax", "Você possui erro de sintaxe de comando")

        Return Message_Value
    End Function
End Class
