' Builds a filter window for one column of a DataGridView and turns the user's choices into a
' MySQL condition text. On load, Prepare_Values copies the owner grid, sorts the chosen column and
' collects its distinct non-blank values. Load_TreeView shows them either as a flat checked list
' or, for DateTime columns, as a year > month > day tree. The search box and the Select All button
' change the check marks. Btn_Ok_Click reads the checked nodes into an IN(...) list or a BETWEEN
' date range and stores it in Filter_Query for the caller to read once DialogResult is OK.
Imports Falcon_Sup.Clas_Main

Public Class Frm_Filters_DataGridView
    ''' <summary>
    ''' Only stores its arguments; the tree is filled later in the Load handler. The mouse point
    ''' becomes the window's location, and a missing Type_Value is treated as String.
    ''' </summary>
    Public Sub New(ByVal DataGridView_Owner As DataGridView, ByVal Col_Index As Integer, ByVal Owner_MousePosition As System.Drawing.Point, Optional ByVal Type_Value As System.Type = Nothing)
        MyBase.New()
        InitializeComponent()

        idwg_owner = DataGridView_Owner
        iint_col_idx = Col_Index
        ipnt_owner_mousePosition = Owner_MousePosition
        If Type_Value Is Nothing Then
            itpe_value = GetType(String)
        Else
            itpe_value = Type_Value
        End If
        ' Date columns are chosen through the year/month/day tree only, so the text search is made
        ' read-only and the select-all toggle is hidden.
        If Type_Value Is GetType(DateTime) Then
            Me.Btn_Select_All.Visible = False
            Me.Txt_Filters.ReadOnly = True
        End If
    End Sub

    '
    'Longname variables
    '
    'Notas:
    '
    'O nome das variáveis segue um determinado padrão. Dos primeiros 5 caracteres, podemos descobrir o Type (Tipo/Modo/Estrutura) dela,  
    'bem como o Scope (Escopo) de sua utilização. Os 5 caracteres em questão, constituem a identificação geral de cada variável. 
    'Os demais caracteres, podem serem utilizados como uma descrição mais aprofundada da variável. Esta convenção torna o código mais
    ' fácil de ser entendido, e mais intuitivo.
    ' 
    'rTypeScope(s)AccessLevel_Value
    ' ||||  +-RestOfCharacters
    ' ||||+--AccessLevel (I=Private Friend,O=Public Friend,n)
    ' |||+---scope Number  (a=Global,b=Module,f=Function,p=Property,s=Sub)
    ' ||+----scope string  (s=Global/Module,p=Property,f=Function)
    ' |+-----Type-name     (arr=Array,bln=Boolean,byt,col=Collection,cur=Currency,
    ' |                     dat=Date,dbl=Double,enu=Enumeration,flt=Float,int=Integer,
    ' |                     lng=Long,obj=Object,scn=Scene,snd=Sound,spr=Sprite,str=String)
    ' +------Duplicate     (d+Type-name followed by resized type. Only for changing size)

    '---Declarações
    Private iint_col_idx As Integer = 0
    ''' <summary>
    ''' The source grid: its rows are copied in Prepare_Values, and its column name is used in the
    ''' filter text.
    ''' </summary>
    Public idwg_owner As DataGridView = Nothing
    Private ipnt_owner_mousePosition As System.Drawing.Point
    Private itpe_value As Type = Nothing
    ''' <summary>
    ''' Tracks what the next Select All click does. It starts True because Load_TreeView checks
    ''' every node for non-date columns.
    ''' </summary>
    Private ibln_checked As Boolean = True
    ''' <summary>
    ''' Guards both the Enter search and Select_Tree_Node; Txt_Filters_KeyDown resets it to False
    ''' before each search.
    ''' </summary>
    Private ibln_get_node As Boolean = False
    ''' <summary>
    ''' Holds the filter text built by Btn_Ok_Click and exposed through Filter_Query. It stays empty
    ''' if the dialog is cancelled.
    ''' </summary>
    Private istr_return_filter As String = String.Empty
    Private Sub Frm_Filters_DataGridView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = ipnt_owner_mousePosition

        ' Passes the tree's window handle with the theme name "explorer" to SetWindowTheme.
        SetWindowTheme(Me.Tvw_Tables.Handle, "explorer", Nothing)

        ' Prepare_Values must run first: the tree groups dates by comparing each value with the
        ' one before it, so it relies on the sorted, de-duplicated list.
        Load_TreeView(Prepare_Values)

        ' The text is set before the grey colour because the TextChanged handler turns the colour
        ' back to WindowText on every change.
        With Me.Txt_Filters
            .Text = "{Pesquisar...}"
            .ForeColor = System.Drawing.SystemColors.ButtonShadow
        End With
    End Sub

    ''' <summary>
    ''' Read by the caller after the dialog closes with OK; holds an empty string otherwise.
    ''' </summary>
    Public Property Filter_Query() As String
        Get
            Return istr_return_filter
        End Get
        Set(ByVal value As String)
            istr_return_filter = value
        End Set
    End Property

#Region "Button"
    ''' <summary>
    ''' Builds the condition from the check marks. If Tvw_Tables is Nothing, Filter_Query is set to
    ''' an empty string but the result is still OK.
    ''' </summary>
    Private Sub Btn_Ok_Click(sender As Object, e As EventArgs) Handles Btn_Ok.Click
        Dim str_filter As String = String.Empty

        '----
        'Somente para Datas
        '----
        Dim bln_frst As Boolean = True
        Dim dat_valu As Date = Nothing
        Dim dat_frst As Date = Nothing
        Dim dat_last As Date = Nothing
        '----
        If Me.Tvw_Tables IsNot Nothing Then
            With Me.Tvw_Tables
                ' For text and numbers, only the root nodes are read: each checked root becomes
                ' one quoted item of an IN list.
                If itpe_value IsNot GetType(DateTime) Then
                    '*** Os valores contidos no TreeView, não são datas ***
                    '*** Intervalo de Números ou Texto ***
                    For Each npr_node As TreeNode In .Nodes
                        If npr_node.Checked Then
                            ' Passes the node text through Set_String_MySql and wraps it in single
                            ' quotes. Items after the first are joined with commas, giving `Col`
                            ' IN('a','b').
                            str_filter &= IIf(str_filter.Trim.Length > 0, ",", "") & "'" & Set_String_MySql(npr_node.Text, True) & "'"
                        End If
                    Next

                    ' With nothing checked the condition becomes `Col` IN(NULL), so no real value
                    ' is offered by the list.
                    If str_filter.Length = 0 Then str_filter = "NULL"

                    'Aqui nós colocamos o nome da coluna + o IN:
                    str_filter = "`" & idwg_owner.Columns(iint_col_idx).Name.Replace("`", "") & "` IN(" & str_filter & ")"
                Else
                    '*** Os valores contidos no DateTime, são datas ***
                    '********** Intervalo de Datas **********************
                    bln_frst = True

                    ' A day counts only when its day node, its month node and its year node are
                    ' all checked. From those days, only the earliest and the latest are kept.
                    For Each npr_node As TreeNode In .Nodes
                        If npr_node IsNot Nothing Then
                            If npr_node.Checked Then
                                For Each npr_snode As TreeNode In npr_node.Nodes
                                    If npr_snode IsNot Nothing Then
                                        If npr_snode.Checked Then
                                            For Each npr_ssnode As TreeNode In npr_snode.Nodes
                                                If npr_ssnode IsNot Nothing Then
                                                    If npr_ssnode.Checked Then
                                                        ' Rebuilds the date from the tree: the day text
                                                        ' padded to two digits, then the month number taken
                                                        ' from the month node's Name (its key set in
                                                        ' Load_TreeView), then the year text. The result is
                                                        ' parsed by CDate under the current culture. For day
                                                        ' "05" under Março of 2021, the text is 05/03/2021.
                                                        dat_valu = CDate(Format(CInt(npr_ssnode.Text), "00") & "/" & Format(CInt(npr_snode.Name), "00") & "/" & CInt(npr_node.Text))
                                                        ' The first checked day sets both ends of the range;
                                                        ' each later day can only widen it.
                                                        If bln_frst Then
                                                            dat_frst = dat_valu.Date
                                                            dat_last = dat_valu.Date
                                                            bln_frst = False
                                                        Else
                                                            If dat_valu.Date < dat_frst.Date Then
                                                                dat_frst = dat_valu.Date
                                                            End If

                                                            If dat_valu.Date > dat_last.Date Then
                                                                dat_last = dat_valu.Date
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            Next
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    Next

                    ' The range covers whole days: the start is the earliest date at 00:00:00 and
                    ' the end is the latest at 23:59:59. Days between them that were left
                    ' unchecked are still inside the BETWEEN range. If no day was checked, both
                    ' ends remain the default Date value.
                    str_filter = "(`" & idwg_owner.Columns(iint_col_idx).Name.Replace("`", "") & "` BETWEEN '" & Set_Date_MySql(CDate(dat_frst.Date & " 00:00:00"), True) & "' AND '" & Set_Date_MySql(CDate(dat_last.Date & " 23:59:59"), True) & "')"
                    '********** /Intervalo de Datas **********************

                    '*** /Os valores contidos no DateTime, são datas ***
                End If
            End With
        End If

        Me.Filter_Query = str_filter
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Toggles between checking and unchecking every node. The flag is also forced to False by an
    ''' Enter search, so the next click checks everything again.
    ''' </summary>
    Private Sub Btn_Select_All_Click(sender As Object, e As EventArgs) Handles Btn_Select_All.Click
        If ibln_checked Then
            Check_Uncheck_All_Node_TreeView(Me.Tvw_Tables, False)
            ibln_checked = False
        Else
            Check_Uncheck_All_Node_TreeView(Me.Tvw_Tables, True)
            ibln_checked = True
        End If
    End Sub

#End Region

#Region "TextBox"

    ''' <summary>
    ''' Clears the placeholder text only when it is still there; any real text is kept and selected
    ''' so typing replaces it.
    ''' </summary>
    Private Sub Txt_Filters_GotFocus(sender As Object, e As EventArgs) Handles Txt_Filters.GotFocus
        With sender
            If .Text.Trim = "{Pesquisar...}" Then .Clear()
            .ForeColor = System.Drawing.SystemColors.WindowText
            .SelectAll()
        End With
    End Sub

    ''' <summary>
    ''' Puts the grey placeholder back when the box is left empty or holds only spaces.
    ''' </summary>
    Private Sub Txt_Filters_LostFocus(sender As Object, e As EventArgs) Handles Txt_Filters.LostFocus
        With sender
            If .Text.Trim.Length = 0 Then
                .Text = "{Pesquisar...}"
                .ForeColor = System.Drawing.SystemColors.ButtonShadow
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enter without Ctrl runs a prefix search: matching nodes are checked and all other nodes are
    ''' unchecked. The key press is suppressed so the Enter does not reach the text box.
    ''' </summary>
    Private Sub Txt_Filters_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Filters.KeyDown
        Dim bln_flag As Boolean = False
        Dim bln_nfnd As Boolean = True
        If e.Control = False Then
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                e.SuppressKeyPress = True

                ' The search first clears every check, so only matches remain checked. Setting
                ' ibln_checked to False makes the next Select All click check everything.
                Check_Uncheck_All_Node_TreeView(Me.Tvw_Tables, False)
                ibln_checked = False
                ibln_get_node = False
                For Each nod As TreeNode In Me.Tvw_Tables.Nodes
                    ' A prefix test: "Ab" matches root "Abril" but not "Sábado". An empty search
                    ' text matches every root.
                    If nod.Text IsNot Nothing AndAlso nod.Text.ToString.Length >= sender.Text.ToString.Length AndAlso nod.Text.ToString.Substring(0, sender.Text.ToString.Length) = sender.Text Then
                        If bln_flag = False Then
                            nod.TreeView.SelectedNode = nod
                        End If
                        nod.Checked = True
                        bln_flag = True
                        bln_nfnd = False
                    Else
                        ' A root that does not match has its child nodes searched through
                        ' Select_Tree_Node. A root that does match is checked, and its children
                        ' are not searched.
                        If Not ibln_get_node Then
                            Select_Tree_Node(nod, sender.Text)
                        End If
                    End If
                Next
                ' The text turns red only when no root node matched; matches found among child
                ' nodes do not change this.
                sender.ForeColor = IIf(bln_nfnd, System.Drawing.Color.Red, System.Drawing.SystemColors.WindowText)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any edit, including the red colour left by a failed search, returns the text to the normal
    ''' colour.
    ''' </summary>
    Private Sub Txt_Filters_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filters.TextChanged
        If CType(sender.ForeColor, System.Drawing.Color) <> System.Drawing.SystemColors.WindowText Then
            sender.ForeColor = System.Drawing.SystemColors.WindowText
        End If
    End Sub

