' Edits a menu-permission profile: one header row with a description, plus one detail row per
' entry of the application's main menu, shown as a checkable tree. The tree is rebuilt from the
' MenuStrip given to the constructor whenever a profile is started or loaded, and each node gets a
' sequential Tag that serves as its detail id and as its children's parent id. Saving writes the
' header, deletes the profile's detail rows for the current system and reinserts one per node.
' Loading rebuilds the tree and checks the nodes whose Name matches a stored row. mFalhaGravacao
' links the save handler to the per-node inserts so that any failed write is reported once.
Imports Falcon_Sup
Imports System.Data.OleDb
Imports System.Drawing.Design
Imports System.Drawing.Drawing2D
Public Class Frm_Cadastro_Permissao_Menu
    ''' <summary>
    ''' Running counter for node Tags. GetTreeFromMenu resets it to 1 and every created node
    ''' advances it, so rebuilding from an unchanged menu yields the same Tags.
    ''' </summary>
    Dim contTag As Integer = 1
    ''' <summary>
    ''' The constructor replaces this instance with the caller's menu, and every tree is built from
    ''' that menu.
    ''' </summary>
    Dim mMenuStrip As New MenuStrip
    ''' <summary>
    ''' Cleared before the detail rows are written and set by SaveNode on any failed insert, so one
    ''' flag covers the whole tree save.
    ''' </summary>
    Dim mFalhaGravacao As Boolean = False

    Public Sub New(ByVal pMenuPrincipal As MenuStrip)
        InitializeComponent()

        mMenuStrip = pMenuPrincipal
    End Sub

    Private Sub Frm_Cadastro_Permissao_Menu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetWindowTheme(Me.tvPermissoes.Handle, "explorer", Nothing)
    End Sub

    Private Sub Frm_Cadastro_Permissao_Menu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If Not Me.Owner Is Nothing Then
            Me.Owner.BringToFront()
        End If

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Ctrl+N, S, E, L and F trigger the matching toolbar buttons, and Escape on its own closes the
    ''' form. SuppressKeyPress keeps the keystroke from also reaching the focused control.
    ''' </summary>
    Private Sub Frm_Cadastro_Permissao_Menu_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.Control = True Then
            Select Case (e.KeyCode)
                Case Keys.N
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_New.PerformClick()
                Case Keys.S
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Save.PerformClick()
                Case Keys.E
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Exclude.PerformClick()
                Case Keys.L
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Search.PerformClick()
                Case Keys.F
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Close.PerformClick()
            End Select
        Else
            If e.KeyCode = Keys.Escape Then
                e.SuppressKeyPress = True
                Tsp_Tools_Bars_Tsb_Close.PerformClick()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets to a blank profile. Clearing the two check boxes can fire their handlers against the
    ''' old tree just before GetTreeFromMenu replaces it with a fresh tree in which no node is
    ''' checked.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_New_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_New.Click
        Me.txtCodigo.Clear()
        Me.txtDescricao.Clear()
        Me.chkExpandirTudo.Checked = False
        Me.chkSelecionarTodos.Checked = False
        GetTreeFromMenu(Me.tvPermissoes, Me.mMenuStrip)
        Me.txtCodigo.Select()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Save_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Save.Click
        Dim vSQL As String = ""

        If Me.txtDescricao.Text.Trim() = "" Then
            MsgBox("Por favor, digite a descrição do perfil.", MsgBoxStyle.Exclamation)
            Me.txtDescricao.Select()
            Exit Sub
        End If

        Dim frmAguarde As New Frm_Aguarde

        frmAguarde.Show(Me)

        vSQL = ""

        ' An empty code means a new profile. Otherwise the code's numeric value selects the row,
        ' because Val turns "00012" into 12.
        If Me.txtCodigo.Text = "" Then
            'insert
            vSQL = "INSERT INTO `selteza`.`permissao_menu` SET "
            vSQL &= "`descricao` = '" & Set_String_MySql(Me.txtDescricao.Text.Trim(), False) & "' "
        Else
            'update
            vSQL = "UPDATE `selteza`.`permissao_menu` SET "
            vSQL &= "`descricao` = '" & Set_String_MySql(Me.txtDescricao.Text.Trim(), False) & "' "
            vSQL &= "WHERE `id_permissao` = " & Val(Me.txtCodigo.Text) & " "
        End If

        If Execute(vSQL, True, True, 0) = True Then

            If Me.txtCodigo.Text = "" Then
                ' After an insert, the generated id is put in the code box so that the detail rows
                ' below and later saves use it.
                Me.txtCodigo.Text = Falcon_Sup.Get_Last_Insert_ID("`selteza`.`permissao_menu`", "")
            End If

            ' The details are replaced as a whole: all of this profile's rows for the current
            ' system are deleted, then SaveTree inserts one row per node. If the delete fails, no
            ' insert is attempted and the failure flag is set.
            vSQL = "DELETE "
            vSQL &= "FROM `selteza`.`permissao_menu_det` "
            vSQL &= "WHERE `id_sistema` = " & Id_System & " "
            vSQL &= "AND `id_permissao` = " & Val(Me.txtCodigo.Text) & " "

            If Execute(vSQL, True, True, 0) = True Then
                mFalhaGravacao = False
                SaveTree(Me.tvPermissoes.Nodes)
            Else
                mFalhaGravacao = True
            End If

            frmAguarde.Close()

            If mFalhaGravacao Then
                MsgBox("Houve um problema na gravação!" & vbCrLf & vbCrLf & "As permissões do perfil não foram salvas corretamente!", MsgBoxStyle.Critical)
            Else
                MsgBox("Perfil gravado com sucesso!", MsgBoxStyle.Information)
            End If
        Else
            frmAguarde.Close()

            MsgBox("Houve um problema na gravação!" & vbCrLf & vbCrLf & "O perfil não foi salvo!", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Exclude_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Exclude.Click
        If Me.txtCodigo.Text = "" Then : Exit Sub : End If

        Dim vSQL As String = ""
        Dim Rst As New ADODB.Recordset
        Dim mRst As New ADODB.Recordset

        ' Deletion is refused while any user row still references this profile.
        vSQL = "SELECT COUNT(`id`) AS `qtdeReg` "
        vSQL += "FROM `selteza`.`usuarios` "
        vSQL &= "WHERE `perfil_menu` = " & Val(Me.txtCodigo.Text) & " "

        If Query_Consult(vSQL, Rst, True, True) Then
            If Rst.Fields("qtdeReg").Value > 0 Then
                MsgBox("Não é possível excluir o perfil selecionado, pois existe um ou mais usuários vinculados a ele!", MsgBoxStyle.Exclamation)
            Else
                'remover acessos
                vSQL = "DELETE "
                vSQL &= "FROM `selteza`.`permissao_menu_det` "
                ' Details are removed for the system id derived from the table prefix. The header
                ' row is deleted below only when no detail rows remain for this profile under any
                ' system id, so detail rows stored under another system keep the header alive.
                vSQL &= "WHERE `id_sistema` = " & Get_Id_System(Tables_Prefix & "_") & " "
                vSQL &= "AND `id_permissao` = " & Val(Me.txtCodigo.Text) & " "

                Execute(vSQL, True, True, 0)

                vSQL = "OPTIMIZE TABLE `selteza`.`permissao_menu_det` "
                Execute(vSQL, True, True, 0)

                vSQL = "SELECT COUNT(*) AS `qtde` "
                vSQL += "FROM `selteza`.`permissao_menu_det` "
                vSQL &= "WHERE `id_permissao` = " & Val(Me.txtCodigo.Text) & " "

                If Query_Consult(vSQL, mRst, True, True) Then
                    If mRst.Fields("qtde").Value = 0 Then
                        'remove perfil
                        vSQL = "DELETE "
                        vSQL &= "FROM `selteza`.`permissao_menu` "
                        vSQL &= "WHERE `id_permissao` = " & Val(Me.txtCodigo.Text) & " "

                        Execute(vSQL, True, True, 0)

                        vSQL = "OPTIMIZE TABLE `selteza`.`permissao_menu` "
                        Execute(vSQL, True, True, 0)
                    End If
                End If

                ' Shown once the user check passes, whether or not the header row was removed.
                MsgBox("Perfil excluído com sucesso!", MsgBoxStyle.Information)

            End If
        End If
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Search_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Search.Click

    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Close_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Close.Click
        Me.Close()
    End Sub

    Private Sub TxtCodigo_GotFocus(sender As Object, e As EventArgs) Handles txtCodigo.GotFocus
        Me.txtCodigo.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter with an empty code starts a new profile, and Enter with a code loads that profile.
    ''' Suppressing the key keeps Enter from reaching the text box.
    ''' </summary>
    Private Sub TxtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtCodigo.Text = "" Then
                Call Tsp_Tools_Bars_Tsb_New.PerformClick()
            Else
                e.SuppressKeyPress = True

                Call LocalizarPerfil(Me.txtCodigo.Text)
            End If
        ElseIf e.KeyCode = Keys.F3 Then
        End If
    End Sub

    Private Sub TxtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        Call SomenteInteger(e.KeyChar, Me.txtCodigo, False)
    End Sub

    ''' <summary>
    ''' Depth-first walk that sets Checked on every node at every level. Each assignment raises the
    ''' tree's AfterCheck event.
    ''' </summary>
    Private Sub SelectAllTreeViewNodes(nodes As TreeNodeCollection, pSelect As Boolean)
        For Each tn As TreeNode In nodes
            SelectAllTreeViewDrillDownNodes(tn, pSelect)
            SelectAllTreeViewNodes(tn.Nodes, pSelect)
        Next
    End Sub

    Private Sub SelectAllTreeViewDrillDownNodes(Node As TreeNode, pSelect As Boolean)
        Node.Checked = pSelect
    End Sub

    Private Sub ChkSelecionarTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelecionarTodos.CheckedChanged
        If Me.chkSelecionarTodos.Checked = True Then
            SelectAllTreeViewNodes(Me.tvPermissoes.Nodes, True)
        Else
            SelectAllTreeViewNodes(Me.tvPermissoes.Nodes, False)
        End If
    End Sub

    Private Sub ChkExpandirTudo_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpandirTudo.CheckedChanged
        If Me.chkExpandirTudo.Checked = True Then
            Me.tvPermissoes.ExpandAll()
        Else
            Me.tvPermissoes.CollapseAll()
        End If
    End Sub

    ''' <summary>
    ''' Toggled to False by CheckAllChildren and CheckMyParent while they set Checked, and set back
    ''' to True when they finish.
    ''' </summary>
    Private bChildTrigger As Boolean = True
    Private bParentTrigger As Boolean = True

    Private Sub Tv_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles tvPermissoes.AfterCheck
    End Sub

    ''' <summary>
    ''' Sets Checked on every descendant of tn, depth first. The trigger flags are cleared around
    ''' the assignments and set back to True afterwards.
    ''' </summary>
    Private Sub CheckAllChildren(tn As TreeNode, bCheck As Boolean)
        Me.bParentTrigger = False
        Dim tnChild As TreeNode

        For Each tnChild In tn.Nodes
            Me.bChildTrigger = False
            tnChild.Checked = bCheck
            Me.bChildTrigger = True

            CheckAllChildren(tnChild, bCheck)
        Next

        Me.bParentTrigger = True
    End Sub

    ''' <summary>
    ''' Walks upward from tn and gives each ancestor the same Checked value, stopping at a root. For
    ''' example, checking a third-level node with bCheck True checks its parent and its grandparent.
    ''' </summary>
    Private Sub CheckMyParent(tn As TreeNode, bCheck As Boolean)

        If tn Is Nothing Then : Exit Sub : End If
        If tn.Parent Is Nothing Then : Exit Sub : End If

        Me.bChildTrigger = False
        Me.bParentTrigger = False
        tn.Parent.Checked = bCheck
        CheckMyParent(tn.Parent, bCheck)
        Me.bParentTrigger = True
        Me.bChildTrigger = True

    End Sub

    ''' <summary>
    ''' Clears the tree and adds one node per top-level item, with "&amp;" and "..." stripped from
    ''' the caption. A top-level node is numbered after its children, so a first menu with two plain
    ''' entries gives them Tags 1 and 2 and the menu itself Tag 3. Each item is cast to
    ''' ToolStripMenuItem, so an item of another type raises InvalidCastException.
    ''' </summary>
    Private Sub GetTreeFromMenu(ByRef pTreeView As TreeView, ByRef pMenuStrip As MenuStrip)
        Dim n As TreeNode

        pTreeView.Nodes.Clear()

        contTag = 1

        For Each mi As ToolStripMenuItem In pMenuStrip.Items
            n = New TreeNode(Replace(Replace(mi.Text, "&", ""), "...", ""))
            n.Name = mi.Name

            GetChildNodes(mi, n)

            n.Tag = contTag
            contTag += 1

            pTreeView.Nodes.Add(n)
        Next
    End Sub

    ''' <summary>
    ''' Adds one node per drop-down entry in order and numbers each entry before descending into it,
    ''' unlike the top level. Separators become a fixed line of dashes with no recursion. Other
    ''' entries are used late-bound through Object, so they need Text and Name, and they must be
    ''' ToolStripDropDownItems for the recursive call.
    ''' </summary>
    Private Sub GetChildNodes(mi As ToolStripDropDownItem, tn As TreeNode)
        Dim n As TreeNode
        Dim n1 As TreeNode
        For Each mi1 As Object In mi.DropDownItems

            If TypeOf mi1 Is ToolStripSeparator Then
                n = New TreeNode("–––––––––––––––––––––––––")
                n.Name = mi1.name
                n.Tag = contTag

                n1 = n
                contTag += 1

                tn.Nodes.Add(n1)
            Else
                n = New TreeNode(Replace(Replace(mi1.Text, "&", ""), "...", ""))
                n.Name = mi1.name
                n.Tag = contTag
                n1 = n
                contTag += 1

                tn.Nodes.Add(n1)

                GetChildNodes(mi1, n1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Searches the whole tree depth first. Every node with the given Name is set, not only the
    ''' first match.
    ''' </summary>
    Private Sub GetTree(nodes As TreeNodeCollection, nodeName As String, nodeVisible As Boolean)
        For Each tn As TreeNode In nodes
            GetNode(tn, nodeName, nodeVisible)
            GetTree(tn.Nodes, nodeName, nodeVisible)
        Next
    End Sub

    Private Sub GetNode(Node As TreeNode, nodeName As String, nodeVisible As Boolean)
        If Node.Name = nodeName Then
            Node.Checked = nodeVisible
        End If
    End Sub

    ''' <summary>
    ''' Looks up the header by the code's numeric value and shows the code padded to five digits, so
    ''' 12 becomes "00012". It then rebuilds an unchecked tree and applies each stored habilitado
    ''' value for the current system. Stored names that match no node are ignored, and nodes without
    ''' a row stay unchecked. An unknown code clears the fields and the tree, while a failed query
    ''' leaves everything as it was.
    ''' </summary>
    Public Sub LocalizarPerfil(ByVal pCodigo As String)
        Dim vSQL As String = ""
        Dim Rst As New ADODB.Recordset

        vSQL = "SELECT * "
        vSQL += "FROM `selteza`.`permissao_menu` "
        vSQL += "WHERE `id_permissao` = " & Val(pCodigo) & " "

        If Query_Consult(vSQL, Rst, True, True) Then
            If Rst.RecordCount > 0 Then
                Me.txtCodigo.Text = Format(Rst.Fields("id_permissao").Value, "00000")
                Me.txtDescricao.Text = Rst.Fields("descricao").Value.ToString

                GetTreeFromMenu(Me.tvPermissoes, Me.mMenuStrip)

                Dim Rst1 As New ADODB.Recordset

                vSQL = "SELECT * "
                vSQL += "FROM `selteza`.`permissao_menu_det` "
                vSQL += "WHERE `id_sistema` = " & Id_System & " "
                vSQL += "AND `id_permissao` = " & Val(Me.txtCodigo.Text) & " "

                If Query_Consult(vSQL, Rst1, True, True) Then
                    If Rst1.RecordCount > 0 Then
                        While Rst1.EOF = False
                            GetTree(Me.tvPermissoes.Nodes, Rst1.Fields("name").Value.ToString, Rst1.Fields("habilitado").Value)

                            Rst1.MoveNext()
                        End While
                    End If
                End If
            Else
                Me.txtCodigo.Clear()
                Me.txtDescricao.Clear()
                Me.tvPermissoes.Nodes.Clear()
            End If
        End If

        Me.txtCodigo.SelectAll()

    End Sub

    ''' <summary>
    ''' Writes every node depth first, parents before their children, using the same Id_System value
    ''' that the save handler used for its delete.
    ''' </summary>
    Private Sub SaveTree(nodes As TreeNodeCollection)
        Dim pIdSistema As Integer = Falcon_Sup.Id_System

        For Each tn As TreeNode In nodes
            SaveNode(tn, pIdSistema)

            SaveTree(tn.Nodes)
        Next
    End Sub

    Private Sub SaveNode(Node As TreeNode, pIdSistema As Integer)
        ' Tag holds the Integer assigned from contTag while the tree was built.
        Dim pIdDetalhe As Integer = Node.Tag
        Dim pName As String = Node.Name
        Dim pText As String = Node.Text
        Dim pParent_id As Integer = -1
        Dim pHabilitado As Boolean = Node.Checked
        Dim vSQL As String

        ' Root nodes store -1 as parent_id and other nodes store their parent's Tag, so the
        ' hierarchy can be rebuilt from id_detalhe and parent_id.
        Try
            If Node.Parent Is Nothing Then
                pParent_id = -1
            Else
                pParent_id = Node.Parent.Tag
            End If

        Catch ex As Exception

        End Try

        vSQL = ""

        vSQL = "INSERT INTO `selteza`.`permissao_menu_det` SET "

        vSQL &= "`id_sistema` = " & pIdSistema & ", "
        vSQL &= "`id_detalhe` = " & pIdDetalhe & ", "
        vSQL &= "`id_permissao` = " & Val(Me.txtCodigo.Text) & ", "
        vSQL &= "`name` = '" & Set_String_MySql(pName, False) & "', "
        vSQL &= "`text` = '" & Set_String_MySql(pText, False) & "', "
        vSQL &= "`parent_id` = " & pParent_id & ", "
        ' The Boolean is concatenated as the text True or False, which MySQL reads as the boolean
        ' literals.
        vSQL &= "`habilitado` = " & pHabilitado & " "

        ' The flag is only ever set here, never cleared, so one failed node is enough to make the
        ' save handler report a failure.
        If Execute(vSQL, True, True, 0) = False Then
            mFalhaGravacao = True
        End If
    End Sub

End Class
