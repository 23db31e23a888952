Imports Falcon_Sys

''' <summary>Conductor segments (displace, divide, join, filter) and the technical-report check.</summary>
Public Class SegmentTests

    ''' <summary>A segment of the table running from point P1 to point P2.</summary>
    Private Shared Sub Add_Segment(ByVal Table As String, ByVal Id As Integer, ByVal P1 As Integer, ByVal P2 As Integer, Optional ByVal Length As Double = 10, Optional ByVal Phase As Integer = 0, Optional ByVal Conductor As Integer = 0)
        ' Every segment gets the same coordinates, first node (1, 2) and second (11, 22), with
        ' Length stored as both vl_comprimento and vl_total_comprimento; Phase and Conductor
        ' default to 0.
        Db.Exec("INSERT INTO `falcon_demo`.`" & Table & "` (`id`, `id_ponto_notavel_1`, `id_ponto_notavel_2`, `f_nox`, `f_noy`, `s_nox`, `s_noy`, `id_tipo_fase_conexao`, `id_segmento_condutor`, `vl_comprimento`, `vl_total_comprimento`, `vl_comprimento_extra`, `vl_total_kg_fase`, `vl_total_kg_neutro`) VALUES (?, ?, ?, 1, 2, 11, 22, ?, ?, ?, ?, 1, 2, 3)",
                Id, P1, P2, Phase, Conductor, Length, Length)
    End Sub

    Private Shared Sub Add_Points(ParamArray Ids As Integer())
        For Each lint_Id As Integer In Ids
            ' Points without a region, each with sigla "PN" plus its id, e.g. PN8201.
            Db.Exec("INSERT INTO `falcon_demo`.`ponto_notavel` (`id`, `sigla`, `descricao`) VALUES (?, ?, 'Ponto de teste')", lint_Id, "PN" & lint_Id)
        Next
    End Sub

    ''' <summary>Opens the segment screen of the menu item and selects the rows of the given ids.</summary>
    Private Shared Function Open_Segments(ByVal Item As String, ParamArray Ids As Integer()) As Frm_Segmento_Condutor
        ' Logs in, opens the screen of the given menu item and leaves exactly the rows of Ids
        ' selected; with no Ids nothing is selected.
        Dim lfrm As Frm_Segmento_Condutor = Program.Open_Menu(Of Frm_Segmento_Condutor)(Program.Login(), Item)
        Dim ldwg As DataGridView = UI.Control(Of DataGridView)(lfrm, "Dwg_Segmento")
        ldwg.ClearSelection()
        ' Moving CurrentCell to each matching row makes the last of them current, so the form's
        ' detail boxes show it (Txt_Id reads "8101" in the displacement test).
        For Each ldgr As DataGridViewRow In ldwg.Rows
            If Ids.Contains(CInt(ldgr.Cells("id").Value)) Then
                ldwg.CurrentCell = ldgr.Cells("id")
                ldgr.Selected = True
            End If
        Next
        ' Setting CurrentCell can change the selection, so this second pass marks exactly the rows
        ' of Ids again.
        For Each ldgr As DataGridViewRow In ldwg.Rows
            ldgr.Selected = Ids.Contains(CInt(ldgr.Cells("id").Value))
        Next
        Return lfrm
    End Function

    ' Clicks the buttons once the When handler is done, so the message boxes they show get answered.
    Private Shared Sub Click_Later(ByVal Form As Form, ParamArray Buttons As String())
        ' Queued through BeginInvoke, the clicks run in the order given, e.g. Btn_Accept and then
        ' Btn_Cancel.
        Form.BeginInvoke(New Action(Sub()
                                        For Each lstr_Button As String In Buttons
                                            UI.Control(Of Button)(Form, lstr_Button).PerformClick()
                                        Next
                                    End Sub))
    End Sub

    ''' <summary>
    ''' Table and column are spliced into the SQL text; only the id is passed as a parameter.
    ''' </summary>
    Private Shared Function Segment_Value(ByVal Table As String, ByVal Id As Integer, ByVal Column As String) As Object
        Return Db.Scalar("SELECT `" & Column & "` FROM `falcon_demo`.`" & Table & "` WHERE `id` = ?", Id)
    End Function

    <Fact>
    Public Sub Displace_Segment_By_The_Step_And_Save()
        ' No notable points are needed to displace a segment.
        Add_Segment("segmento_media_tensao", 8101, 8101, 8102)
        UI.Run(Sub()
                   Dim lfrm As Frm_Segmento_Condutor = Open_Segments("Mnu_Segmento_Media_Tensao", 8101)
                   Assert.Equal("8101", UI.Control(Of TextBox)(lfrm, "Txt_Id").Text)
                   ' Two steps added and one subtracted: every coordinate moves by 0.050.
                   UI.When(Of Frm_Displacement_Segment)(Sub(f)
                                                            UI.Control(Of Button)(f, "Btn_Add").PerformClick()
                                                            UI.Control(Of Button)(f, "Btn_Add").PerformClick()
                                                            UI.Control(Of Button)(f, "Btn_Sub").PerformClick()
                                                            UI.Click(f, "Tsp_Tools_Bars_Tsb_Confirm")
                                                        End Sub)
                   ' Opens the displacement dialog that the handler above answers.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Displacement")
                   ' f_nox goes from 1 to 1 + 0.05 = 1.05; both values are rounded to three
                   ' decimals before they are compared.
                   Assert.Equal(1.05, CDbl(UI.Control(Of TextBox)(lfrm, "Txt_F_Nox").Text), 3)
                   ' Nothing reaches the table until Save.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
               End Sub)
        ' All four coordinates moved by the same 0.05: (1, 2, 11, 22) became (1.05, 2.05, 11.05,
        ' 22.05).
        Assert.Equal({1.05, 2.05, 11.05, 22.05}, {"f_nox", "f_noy", "s_nox", "s_noy"}.Select(Function(c) CDbl(Segment_Value("segmento_media_tensao", 8101, c))).ToArray)
    End Sub

    <Fact>
    Public Sub Divide_Segment_At_A_Notable_Point()
        ' 8201 and 8202 are the segment's ends; 8203 is the free point that divides it.
        Add_Points(8201, 8202, 8203)
        Add_Segment("segmento_media_tensao", 8201, 8201, 8202, 10)
        UI.Run(Sub()
                   Dim lfrm As Frm_Segmento_Condutor = Open_Segments("Mnu_Segmento_Media_Tensao", 8201)
                   UI.When(Of Frm_Divide_Segment_Notable_Point)(Sub(f)
                                                                    UI.Control(Of TextBox)(f, "Txt_Id_Ponto_Notavel").Text = "8203"
                                                                    Click_Later(f, "Btn_Accept")
                                                                End Sub)
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Divide")
                   ' The confirmation question is recorded in UI.Messages before the success text.
                   Assert.Equal({"Confirma a divisão do segmento de rede?", "Divisão de segmento condutor realizada com sucesso."}, UI.Messages.ToArray)
               End Sub)
        ' The segment now ends at the point, and a new one runs from the point to the old end.
        Assert.Equal(8203L, Segment_Value("segmento_media_tensao", 8201, "id_ponto_notavel_2"))
        ' Its length went from 10 to 5.0.
        Assert.Equal(5.0, CDbl(Segment_Value("segmento_media_tensao", 8201, "vl_comprimento")))
        ' The new segment starts at 8203 and carries the old end 8202.
        Assert.Equal(8202L, Db.Scalar("SELECT `id_ponto_notavel_2` FROM `falcon_demo`.`segmento_media_tensao` WHERE `id_ponto_notavel_1` = 8203"))
    End Sub

    <Fact>
    Public Sub Divide_Refuses_An_Unknown_Point_And_A_Point_Already_On_A_Segment()
        ' Only the segment's two end points exist, so every registered point is already on it.
        Add_Points(8211, 8212)
        Add_Segment("segmento_baixa_tensao", 8211, 8211, 8212)
        UI.Run(Sub()
                   Dim lfrm As Frm_Segmento_Condutor = Open_Segments("Mnu_Segmento_Baixa_Tensao", 8211)
                   ' First an empty point, then 8212, an end of segment 8211; in each round Cancel
                   ' is queued after Accept to leave the dialog.
                   For Each lstr_Point As String In {"", "8212"}
                       UI.When(Of Frm_Divide_Segment_Notable_Point)(Sub(f)
                                                                        UI.Control(Of TextBox)(f, "Txt_Id_Ponto_Notavel").Text = lstr_Point
                                                                        Click_Later(f, "Btn_Accept", "Btn_Cancel")
                                                                    End Sub)
                       UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Divide")
                   Next
                   ' The empty text is refused before any confirmation; 8212 is confirmed and then
                   ' refused with the business-rule message from Mod_Business_Rules.
                   Assert.Equal({"Você precisa informar um ponto notável válido!", "Confirma a divisão do segmento de rede?", Falcon_Dic.Mod_Business_Rules.Message_Notable_Point_Not_Segment_Low_Voltage}, UI.Messages.ToArray)
               End Sub)
        ' Still only the original segment: nothing was divided.
        Assert.Equal(1L, Db.Scalar("SELECT COUNT(*) FROM `falcon_demo`.`segmento_baixa_tensao` WHERE `id_ponto_notavel_1` IN (8211, 8212)"))
    End Sub

    <Theory>
    <InlineData("segmento_media_tensao", "Mnu_Segmento_Media_Tensao")>
    <InlineData("segmento_baixa_tensao", "Mnu_Segmento_Baixa_Tensao")>
    Public Sub Join_Two_Segments_That_Share_A_Point(ByVal Table As String, ByVal Item As String)
        ' 8302 runs 8301 -> 8302, (10,20)-(30,40), and 8301 runs 8302 -> 8303, (30,40)-(50,60): the shared point is 8302.
        Add_Segment(Table, 8301, 8302, 8303, 12.5)
        ' Lengths 12.5 and 7.5, so the joined segment should measure 20.
        Add_Segment(Table, 8302, 8301, 8302, 7.5)
        ' MySQL's IF picks per row: 8302 gets (10,20)-(30,40) and 8301 gets (30,40)-(50,60).
        Db.Exec("UPDATE `falcon_demo`.`" & Table & "` SET `f_nox` = IF(`id` = 8302, 10, 30), `f_noy` = IF(`id` = 8302, 20, 40), `s_nox` = IF(`id` = 8302, 30, 50), `s_noy` = IF(`id` = 8302, 40, 60) WHERE `id` IN (8301, 8302)")
        Dim lstr_Total As String = ""
        UI.Run(Sub()
                   ' Both segments are selected, which is what Join works on.
                   Dim lfrm As Frm_Segmento_Condutor = Open_Segments(Item, 8301, 8302)
                   UI.When(Of Frm_Join_Segment_Notable_Point)(Sub(f)
                                                                  ' Reads the length the dialog proposes before it is
                                                                  ' accepted: 12.5 + 7.5 = 20.
                                                                  lstr_Total = UI.Control(Of TextBox)(f, "Txt_Vl_Comprimento").Text
                                                                  Click_Later(f, "Btn_Accept")
                                                              End Sub)
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Join")
                   Assert.Equal({"União do segmento condutor realizado com sucesso!"}, UI.Messages.ToArray)
               End Sub)
        ' Checked after UI.Run, since lstr_Total was captured inside the dialog's handler.
        Assert.Equal(20.0, CDbl(lstr_Total))
        ' One of the two rows is gone; the other holds the joined segment.
        Assert.Equal(1L, Db.Scalar("SELECT COUNT(*) FROM `falcon_demo`.`" & Table & "` WHERE `id` IN (8301, 8302)"))
        ' The joined segment runs from 8301, the free end of 8302, to 8303, the free end of 8301,
        ' and spans the outer nodes (10,20)-(50,60); MySQL renders the values with three decimals.
        Assert.Equal("8301-8303-20.000 (10.000,20.000)-(50.000,60.000)", Db.Scalar("SELECT CONCAT(`id_ponto_notavel_1`, '-', `id_ponto_notavel_2`, '-', `vl_comprimento`, ' (', `f_nox`, ',', `f_noy`, ')-(', `s_nox`, ',', `s_noy`, ')') FROM `falcon_demo`.`" & Table & "` WHERE `id` IN (8301, 8302)"))
    End Sub

    <Fact>
    Public Sub Join_Warns_When_Phasing_Or_Conductor_Differ()
        ' Two different phasings and two different conductors for the two segments below.
        Db.Exec("INSERT INTO `falcon_demo`.`tipo_fase_conexao` (`id`, `sigla`, `descricao`) VALUES (8401, 'AB', 'Fases AB'), (8402, 'ABC', 'Fases ABC')")
        Db.Exec("INSERT INTO `falcon_demo`.`segmento_condutor` (`id`, `sigla`, `descricao`) VALUES (8401, 'C1', 'Cobre'), (8402, 'A1', 'Alumínio')")
        ' Segment 8401 (8402 to 8403) and segment 8402 (8401 to 8402) share point 8402 but differ
        ' in both phasing and conductor.
        Add_Segment("segmento_baixa_tensao", 8401, 8402, 8403, 5, 8401, 8401)
        Add_Segment("segmento_baixa_tensao", 8402, 8401, 8402, 5, 8402, 8402)
        UI.Run(Sub()
                   Dim lfrm As Frm_Segmento_Condutor = Open_Segments("Mnu_Segmento_Baixa_Tensao", 8401, 8402)
                   ' The warnings come from the dialog's Load (visible already under Mono), so it is
                   ' cancelled only once both were answered.
                   Dim ltmr As New Timer With {.Interval = 100}
                   ' Polls every 100 ms until both warnings are recorded and the join dialog can
                   ' be found, then stops itself before clicking Cancel, so the click happens only
                   ' once.
                   AddHandler ltmr.Tick, Sub()
                                             Dim lfrm_Join As Frm_Join_Segment_Notable_Point = UI.Find(Of Frm_Join_Segment_Notable_Point)()
                                             If UI.Messages.Count < 2 OrElse lfrm_Join Is Nothing Then Exit Sub
                                             ltmr.Stop()
                                             UI.Control(Of Button)(lfrm_Join, "Btn_Cancel").PerformClick()
                                         End Sub
                   ltmr.Start()
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Join")
                   ' The phasing warning comes before the conductor warning.
                   Assert.Equal({"Existe uma incompatibilidade do faseamento!", "Existe uma incompatibilidade do tipo de condutor!"}, UI.Messages.ToArray)
               End Sub)
        ' The join was cancelled, so both segments remain.
        Assert.Equal(2L, Db.Scalar("SELECT COUNT(*) FROM `falcon_demo`.`segmento_baixa_tensao` WHERE `id` IN (8401, 8402)"))
    End Sub

    <Fact>
    Public Sub Filter_The_Segment_List_By_Phasing()
        ' Phasings 8501 and 8502, one per segment.
        Db.Exec("INSERT INTO `falcon_demo`.`tipo_fase_conexao` (`id`, `sigla`, `descricao`) VALUES (8501, 'AN', 'Fase A'), (8502, 'BN', 'Fase B')")
        Add_Segment("segmento_media_tensao", 8501, 8501, 8502, 1, 8501)
        Add_Segment("segmento_media_tensao", 8502, 8502, 8503, 1, 8502)
        UI.Run(Sub()
                   ' No ids, so nothing is selected; only the list is filtered.
                   Dim lfrm As Frm_Segmento_Condutor = Open_Segments("Mnu_Segmento_Media_Tensao")
                   ' The first Filter click below is cancelled and the second confirmed; the test
                   ' relies on the two handlers serving the clicks in the order they were
                   ' registered.
                   UI.When(Of Frm_Filters_Result)(Sub(f)
                                                      UI.Click(f, "Tsp_Tools_Bars_Tsb_Cancel")
                                                  End Sub)
                   UI.When(Of Frm_Filters_Result)(Sub(f)
                                                      ' Unticks every phasing, then ticks only the row
                                                      ' whose second cell holds 8501; the first cell is
                                                      ' the tick box.
                                                      CType(UI.Control(Of ToolStrip)(f, "Tsp_Tools_Bars_Select").Items("Tsp_Tools_Bars_Select_Tsb_All_Unchecked"), ToolStripButton).PerformClick()
                                                      For Each ldgr As DataGridViewRow In UI.Control(Of DataGridView)(f, "Dwg_Filtres").Rows
                                                          If CInt(ldgr.Cells(1).Value) = 8501 Then ldgr.Cells(0).Value = True
                                                      Next
                                                      UI.Click(f, "Tsp_Tools_Bars_Tsb_Confirm")
                                                  End Sub)
                   Dim ldwg As DataGridView = UI.Control(Of DataGridView)(lfrm, "Dwg_Segmento")
                   ' Cancel leaves the list as it was; Confirma keeps only the ticked phasing.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Filter")
                   ' After Cancel, segment 8502 is still listed.
                   Assert.Contains(ldwg.Rows.Cast(Of DataGridViewRow), Function(r) CInt(r.Cells("id").Value) = 8502)
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Filter")
                   ' Only segment 8501 is left.
                   Assert.Equal({8501}, ldwg.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("id").Value)).ToArray)
                   ' The status bar's first item counts the listed segments.
                   Assert.Equal("1 Segmento(s)", CType(lfrm.Controls.Find("Sts_Status_Bars", True).First, StatusStrip).Items(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Notable_Point_Displacement_Opens_From_The_Menu_And_Closes_With_Fechar()
        UI.Run(Sub()
                   ' Opening the screen from the menu gives a visible form owned by the main form.
                   Dim lfrm As Frm_Displacement_Notable_Point = Program.Open_Menu(Of Frm_Displacement_Notable_Point)(Program.Login(), "Mnu_Displacement_Notable_Point")
                   Assert.True(lfrm.Visible)
                   Assert.Same(Application.OpenForms("Frm_Principal"), lfrm.Owner)
                   ' The close button disposes the form rather than hiding it.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Closed")
                   Assert.True(lfrm.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub Technical_Report_Loads_Analyses_And_Shows_A_Table()
        ' Prefix shared by the two inserts below; every movement belongs to record 8601.
        Dim lstr_Insert As String = "INSERT INTO `falcon_demo`.`ramal_ligacao_laudo_dmv` (`id_ramal_ligacao_laudo_dmv`, `dt_movimento`, `id_tipo_eq_movimento`, `id_tipo_situacao_dmv`, `id_laudo`, `id_laudo_almox`, `ctrl_par`) VALUES "
        ' The record 8601 that the movements belong to.
        Db.Exec("INSERT INTO `falcon_demo`.`ramal_ligacao_laudo` (`id`, `id_material_almox`) VALUES (8601, 57)")
        ' Three movements inside the period, each of type 2 in situation 1: one with id_laudo, one
        ' with id_laudo_almox and one with ctrl_par 1.
        Db.Exec(lstr_Insert & "(8601, '2025-03-02 00:00:00', 2, 1, 1, NULL, 0), (8601, '2025-03-03 00:00:00', 2, 1, NULL, 9, 0), (8601, '2025-03-04 00:00:00', 2, 1, NULL, NULL, 1)")
        ' Outside the period, a movement of type 1 and a record in situation 2 are not counted.
        Db.Exec(lstr_Insert & "(8601, '2025-04-02 00:00:00', 2, 1, 1, 1, 1), (8601, '2025-03-02 00:00:00', 1, 1, 1, 1, 1), (8601, '2025-03-02 00:00:00', 2, 2, 1, 1, 1)")
        UI.Run(Sub()
                   Dim lfrm As Frm_Valid_Technical_Opinion = Program.Open_Menu(Of Frm_Valid_Technical_Opinion)(Program.Login(), "Mnu_Valid_Technical_Opinion")
                   ' The menu presets the period from the server's date.
                   Assert.Equal(CDate(Db.Scalar("SELECT CURDATE()")), lfrm.Date_Start.Date)
                   ' The period is moved to cover the three counted movements and to leave out the
                   ' one outside it.
                   lfrm.Date_Start = #3/1/2025#
                   lfrm.Date_Finish = #3/5/2025#
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Charge")
                   Dim ldwg As DataGridView = UI.Control(Of DataGridView)(lfrm, "Dwg_Tables_Dmv")
                   ' Eight tables are listed.
                   Assert.Equal(8, ldwg.RowCount)
                   Dim ldgr As DataGridViewRow = ldwg.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("table_name").Value = "ramal_ligacao_laudo_dmv")
                   ' The three in-period movements give qtde_registro 3, and the other counts are
                   ' 1 each, matching the one movement with id_laudo, the one with id_laudo_almox
                   ' and the one with ctrl_par 1.
                   Assert.Equal({"Laudo de Ramal de Ligação", "3", "1", "1", "1"}, {"table_dmv", "qtde_registro", "qtde_laudados", "qtde_laudos_almox", "qtde_com_problema"}.Select(Function(c) ldgr.Cells(c).Value.ToString).ToArray)

                   ' An analysis with no errors shows no message, marks every row with tooltip "A"
                   ' in column S and enables Process.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Analyze")
                   Assert.Empty(UI.Messages)
                   Assert.All(ldwg.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal("A", r.Cells("S").ToolTipText))
                   Assert.True(UI.Control(Of ToolStrip)(lfrm, "Tsp_Tools_Bars").Items("Tsp_Tools_Bars_Tsb_Process").Enabled)

                   ' The row becomes current before its double-click handler is called by name
                   ' with column 1 and the row's index.
                   ldwg.CurrentCell = ldgr.Cells("table_name")
                   UI.Invoke(lfrm, "Dwg_Tables_Dmv_CellDoubleClick", ldwg, New DataGridViewCellEventArgs(1, ldgr.Index))
                   UI.Pump()
                   Dim lfrm_View As Frm_View_Valid_Technical_Opinion = UI.Find(Of Frm_View_Valid_Technical_Opinion)()
                   Dim ldwg_View As DataGridView = UI.Control(Of DataGridView)(lfrm_View, "Dwg_ramal_ligacao_laudo_dmv")
                   Assert.True(ldwg_View.Visible)
                   ' The view lists five rows, more than the three counted in the summary.
                   Assert.Equal(5, ldwg_View.RowCount)

                   ' A table the analysis cannot read makes it end with errors, and Process stays off.
                   Db.Exec("ALTER TABLE `falcon_demo`.`ramal_ligacao_laudo_dmv` CHANGE `id_seq_fatd` `id_seq_fatura` BIGINT NULL")
                   ' Finally renames the column back even if Analyze throws, so later tests see
                   ' the table as it was arranged.
                   Try
                       UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Analyze")
                   Finally
                       Db.Exec("ALTER TABLE `falcon_demo`.`ramal_ligacao_laudo_dmv` CHANGE `id_seq_fatura` `id_seq_fatd` BIGINT NULL")
                   End Try
                   ' Only the last message is checked.
                   Assert.Equal("Análise concluída com erros, verifique!", UI.Messages.Last)
                   Assert.False(UI.Control(Of ToolStrip)(lfrm, "Tsp_Tools_Bars").Items("Tsp_Tools_Bars_Tsb_Process").Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Technical_Report_Counts_And_Shows_A_Movement_Of_Today_After_Midnight()
        ' dt_movimento is today at 10:00, a time after midnight, built from the server's date.
        Db.Exec("INSERT INTO `falcon_demo`.`ramal_ligacao_laudo_dmv` (`id_ramal_ligacao_laudo_dmv`, `dt_movimento`, `id_tipo_eq_movimento`, `id_tipo_situacao_dmv`) VALUES (8611, CONCAT(CURDATE(), ' 10:00:00'), 2, 1)")
        UI.Run(Sub()
                   Dim lfrm As Frm_Valid_Technical_Opinion = Program.Open_Menu(Of Frm_Valid_Technical_Opinion)(Program.Login(), "Mnu_Valid_Technical_Opinion")
                   ' No period is set: the one the menu preset from the server's date is used.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Charge")
                   Dim ldwg As DataGridView = UI.Control(Of DataGridView)(lfrm, "Dwg_Tables_Dmv")
                   Dim ldgr As DataGridViewRow = ldwg.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("table_name").Value = "ramal_ligacao_laudo_dmv")
                   ' The movement counts, so the preset period reaches past midnight of today.
                   Assert.Equal("1", ldgr.Cells("qtde_registro").Value.ToString)
                   ldwg.CurrentCell = ldgr.Cells("table_name")
                   UI.Invoke(lfrm, "Dwg_Tables_Dmv_CellDoubleClick", ldwg, New DataGridViewCellEventArgs(1, ldgr.Index))
                   UI.Pump()
                   ' The view shows that same single movement.
                   Assert.Equal(1, UI.Control(Of DataGridView)(UI.Find(Of Frm_View_Valid_Technical_Opinion)(), "Dwg_ramal_ligacao_laudo_dmv").RowCount)
               End Sub)
    End Sub

End Class