#End Region

#Region "TreeView"
    Private Sub Tvw_Tables_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles Tvw_Tables.AfterCheck
        TreeView_AfterCheck(sender, e)
    End Sub
#End Region

#Region "Sub/Functions"
    ''' <summary>
    ''' Copies the owner's columns and cell values into a temporary grid so the sort does not
    ''' reorder the visible grid. Returns the distinct non-blank values of the chosen column as
    ''' strings, in sorted order.
    ''' </summary>
    Private Function Prepare_Values() As String()
        Dim str_values As String = String.Empty
        Dim str_vilist As String() = Nothing

        Dim tmp_tbdat As New DataGridView

        Dim srt_strct As DataGridViewColumn = Nothing

        With tmp_tbdat
            For Each col As DataGridViewColumn In idwg_owner.Columns
                .Columns.Add(col.Clone)
            Next

            For Each npr_row As DataGridViewRow In idwg_owner.Rows
                ' Each owner row, including any new-row placeholder, is added by value. The
                ' temporary grid's own new row is skipped later with IsNewRow.
                .Rows.Add((From c As DataGridViewCell In npr_row.Cells Select c.Value).ToArray())
            Next

            'Agora iremos ordenar:
            srt_strct = .Columns(iint_col_idx)
            ' If sorting throws, the exception is swallowed and the unsorted order is kept.
            Try
                .Sort(srt_strct, ComponentModel.ListSortDirection.Ascending)
            Catch ex As Exception

            End Try
        End With

        'Agora nós iremos fazer uma filtragem pelos valores que estão na coluna selecionada: (Ela é chamada aqui pois, primeiro, precisamos excluir os valores repetidos
        str_values = ""

        For Each npr_row As DataGridViewRow In tmp_tbdat.Rows
            If Not npr_row.IsNewRow Then
                If npr_row.Cells(iint_col_idx).Value IsNot Nothing Then
                    ' Each value is checked for duplicates by wrapping both the list and the
                    ' candidate in the separator. For a list "A{[(,@)]}B", looking for "B"
                    ' searches "{[(,@)]}A{[(,@)]}B{[(,@)]}" for "{[(,@)]}B{[(,@)]}" and finds it,
                    ' so "B" is not added again.
                    If Not ("{[(,@)]}" & str_values & "{[(,@)]}").Contains("{[(,@)]}" & IIf(Not IsDBNull(npr_row.Cells(iint_col_idx).Value), npr_row.Cells(iint_col_idx).Value, "") & "{[(,@)]}") Then
                        ' Blank and DBNull values are never added to the list.
                        If npr_row.Cells(iint_col_idx).Value.ToString.Trim.Length > 0 Then
                            str_values &= IIf(str_values.Trim.Length > 0, "{[(,@)]}", "") & npr_row.Cells(iint_col_idx).Value
                        End If
                    End If
                End If
            End If
        Next

        ' If no value was collected, Split returns one empty string, so the tree still gets one
        ' node and Nodes.Item(0) exists.
        str_vilist = Split(str_values, "{[(,@)]}")

        Return str_vilist
    End Function

    ''' <summary>
    ''' Fills the tree from the value list. Non-date columns get one root per value, and all of them
    ''' are checked. Date values are grouped into year &gt; month &gt; day nodes and all start
    ''' unchecked.
    ''' </summary>
    Private Sub Load_TreeView(ByVal Value As String())
        Dim str_mesar As String() = {"Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"}
        Dim str_regex As String = String.Empty
        Dim int_ano As Integer = 0
        Dim int_mes As Integer = 0
        Dim int_dia As Integer = 0
        Dim str_vinew(2) As String

        ' One slot is enough for a flat list; dates need three, holding the latest year, month and
        ' day node so that children can be added under them.
        Dim prnodes(0) As TreeNode
        If itpe_value Is GetType(DateTime) Then prnodes = New TreeNode(2) {}

        Me.Tvw_Tables.Nodes.Clear()

        str_vinew(0) = ""
        str_vinew(1) = ""
        str_vinew(2) = ""

        ' str_vinew holds the year, month and day last added. A new node is created only when a
        ' part changes, so grouping works only on sorted input. Example: two dates in March 2021
        ' and one in April 2021 give one node 2021, holding Março with two day nodes and Abril
        ' with one.
        For Each str_value As String In Value
            If itpe_value Is GetType(DateTime) Then
                If IsDate(str_value) Then
                    int_ano = CDate(str_value).Year
                    int_mes = CDate(str_value).Month
                    int_dia = CDate(str_value).Day

                    ' A new year resets the month and day trackers, so the same month is added
                    ' again under the next year.
                    If str_vinew(0).ToString <> int_ano.ToString Then
                        prnodes(0) = Me.Tvw_Tables.Nodes.Add(Array.IndexOf(Value, str_value), int_ano)
                        str_vinew(0) = int_ano.ToString
                        str_vinew(1) = ""
                        str_vinew(2) = ""
                    End If

                    If str_vinew(0).ToString = int_ano.ToString Then
                        If str_vinew(1).ToString <> int_mes.ToString Then
                            ' The month node's key is the month number and its text is the
                            ' Portuguese month name; Btn_Ok_Click reads that key back through
                            ' Name.
                            prnodes(1) = prnodes(0).Nodes.Add(int_mes, str_mesar(int_mes - 1))
                            str_vinew(1) = int_mes.ToString
                            str_vinew(2) = ""
                        End If
                    End If

                    If str_vinew(0).ToString = int_ano.ToString Then
                        If str_vinew(1).ToString = int_mes.ToString Then
                            If str_vinew(2).ToString <> int_dia.ToString Then
                                ' Day nodes are keyed by the value's position in the list and show
                                ' the day padded to two digits.
                                prnodes(2) = prnodes(1).Nodes.Add(Array.IndexOf(Value, str_value), Format(int_dia, "00"))
                                str_vinew(2) = int_dia.ToString
                            End If
                        End If
                    End If
                Else
                    ' Values that are not dates in a DateTime column become plain root nodes with
                    ' no children.
                    prnodes(0) = Me.Tvw_Tables.Nodes.Add(Array.IndexOf(Value, str_value), str_value)
                End If
            Else
                prnodes(0) = Me.Tvw_Tables.Nodes.Add(Array.IndexOf(Value, str_value), str_value)
            End If
        Next

        If itpe_value IsNot GetType(DateTime) Then
            Check_Uncheck_All_Node_TreeView(Me.Tvw_Tables, True)
        End If

        Me.Tvw_Tables.ExpandAll()

        ' Scrolls the tree to the first root node after expanding all levels.
        Me.Tvw_Tables.Nodes.Item(0).EnsureVisible()
    End Sub

    ''' <summary>
    ''' Searches the tree depth-first below Parent_Node and checks every node whose text starts with
    ''' Node_Find. A node that does not match is searched further; a matching node's children are
    ''' not.
    ''' </summary>
    Private Sub Select_Tree_Node(ByVal Parent_Node As TreeNode, ByVal Node_Find As String)
        Dim bln_flag As Boolean = False
        ' bln_flag is local to each call, so the first match found at each level becomes
        ' SelectedNode. The last one set is the one left selected.
        If Not ibln_get_node Then
            For Each nod As TreeNode In Parent_Node.Nodes
                If nod.Text IsNot Nothing AndAlso nod.Text.ToString.Length >= Node_Find.Length AndAlso nod.Text.ToString.Substring(0, Node_Find.Length) = Node_Find Then
                    If bln_flag = False Then
                        nod.TreeView.SelectedNode = nod
                    End If
                    nod.Checked = True
                    bln_flag = True
                Else
                    Select_Tree_Node(nod, Node_Find)
                End If
            Next
        End If
    End Sub
#End Region
End Class
