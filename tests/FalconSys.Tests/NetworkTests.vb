Imports Falcon_Sys

''' <summary>Rede: De-Para de unidades transformadoras e transferências entre pontos notáveis.</summary>
Public Class NetworkTests

    ''' <summary>
    ''' Tables and views that carry both the unit's id and a copy of its installation code in
    ''' in_un_transformador; Arrange_Unit gives each one row, and the De-Para test expects every one
    ''' of them to hold the new code afterwards.
    ''' </summary>
    Private Shared ReadOnly Dependents As String() = {"un_consumidor_dlo", "ponto_iluminacao_dlo", "ramal_ligacao_dlo", "segmento_baixa_tensao_dlo", "un_compensador_reativo_dlo", "eq_transformador", "un_seccionador", "eq_seccionador"}

    ''' <summary>Uma unidade transformadora com um registro em cada tabela e view dependente.</summary>
    Private Shared Sub Arrange_Unit(ByVal Id As Integer, ByVal Installation As String)
        ' The unit whose instalacao the De-Para rewrites; Id is reused as the id of every
        ' dependent row, so later checks find each row by the unit's own id.
        Db.Exec("INSERT INTO falcon_demo.un_transformador (id, instalacao) VALUES (?, ?)", Id, Installation)
        ' One row per base table pointing at the unit, so each count the analysis shows for the
        ' unit can be 1 rather than 0.
        For Each lstr_Table As String In {"un_consumidor", "ponto_iluminacao", "ramal_ligacao", "un_compensador_reativo", "segmento_baixa_tensao"}
            Db.Exec("INSERT INTO falcon_demo." & lstr_Table & " (id, id_un_transformador) VALUES (?, ?)", Id, Id)
        Next
        ' Unlike the loop above, these rows also store the installation code, which is the value
        ' the De-Para must replace, e.g. "T7101" becoming "N7101".
        For Each lstr_Table As String In Dependents
            Db.Exec("INSERT INTO falcon_demo." & lstr_Table & " (id, id_un_transformador, in_un_transformador) VALUES (?, ?, ?)", Id, Id, Installation)
        Next
    End Sub

    ''' <summary>
    ''' Logs in anew, opens the screen from its menu item, types the From and To codes (one per
    ''' line, paired by position) and presses Charge, returning the form so the caller can go on to
    ''' Analyze or Process.
    ''' </summary>
    Private Shared Function Open_DePara(ByVal From_Codes As String, ByVal To_Codes As String) As Frm_DePara_Un_Transformador
        Dim lfrm As Frm_DePara_Un_Transformador = Program.Open_Menu(Of Frm_DePara_Un_Transformador)(Program.Login(), "Mnu_DePara_Un_Transformador")
        UI.Control(Of TextBox)(lfrm, "Txt_Filter_Cod_Installer").Text = From_Codes
        UI.Control(Of TextBox)(lfrm, "Txt_Filter_To_Cod_Installer").Text = To_Codes
        ' Charge builds the grid from the two boxes; with an empty From box it shows a message and
        ' loads nothing.
        UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Charge")
        Return lfrm
    End Function

    <Fact>
    Public Sub DePara_Renames_Units_And_Their_Dependents()
        ' Two units give the grid two pairs: the first line pairs T7101 with N7101, the second
        ' pairs t7102 with N7102.
        Arrange_Unit(7101, "T7101")
        Arrange_Unit(7102, "T7102")
        UI.Run(Sub()
                   ' One code a line, as typed under Mono: the lines end in a bare line feed. The database
                   ' finds the second code typed in lower case too, and it keeps its own Para.
                   Dim lfrm As Frm_DePara_Un_Transformador = Open_DePara("T7101" & vbLf & "t7102", "N7101" & vbLf & "N7102")
                   Dim ldgv As DataGridView = UI.Control(Of DataGridView)(lfrm, "Dwg_From_To")
                   ' One grid row per From code that was found.
                   Assert.Equal(2, ldgv.Rows.Count)
                   ' Analyze fills observacao and the count columns of each row; an analysis with
                   ' no rejected row raises no message box.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Analyze")
                   Assert.Empty(UI.Messages)
                   For Each ldgr As DataGridViewRow In ldgv.Rows
                       Assert.Equal("Análise concluída com êxito.", ldgr.Cells("observacao").Value)
                       ' Each count is "1" because Arrange_Unit put exactly one row for the unit
                       ' in each table.
                       For Each lstr_Col As String In {"qtde_pip", "qtde_unc", "qtde_rml", "qtde_sbt", "qtde_eqt", "qtde_uns", "qtde_eqs", "qtde_ucr"}
                           Assert.Equal("1", ldgr.Cells(lstr_Col).Value)
                       Next
                   Next
                   ' Only the messages after the first are compared, so the first message Process
                   ' shows is not pinned here, and the success text must be the only other one.
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Process")
                   Assert.Equal({"Procedimento DE PARA realizado com sucesso!"}, UI.Messages.Skip(1).ToArray)
               End Sub)
        ' The row typed as lower-case "t7102" still renamed unit 7102 to "N7102", in the unit
        ' itself and in every table of Dependents.
        For Each lint_Id As Integer In {7101, 7102}
            Assert.Equal("N" & lint_Id, Db.Scalar("SELECT instalacao FROM falcon_demo.un_transformador WHERE id = ?", lint_Id))
            For Each lstr_Table As String In Dependents
                Assert.Equal("N" & lint_Id, Db.Scalar("SELECT in_un_transformador FROM falcon_demo." & lstr_Table & " WHERE id = ?", lint_Id))
            Next
        Next
        ' MySQL lists scheduled events in information_schema.EVENTS; none whose name starts with
        ' job_tup_from_to_ may be left once Process has finished.
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM information_schema.EVENTS WHERE EVENT_NAME LIKE 'job_tup_from_to_%'")))
    End Sub

    <Fact>
    Public Sub DePara_Analysis_Reports_Same_Old_And_New_Code()
        Arrange_Unit(7201, "T7201")
        UI.Run(Sub()
                   ' The same code on both sides, so the analysis must reject the row.
                   Dim lfrm As Frm_DePara_Un_Transformador = Open_DePara("T7201", "T7201")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Analyze")
                   Assert.Equal("Instalação antiga igual a nova", UI.Control(Of DataGridView)(lfrm, "Dwg_From_To").Rows(0).Cells("observacao").Value)
                   Assert.Equal({"Análise concluída com erros, verifique!"}, UI.Messages.ToArray)
                   ' A failed analysis keeps Process disabled, so nothing can be renamed.
                   Assert.False(UI.Control(Of ToolStrip)(lfrm, "Tsp_Tools_Bars").Items("Tsp_Tools_Bars_Tsb_Process").Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub DePara_Without_Loaded_Data_Shows_Its_Messages()
        Arrange_Unit(7301, "T7301")
        UI.Run(Sub()
                   ' Both boxes empty: the Charge click inside Open_DePara only shows the From-box
                   ' message.
                   Dim lfrm As Frm_DePara_Un_Transformador = Open_DePara("", "")
                   Assert.Equal({"Você precisa informar as instalações no campo (DE) abaixo"}, UI.Messages.ToArray)
                   ' Cleared so the final comparison sees only what the later steps raise.
                   UI.Messages.Clear()
                   UI.Control(Of TextBox)(lfrm, "Txt_Filter_Cod_Installer").Text = "T7301"
                   UI.Control(Of TextBox)(lfrm, "Txt_Filter_To_Cod_Installer").Text = "N7301"
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Charge")
                   Dim ldgv As DataGridView = UI.Control(Of DataGridView)(lfrm, "Dwg_From_To")
                   ' The double-click handler is called by name, as the grid would call it, on the
                   ' first cell; together with Analyze it must raise exactly the two messages
                   ' asserted below, the load request first.
                   UI.Invoke(lfrm, "Dwg_From_To_CellDoubleClick", ldgv, New DataGridViewCellEventArgs(0, 0))
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Analyze")
                   Assert.Equal({"Você precisa carregar os dados!", "Análise concluída com erros, verifique!"}, UI.Messages.ToArray)
               End Sub)
        ' Process was never clicked, so the unit keeps its old code.
        Assert.Equal("T7301", Db.Scalar("SELECT instalacao FROM falcon_demo.un_transformador WHERE id = 7301"))
    End Sub

    ''' <summary>
    ''' Pontos notáveis Id (origem) e Id + 1 (destino), este na ponta de um segmento de baixa tensão
    ''' da subestação, alimentador e unidade transformadora Id, protegida pela seccionadora Id; três
    ''' cargas Id..Id + 2 na origem.
    ''' </summary>
    Private Shared Sub Arrange_Points(ByVal Id As Integer, ByVal Load_Table As String)
        ' One region shared by the three points; each point's sigla is "PN" followed by its id,
        ' e.g. Id 7401 gives PN7401, PN7402 and PN7403.
        Db.Exec("INSERT INTO falcon_demo.regiao (id, sigla, descricao) VALUES (?, 'RG', 'Região')", Id)
        ' In VB, & binds looser than +, so "PN" & Id + 1 is "PN" & (Id + 1), e.g. "PN7402", not
        ' "PN74011".
        Db.Exec("INSERT INTO falcon_demo.ponto_notavel (id, sigla, descricao, id_regiao) VALUES (?, ?, 'Origem', ?), (?, ?, 'Destino', ?), (?, ?, 'Outro', ?)", Id, "PN" & Id, Id, Id + 1, "PN" & Id + 1, Id, Id + 2, "PN" & Id + 2, Id)
        Db.Exec("INSERT INTO falcon_demo.subestacao (id, sigla) VALUES (?, 'SE')", Id)
        Db.Exec("INSERT INTO falcon_demo.alimentador (id, sigla) VALUES (?, 'AL')", Id)
        Db.Exec("INSERT INTO falcon_demo.un_transformador (id, instalacao) VALUES (?, ?)", Id, "T" & Id)
        ' The sectionalizer belongs to unit Id; its code "S" & Id is what the transfer form shows
        ' once the destination is typed.
        Db.Exec("INSERT INTO falcon_demo.un_seccionador (id, instalacao, id_un_transformador) VALUES (?, ?, ?)", Id, "S" & Id, Id)
        ' Two low-voltage segments, ids Id + 1 and Id + 2, each ending at the point with the same
        ' id and carrying substation, feeder and unit Id; a load moved to such a point is expected
        ' to take these three values.
        For lint_Point As Integer = Id + 1 To Id + 2
            Db.Exec("INSERT INTO falcon_demo.segmento_baixa_tensao (id, id_ponto_notavel_1, id_ponto_notavel_2, id_subestacao, id_alimentador, id_un_transformador) VALUES (?, 0, ?, ?, ?, ?)", lint_Point, lint_Point, Id, Id, Id)
        Next
        ' All three loads start at the origin point Id, e.g. loads 7401, 7402 and 7403 at point
        ' 7401.
        For lint_Load As Integer = Id To Id + 2
            Db.Exec("INSERT INTO falcon_demo." & Load_Table & " (id, id_ponto_notavel) VALUES (?, ?)", lint_Load, Id)
        Next
    End Sub

    ''' <summary>Escreve o código do ponto no campo e sai dele, como o usuário.</summary>
    Private Shared Sub Type_Point(ByVal Form As Form, ByVal Group As String, ByVal Id As Integer)
        Dim ltxt As TextBox = UI.Control(Of TextBox)(Form, "Txt_Id_Ponto_Notavel_" & Group)
        ' GotFocus, new text, then LostFocus, in this order, reproduce a user entering the box,
        ' typing and leaving; the filled sigla, region, unit and sectionalizer boxes that the
        ' caller checks come from this sequence.
        UI.Invoke(Form, "Txt_Id_GotFocus", ltxt, EventArgs.Empty)
        ' An Integer assigned to Text through implicit conversion, e.g. 7401 becomes "7401".
        ltxt.Text = Id
        UI.Invoke(Form, "Txt_Id_LostFocus", ltxt, EventArgs.Empty)
        ' Lets queued window messages run before the caller reads the filled boxes.
        UI.Pump()
    End Sub

    ''' <summary>Transfere as cargas Id e Id + 1 (das três da origem Id) para o destino Id + 1.</summary>
    Private Shared Sub Transfer_Two_Of_Three(Of T As Form)(ByVal Id As Integer, ByVal Menu As String, ByVal Grid As String)
        ' Shared by the lighting-point and consumer-unit screens, which use the same control names
        ' and differ only in form type, menu item and grid name.
        UI.Run(Sub()
                   Dim lfrm As T = Program.Open_Menu(Of T)(Program.Login(), Menu)
                   Type_Point(lfrm, "Old", Id)
                   Type_Point(lfrm, "New", Id + 1)
                   Assert.Equal("PN" & Id + 1, UI.Control(Of TextBox)(lfrm, "Txt_Sg_Ponto_Notavel_New").Text)
                   Assert.Equal("RG", UI.Control(Of TextBox)(lfrm, "Txt_Sg_Regiao_New").Text)
                   Assert.Equal("T" & Id, UI.Control(Of TextBox)(lfrm, "Txt_In_Un_Transformador").Text)
                   Assert.Equal("S" & Id, UI.Control(Of TextBox)(lfrm, "Txt_In_Un_Seccionador").Text)
                   Dim ldgv As DataGridView = UI.Control(Of DataGridView)(lfrm, Grid)
                   ' The grid lists the three loads found at the origin point.
                   Assert.Equal(3, ldgv.Rows.Count)
                   ldgv.ClearSelection()
                   For Each ldgr As DataGridViewRow In ldgv.Rows
                       ' Selects the rows whose id is below Id + 2: for Id 7401, loads 7401 and
                       ' 7402 are selected and 7403 is not.
                       ldgr.Selected = CLng(ldgr.Cells("id").Value) < Id + 2
                   Next
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Process")
                   Assert.Equal({"Transferência realizada com sucesso!"}, UI.Messages.ToArray)
                   ' After the transfer the grid keeps only the unselected load.
                   Assert.Equal(1, ldgv.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Transfer_Lighting_Points_To_Another_Notable_Point()
        Arrange_Points(7401, "ponto_iluminacao")
        Transfer_Two_Of_Three(Of Frm_Trf_Pip_Pnt)(7401, "Mnu_Trf_Pip_Pnt", "Dwg_Ponto_Iluminacao")
        ' Both moved lighting points now sit at 7402 and took substation, feeder and unit 7401
        ' from the segment ending at 7402.
        Assert.Equal(2L, CLng(Db.Scalar("SELECT COUNT(*) FROM falcon_demo.ponto_iluminacao WHERE id IN (7401, 7402) AND id_ponto_notavel = 7402 AND id_subestacao = 7401 AND id_alimentador = 7401 AND id_un_transformador = 7401")))
        ' The unselected load stays at the origin.
        Assert.Equal(7401L, CLng(Db.Scalar("SELECT id_ponto_notavel FROM falcon_demo.ponto_iluminacao WHERE id = 7403")))
    End Sub

    <Fact>
    Public Sub Transfer_Consumer_Units_To_Another_Notable_Point()
        Arrange_Points(7501, "un_consumidor")
        Transfer_Two_Of_Three(Of Frm_Trf_Unc_Pnt)(7501, "Mnu_Trf_Unc_Pnt", "Dwg_Un_Consumidor")
        ' Consumer units also take the sectionalizer 7501 of that unit.
        Assert.Equal(2L, CLng(Db.Scalar("SELECT COUNT(*) FROM falcon_demo.un_consumidor WHERE id IN (7501, 7502) AND id_ponto_notavel = 7502 AND id_subestacao = 7501 AND id_alimentador = 7501 AND id_un_seccionador = 7501 AND id_un_transformador = 7501")))
        Assert.Equal(7501L, CLng(Db.Scalar("SELECT id_ponto_notavel FROM falcon_demo.un_consumidor WHERE id = 7503")))
    End Sub

    <Fact>
    Public Sub Transfer_Refuses_Same_Or_Missing_Points()
        ' The ids are ten apart, so the two fixtures' points (7601 to 7603 and 7611 to 7613) do
        ' not collide.
        Arrange_Points(7601, "ponto_iluminacao")
        Arrange_Points(7611, "un_consumidor")
        UI.Run(Sub()
                   Dim lfrm_Main As Frm_Principal = Program.Login()
                   Dim lfrm_Pip As Frm_Trf_Pip_Pnt = Program.Open_Menu(Of Frm_Trf_Pip_Pnt)(lfrm_Main, "Mnu_Trf_Pip_Pnt")
                   Dim lfrm_Unc As Frm_Trf_Unc_Pnt = Program.Open_Menu(Of Frm_Trf_Unc_Pnt)(lfrm_Main, "Mnu_Trf_Unc_Pnt")
                   ' Each form gets three Process clicks: with no points typed, with the same
                   ' point on both sides, and with destination 7699, for which no point was
                   ' arranged; each click must be refused with its own message.
                   For Each lfrm As Form In {lfrm_Pip, lfrm_Unc}
                       Dim lint_Id As Integer = IIf(lfrm Is lfrm_Pip, 7601, 7611)
                       UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Process")
                       Type_Point(lfrm, "Old", lint_Id)
                       Type_Point(lfrm, "New", lint_Id)
                       UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Process")
                       Type_Point(lfrm, "New", 7699)
                       UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Process")
                   Next
                   ' The lighting form's three messages come first, then the consumer form's; the
                   ' two forms word the same-point refusal differently.
                   Assert.Equal({"O ponto notável origem ou destinho não foram informados!",
                                 "O ponto notável origem é obrigatório ser diferente do ponto notável destino!",
                                 "O ponto notável destino não está cadastrado!",
                                 "O ponto notável origem ou destinho não foram informados!",
                                 "O ponto notável de destino é obrigatório ser diferente do ponto notável de origem!",
                                 "O ponto notável destino não está cadastrado!"}, UI.Messages.ToArray)
               End Sub)
        ' No lighting load left point 7601, so none of the refusals moved anything.
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM falcon_demo.ponto_iluminacao WHERE id_ponto_notavel <> 7601 AND id BETWEEN 7601 AND 7603")))
    End Sub

    <Fact>
    Public Sub F3_And_A_Second_Destination_Search_Fill_The_Destination()
        Arrange_Points(7701, "un_consumidor")
        UI.Run(Sub()
                   Dim lfrm As Frm_Trf_Unc_Pnt = Program.Open_Menu(Of Frm_Trf_Unc_Pnt)(Program.Login(), "Mnu_Trf_Unc_Pnt")
                   Dim ltxt_New As TextBox = UI.Control(Of TextBox)(lfrm, "Txt_Id_Ponto_Notavel_New")
                   Dim lbtn_New As Button = UI.Control(Of Button)(lfrm, "Btn_Localiza_Ponto_Notavel_New")
                   ' A escolha na pesquisa volta ao formulário pelo método e parâmetro que a pesquisa recebeu.
                   Dim lint_Pick As Integer = 0
                   ' Stands in for a user choosing lint_Pick in the search form, then resets
                   ' lint_Pick to 0 once the call-back has run; that 0 is the signal the waiting
                   ' loops below look for.
                   Dim lact_Pick As Action(Of Falcon_Sup.Frm_Pesquisa_Simples) =
                       Sub(f)
                           Assert.Equal("vw_ponto_notavel", f.P2_Table_Name)
                           Dim lfrm_Owner As Form = f.Owner
                           ' The owner is read before Close so the call-back still has its target.
                           f.Close()
                           CallByName(lfrm_Owner, f.P1_Origin_Method, CallType.Method, lint_Pick, f.P11_Return_Second_Parameter)
                           lint_Pick = 0
                       End Sub
                   lint_Pick = 7702
                   ' Armed before F3 is pressed, so the handler is ready when the search form
                   ' opens; lint_Pick already holds 7702.
                   UI.When(lact_Pick)
                   ' F3 in the destination box opens the point search.
                   UI.Invoke(lfrm, "Txt_Id_KeyDown", ltxt_New, New KeyEventArgs(Keys.F3))
                   ' Waits at most 30 pumps for the handler to set lint_Pick back to 0.
                   For lint_Wait As Integer = 1 To 30
                       If lint_Pick = 0 Then Exit For
                       UI.Pump()
                   Next
                   Assert.Equal("7702", ltxt_New.Text)
                   Assert.Equal("PN7702", UI.Control(Of TextBox)(lfrm, "Txt_Sg_Ponto_Notavel_New").Text)
                   ' Substation 7701 comes from the segment that ends at the chosen point 7702.
                   Assert.Equal("7701", UI.Control(Of TextBox)(lfrm, "Txt_Id_Subestacao").Text)
                   lint_Pick = 7703
                   UI.When(lact_Pick)
                   ' The second search opens from the button instead of F3, and picks 7703.
                   lbtn_New.PerformClick()
                   For lint_Wait As Integer = 1 To 30
                       If lint_Pick = 0 Then Exit For
                       UI.Pump()
                   Next
                   Assert.Equal("7703", ltxt_New.Text)
                   Assert.Equal("PN7703", UI.Control(Of TextBox)(lfrm, "Txt_Sg_Ponto_Notavel_New").Text)
                   ' The origin box was never typed in and reads "0".
                   Assert.Equal("0", UI.Control(Of TextBox)(lfrm, "Txt_Id_Ponto_Notavel_Old").Text)
                   Assert.Equal("Btn_Localiza_Ponto_Notavel_New", lbtn_New.Name)
               End Sub)
    End Sub

End Class
