Imports Falcon_Sys

''' <summary>Commercial service orders, warehouse materials, the grid pop-ups and the requisition lookup.</summary>
Public Class CommercialOrdersTests

    ''' <summary>
    ''' Binds five values by position: id, service text, opening date, closing date and consumer
    ''' unit. DBNull.Value in the last two leaves an order open and without a consumer unit.
    ''' </summary>
    Private Const Os_Insert As String = "INSERT INTO `linkcenter`.`os` (`id`, `servico`, `dt_abertura`, `dt_encerramento`, `id_un_consumidor`) VALUES (?, ?, ?, ?, ?)"

    ''' <summary>Column names in the order the grid shows them.</summary>
    Private Function Order(ByVal Grid As DataGridView) As String
        ' Sorts by DisplayIndex, not by collection order, so a moved column shows up in the
        ' string. Set against the plain collection order, it tells whether any column has moved.
        Return String.Join(",", Grid.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name))
    End Function

    Private Function Values(ByVal Grid As DataGridView, ByVal Column As String) As List(Of String)
        ' Reads the column's cells as text in the grid's current row order. Every cell must hold a
        ' value, since ToString on Nothing throws.
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(Column).Value.ToString).ToList
    End Function

    ''' <summary>Clicks a column header of the grid through the form's own handler.</summary>
    Private Sub Header_Click(ByVal Form As Form, ByVal Grid As DataGridView, ByVal Column As String, ByVal Button As MouseButtons)
        ' Row index -1 is the header row in WinForms cell mouse events. The handler name is built
        ' from the grid's Name, so the handler must be named after the grid.
        UI.Invoke(Form, Grid.Name & "_ColumnHeaderMouseClick", Grid, New DataGridViewCellMouseEventArgs(Grid.Columns(Column).Index, -1, 0, 0, New MouseEventArgs(Button, 1, 0, 0, 0)))
    End Sub

    ''' <summary>Right-clicks a header; Check ticks the filter's tree, then OK.</summary>
    Private Sub Filter(ByVal Form As Form, ByVal Grid As DataGridView, ByVal Column As String, ByVal Check As Action(Of Frm_Filters_DataGridView, TreeView))
        ' Set up ahead of the right-click, since that click is what brings up the filter form this
        ' answers.
        UI.When(Of Frm_Filters_DataGridView)(Sub(f)
                                                 Check(f, UI.Control(Of TreeView)(f, "Tvw_Tables"))
                                                 UI.Invoke(f, "Btn_Ok_Click", Nothing, EventArgs.Empty)
                                             End Sub)
        Header_Click(Form, Grid, Column, MouseButtons.Right)
    End Sub

    Private Function Open_Os(ByVal Main As Frm_Principal) As Frm_Os_Comercial
        Return Program.Open_Menu(Of Frm_Os_Comercial)(Main, "Mnu_Os_Comercial")
    End Function

    <Fact>
    Public Sub Service_Orders_Open_With_Headers_And_Search_Lists_Them_Again()
        ' Three orders cover the cases the grid tells apart: 61001 is open without a consumer
        ' unit, 61002 is open with unit 6101 (inserted first), and 61003 has a closing date.
        Db.Exec("INSERT INTO `falcon_demo`.`un_consumidor` (`id`, `descricao`) VALUES (6101, 'CLIENTE 6')")
        Db.Exec(Os_Insert, 61001, "LIGAÇÃO 6", New Date(2020, 1, 2), DBNull.Value, DBNull.Value)
        Db.Exec(Os_Insert, 61002, "RELIGAÇÃO 6", New Date(2020, 1, 3), DBNull.Value, 6101)
        Db.Exec(Os_Insert, 61003, "CORTE 6", New Date(2020, 1, 4), New Date(2020, 2, 1), DBNull.Value)
        UI.Run(Sub()
                   Dim lfrm As Frm_Os_Comercial = Open_Os(Program.Login())
                   Dim ldwg = UI.Control(Of DataGridView)(lfrm, "Dwg_Os_Fatd")
                   ' Load lists the open orders without a consumer unit.
                   Assert.Contains("61001", Values(ldwg, "os_id"))
                   Assert.DoesNotContain("61002", Values(ldwg, "os_id"))
                   Assert.DoesNotContain("61003", Values(ldwg, "os_id"))
                   Assert.Equal("O.S.", ldwg.Columns("os_id").HeaderText)
                   Assert.Equal("Serviço", ldwg.Columns("os_servico").HeaderText)
                   Assert.Equal("Abertura", ldwg.Columns("os_dt_abertura").HeaderText)

                   ' Search widens the list to every open order, so 61002 with its consumer unit
                   ' now appears, while 61003, which has a closing date, stays out.
                   UI.Field(lfrm, "Tsp_Tools_Bars_Tsb_Search").PerformClick()
                   Assert.Contains("61001", Values(ldwg, "os_id"))
                   Assert.Contains("61002", Values(ldwg, "os_id"))
                   Assert.DoesNotContain("61003", Values(ldwg, "os_id"))
                   ' Headers are expected to survive the reload, and the status bar's row count to
                   ' follow the new list.
                   Assert.Equal("Serviço", ldwg.Columns("os_servico").HeaderText)
                   Assert.Equal(ldwg.RowCount.ToString, UI.Field(lfrm, "Sts_Status_Bars_Tssl_Rows_Count").Text)

                   ' The material requisition button is expected to open Frm_Almox_Saida.
                   UI.Field(lfrm, "Tsp_Tools_Bars_Tsb_Material_Requisition").PerformClick()
                   UI.Pump()
                   Assert.NotNull(UI.Find(Of Frm_Almox_Saida))
               End Sub)
    End Sub

    <Fact>
    Public Sub Service_Orders_Filter_By_Values_And_By_Date_Range()
        ' Four orders across one month and the next: 62001 on the 5th at 10:00, 62004 on the 12th,
        ' 62002 on the 20th at 18:30, and 62003 in the following month. The times check that a
        ' ticked day covers all its hours.
        Db.Exec(Os_Insert, 62001, "FILTRO-X6", New Date(2019, 3, 5, 10, 0, 0), DBNull.Value, DBNull.Value)
        Db.Exec(Os_Insert, 62002, "FILTRO-Y6", New Date(2019, 3, 20, 18, 30, 0), DBNull.Value, DBNull.Value)
        Db.Exec(Os_Insert, 62003, "FILTRO-Z6", New Date(2019, 4, 10), DBNull.Value, DBNull.Value)
        Db.Exec(Os_Insert, 62004, "FILTRO-W6", New Date(2019, 3, 12), DBNull.Value, DBNull.Value)
        UI.Run(Sub()
                   Dim lfrm As Frm_Os_Comercial = Open_Os(Program.Login())
                   Dim ldwg = UI.Control(Of DataGridView)(lfrm, "Dwg_Os_Fatd")

                   Filter(lfrm, ldwg, "os_servico", Sub(f, t)
                                                        For Each lnod As TreeNode In t.Nodes
                                                            ' Every node is set, so any node ticked by default
                                                            ' is cleared. Only X6 and Z6 stay ticked, which
                                                            ' gives 62001 and 62003.
                                                            lnod.Checked = lnod.Text = "FILTRO-X6" OrElse lnod.Text = "FILTRO-Z6"
                                                        Next
                                                    End Sub)
                   ' The ids are sorted before comparing, so the test does not depend on the
                   ' grid's row order.
                   Assert.Equal({"62001", "62003"}, Values(ldwg, "os_id").OrderBy(Function(v) v))

                   ' Reloads the list first, so the orders the value filter hid are back before
                   ' the date filter runs.
                   UI.Field(lfrm, "Tsp_Tools_Bars_Tsb_Search").PerformClick()
                   ' Ticking 5 and 20 March (as a user does: the day ticks its month and year) keeps the range between them.
                   Filter(lfrm, ldwg, "os_dt_abertura", Sub(f, t)
                                                            ' The year is found by its Text, while the month is
                                                            ' looked up by its node key "3". Days are matched by
                                                            ' a two-digit Text such as "05".
                                                            Dim lnod_Month As TreeNode = t.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "2019").Nodes("3")
                                                            For Each lnod As TreeNode In lnod_Month.Nodes
                                                                If lnod.Text = "05" OrElse lnod.Text = "20" Then
                                                                    lnod.Checked = True
                                                                    ' Setting Checked in code raises AfterCheck with
                                                                    ' action Unknown, so the handler is also called with
                                                                    ' ByMouse to act as it would for a user's tick.
                                                                    UI.Invoke(f, "Tvw_Tables_AfterCheck", t, New TreeViewEventArgs(lnod, TreeViewAction.ByMouse))
                                                                End If
                                                            Next
                                                        End Sub)
                   ' The range from the 5th to the 20th takes in 62004 on the 12th and 62002 at
                   ' 18:30 on the last day, and leaves out 62003 in the next month.
                   Assert.Equal({"62001", "62002", "62004"}, Values(ldwg, "os_id").OrderBy(Function(v) v))
               End Sub)
    End Sub

    <Fact>
    Public Sub Service_Orders_Column_Order_Is_Kept_For_The_User()
        Db.Exec(Os_Insert, 63001, "ORDEM 6", New Date(2020, 6, 1), DBNull.Value, DBNull.Value)
        UI.Run(Sub()
                   Dim lfrm_Main As Frm_Principal = Program.Login()
                   Dim lfrm As Frm_Os_Comercial = Open_Os(lfrm_Main)
                   Dim ldwg = UI.Control(Of DataGridView)(lfrm, "Dwg_Os_Fatd")
                   ' As a drag does: the column moves to the left (Mono puts it after the first column).
                   ldwg.Columns("os_dt_abertura").DisplayIndex = 0
                   Dim lstr_Order As String = Order(ldwg)
                   Dim lint_Columns As Integer = ldwg.Columns.Count
                   ' Guards the test: if the move had left the collection order unchanged, the
                   ' later comparison would pass without proving anything.
                   Assert.NotEqual(String.Join(",", ldwg.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name)), lstr_Order)
                   ' Closing the form is what stores the order: one row per column for user 1,
                   ' under this form's and grid's names.
                   UI.Field(lfrm, "Tsp_Tools_Bars_Tsb_Closed").PerformClick()
                   UI.Pump()
                   Assert.Equal(lint_Columns, CInt(Db.Scalar("SELECT COUNT(*) FROM `falcon_demo`.`cnf_user_display_index` WHERE `id_usuario` = 1 AND `formulario` = 'Frm_Os_Comercial' AND `gride` = 'Dwg_Os_Fatd'")))

                   ' A new form opened from the same main form must read the stored order back.
                   lfrm = Open_Os(lfrm_Main)
                   ldwg = UI.Control(Of DataGridView)(lfrm, "Dwg_Os_Fatd")
                   Assert.Equal(lstr_Order, Order(ldwg))
                   ' Header text must still be applied after the stored order is restored.
                   Assert.Equal("Abertura", ldwg.Columns("os_dt_abertura").HeaderText)
               End Sub)
    End Sub

    <Fact>
    Public Sub Header_Left_Click_Sorts_And_Reorders_The_Columns()
        ' The service texts of these two orders sort opposite to their ids, so a sort by id makes
        ' a visible change.
        Db.Exec(Os_Insert, 64001, "SORT-B6", New Date(2020, 7, 1), DBNull.Value, DBNull.Value)
        Db.Exec(Os_Insert, 64002, "SORT-A6", New Date(2020, 7, 2), DBNull.Value, DBNull.Value)
        UI.Run(Sub()
                   Dim lfrm As Frm_Os_Comercial = Open_Os(Program.Login())
                   Dim ldwg = UI.Control(Of DataGridView)(lfrm, "Dwg_Os_Fatd")
                   ' These are the ids as loaded. The expected orders below are built from this
                   ' list by numeric value.
                   Dim lstr_Ids As List(Of String) = Values(ldwg, "os_id")

                   ' The action form's answer is set before the left-click that brings it up.
                   ' Descending comes first, then ascending, so each sort changes the visible
                   ' order.
                   UI.When(Of Frm_Action_DataGridView)(Sub(f) UI.Invoke(f, "Rbt_Sort_Descendent_Click", Nothing, EventArgs.Empty))
                   Header_Click(lfrm, ldwg, "os_id", MouseButtons.Left)
                   Assert.Equal(lstr_Ids.OrderByDescending(Function(v) CLng(v)), Values(ldwg, "os_id"))
                   UI.When(Of Frm_Action_DataGridView)(Sub(f) UI.Invoke(f, "Rbt_Sort_Ascending_Click", Nothing, EventArgs.Empty))
                   Header_Click(lfrm, ldwg, "os_id", MouseButtons.Left)
                   Assert.Equal(lstr_Ids.OrderBy(Function(v) CLng(v)), Values(ldwg, "os_id"))

                   ' Reorder: the column shown third moves up one place.
                   Dim lcol As DataGridViewColumn = ldwg.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DisplayIndex = 2)
                   ' Both answers are set before the single header click that leads through the
                   ' action form into the reorder form.
                   UI.When(Of Frm_Action_DataGridView)(Sub(f) UI.Invoke(f, "Rbt_Reorder_Columns_Click", Nothing, EventArgs.Empty))
                   UI.When(Of Frm_Reorder_DataGridView)(Sub(f)
                                                            Dim ldwg_Order = UI.Control(Of DataGridView)(f, "Dwg_Columns_New_Order")
                                                            ' The reorder list is matched by column Name in its
                                                            ' first cell, and that row is made current so Btn_Up
                                                            ' moves it.
                                                            ldwg_Order.CurrentCell = ldwg_Order.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value = lcol.Name).Cells(0)
                                                            UI.Invoke(f, "Btn_Up_Click", Nothing, EventArgs.Empty)
                                                            UI.Invoke(f, "Btn_Ok_Click", Nothing, EventArgs.Empty)
                                                        End Sub)
                   ' The header clicked here only opens the action form. The column that moves is
                   ' the one picked above.
                   Header_Click(lfrm, ldwg, "os_servico", MouseButtons.Left)
                   ' Shown third means DisplayIndex 2, so one place up gives 1.
                   Assert.Equal(1, lcol.DisplayIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub Warehouse_Materials_Are_Listed_With_Their_Family_And_Filtered()
        ' Two families and three materials: 65001 and 65003 in CABOS-6, and 65002 in POSTES-6.
        Db.Exec("INSERT INTO `almox`.`familia` (`id`, `descricao`) VALUES (6501, 'CABOS-6'), (6502, 'POSTES-6')")
        Db.Exec("INSERT INTO `almox`.`material` (`id`, `descricao`, `unidade`, `id_familia`) VALUES (65001, 'CABO 6A', 'M', 6501), (65002, 'POSTE 6', 'UN', 6502), (65003, 'CABO 6B', 'M', 6501)")
        UI.Run(Sub()
                   Dim lfrm As Frm_Almox_Saida = Program.Open_Menu(Of Frm_Almox_Saida)(Program.Login(), "Mnu_Almox_Saida")
                   Dim ldwg = UI.Control(Of DataGridView)(lfrm, "Dwg_Material_Almox")
                   ' The row is found by id because the grid's row order is not fixed. A missing
                   ' id gives -1, and Rows(-1) throws.
                   Dim lint_Row As Integer = Values(ldwg, "ma_id").IndexOf("65002")
                   Assert.Equal("POSTES-6", ldwg.Rows(lint_Row).Cells("fa_descricao").Value)
                   Assert.Equal("Material", ldwg.Columns("ma_descricao").HeaderText)
                   Assert.Equal("Família", ldwg.Columns("fa_descricao").HeaderText)

                   Filter(lfrm, ldwg, "fa_descricao", Sub(f, t)
                                                          For Each lnod As TreeNode In t.Nodes
                                                              lnod.Checked = lnod.Text = "CABOS-6"
                                                          Next
                                                      End Sub)
                   ' Only the CABOS-6 materials remain.
                   Assert.Equal({"65001", "65003"}, Values(ldwg, "ma_id").OrderBy(Function(v) v))

                   UI.When(Of Frm_Action_DataGridView)(Sub(f) UI.Invoke(f, "Rbt_Sort_Descendent_Click", Nothing, EventArgs.Empty))
                   Header_Click(lfrm, ldwg, "ma_id", MouseButtons.Left)
                   ' The descending sort works on the filtered rows, so only the two cables show,
                   ' highest id first.
                   Assert.Equal({"65003", "65001"}, Values(ldwg, "ma_id"))
               End Sub)
    End Sub

    ''' <summary>Whether the requisition dialog stayed open after its OK (it is then cancelled).</summary>
    Private ibln_Open_After_Ok As Boolean

    ''' <summary>Opens the requisition opener, sets its boxes, clicks its search and answers the dialog with Answer, then OK.</summary>
    Private Function Select_Requisition(ByVal Id As String, ByVal Answer As Action(Of Frm_Seleciona_Saida_Almox)) As Frm_Os_Requisicao_Almox
        ' The preset texts let each test tell whether OK wrote back into the owner or left it
        ' alone.
        Dim lfrm As Frm_Os_Requisicao_Almox = Program.Open_Menu(Of Frm_Os_Requisicao_Almox)(Program.Login(), "Mnu_Os_Requisicao_Almox")
        UI.Control(Of TextBox)(lfrm, "Txt_Id_Saida_Almox").Text = Id
        UI.Control(Of TextBox)(lfrm, "Txt_Ds_Saida_Almox").Text = "ANTERIOR"
        ' The answer is set up before the search button at the end, which brings up the selection
        ' dialog.
        UI.When(Of Frm_Seleciona_Saida_Almox)(Sub(f)
                                                  Answer(f)
                                                  ' OK may show a message box: it runs once this handler is done.
                                                  f.BeginInvoke(New Action(Sub()
                                                                               UI.Control(Of Button)(f, "Btn_Accept").PerformClick()
                                                                               ' A dialog still showing with DialogResult None
                                                                               ' means OK did not close it. xUnit makes a new test
                                                                               ' class instance for each test, so this flag starts
                                                                               ' False every time.
                                                                               ibln_Open_After_Ok = Not f.IsDisposed AndAlso f.DialogResult = DialogResult.None
                                                                               ' Cancel closes the dialog that OK left open.
                                                                               If ibln_Open_After_Ok Then UI.Control(Of Button)(f, "Btn_Cancel").PerformClick()
                                                                           End Sub))
                                              End Sub)
        UI.Control(Of Button)(lfrm, "Btn_Localiza_Saida_Almox").PerformClick()
        Return lfrm
    End Function

    <Fact>
    Public Sub Requisition_Is_Found_By_Its_Code_And_Written_Into_The_Owner()
        ' Requisition 66001 has two detail lines, and the third line belongs to 66002, so a lookup
        ' limited to 66001 shows 2 rows.
        Db.Exec("INSERT INTO `almox`.`saida` (`id`, `descricao`, `dt_requisicao`, `dt_saida`, `ordem`, `sub_ordem`, `tipo_ordem`) VALUES (66001, 'REQ TESTE 6', '2020-05-04', '2020-05-06', 'ORD-6', 'SUB-6', 'T6')")
        Db.Exec("INSERT INTO `almox`.`saida_det` (`id_saida`, `id_material`, `quantidade`) VALUES (66001, 1, 2), (66001, 2, 3), (66002, 1, 4)")
        Dim lstr_Shown As String = ""
        UI.Run(Sub()
                   ' The owner starts at 0, and the id 66001 is typed into the dialog instead.
                   Dim lfrm = Select_Requisition("0", Sub(f)
                                                          UI.Control(Of TextBox)(f, "Txt_Id_Saida_Almox").Text = "66001"
                                                          ' Setting Text in code raises no LostFocus, so the
                                                          ' handler that looks up the typed id is called
                                                          ' directly.
                                                          UI.Invoke(f, "Txt_Id_Saida_Almox_LostFocus", UI.Control(Of TextBox)(f, "Txt_Id_Saida_Almox"), EventArgs.Empty)
                                                          ' Reads the dialog's six boxes and its detail row
                                                          ' count before OK, joined by "|" so one comparison
                                                          ' checks them all.
                                                          lstr_Shown = String.Join("|", {"Txt_Ds_Saida_Almox", "Txt_Data_Requisicao_Almox", "Txt_Data_Saida_Almox", "Txt_Ordem_Saida_Almox", "Txt_Sub_Ordem_Saida_Almox", "Txt_Tipo_Ordem_Saida_Almox"}.Select(Function(n) UI.Control(Of TextBox)(f, n).Text)) &
                                                                       "|" & UI.Control(Of DataGridView)(f, "Dwg_Saida_Det_Almox").RowCount
                                                      End Sub)
                   ' The stored dates come back day first, and the owner then gets both the id and
                   ' the description.
                   Assert.Equal("REQ TESTE 6|04/05/2020|06/05/2020|ORD-6|SUB-6|T6|2", lstr_Shown)
                   Assert.Equal("66001", UI.Control(Of TextBox)(lfrm, "Txt_Id_Saida_Almox").Text)
                   Assert.Equal("REQ TESTE 6", UI.Control(Of TextBox)(lfrm, "Txt_Ds_Saida_Almox").Text)
                   Assert.Empty(UI.Messages)
                   ' OK closed the dialog.
                   Assert.False(ibln_Open_After_Ok)
               End Sub)
    End Sub

    <Fact>
    Public Sub Without_Requisition_Writes_Zero_Into_The_Owner()
        ' Requisition 67001 exists and is preset in the owner, so the reset to 0 and an empty
        ' description is visible.
        Db.Exec("INSERT INTO `almox`.`saida` (`id`, `descricao`, `dt_requisicao`) VALUES (67001, 'REQ SEM 6', '2020-05-04')")
        UI.Run(Sub()
                   ' Ticking Chk_Sem_Saida is the whole answer; no code is typed.
                   Dim lfrm = Select_Requisition("67001", Sub(f) UI.Control(Of CheckBox)(f, "Chk_Sem_Saida").Checked = True)
                   Assert.Equal("0", UI.Control(Of TextBox)(lfrm, "Txt_Id_Saida_Almox").Text)
                   Assert.Equal("", UI.Control(Of TextBox)(lfrm, "Txt_Ds_Saida_Almox").Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Ok_Without_Requisition_Code_Shows_The_Message()
        UI.Run(Sub()
                   ' There is no answer: OK with code 0 is expected to refuse, show its message
                   ' once, and leave the owner's preset values.
                   Dim lfrm = Select_Requisition("0", Sub(f)
                                                      End Sub)
                   Assert.Equal({"Voxê precisa informar uma requisição do almoxarifado!"}, UI.Messages.ToArray)
                   Assert.True(ibln_Open_After_Ok)
                   Assert.Equal("0", UI.Control(Of TextBox)(lfrm, "Txt_Id_Saida_Almox").Text)
                   Assert.Equal("ANTERIOR", UI.Control(Of TextBox)(lfrm, "Txt_Ds_Saida_Almox").Text)
               End Sub)
    End Sub

End Class
