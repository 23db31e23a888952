Imports Falcon_Sys
Imports NPOI.HSSF.UserModel

''' <summary>Company record (Frm_Empresa), error log (Frm_Erros) and system parameters (Frm_Settings_Parameters).</summary>
Public Class CompanyErrorParametersTests

#Region "Helpers"

    ''' <summary>Clicks an item of a form's context menu (a Friend WithEvents member).</summary>
    Private Shared Sub Menu(ByVal Form As Form, ByVal Item As String)
        ' The item is looked up as a field of the form by its member name and clicked through
        ' PerformClick, so the context menu itself never has to be opened on screen; a name that
        ' is missing or not a ToolStripItem fails here rather than later in the test.
        CType(UI.Field(Form, Item), ToolStripItem).PerformClick()
        UI.Pump()
    End Sub

    ''' <summary>A one-colour PNG file.</summary>
    Private Shared Function Png(ByVal Colour As Color) As String
        ' The file name comes from Color.Name, so Color.Red gives falcon_logo_Red.png in the temp
        ' folder; each colour gets its own file, and a later call with the same colour overwrites
        ' it.
        Dim lstr_File As String = IO.Path.Combine(IO.Path.GetTempPath(), "falcon_logo_" & Colour.Name & ".png")
        ' An 8 by 6 bitmap is enough, because the company test only reads pixel (1, 1) back, which
        ' lies inside it.
        Using lbmp As New Bitmap(8, 6)
            Using lgrp As Graphics = Graphics.FromImage(lbmp)
                lgrp.Clear(Colour)
            End Using
            ' The save comes after the Graphics block has ended, so the Clear is finished. PNG is
            ' lossless, so the colour read back can match Color.ToArgb exactly.
            lbmp.Save(lstr_File, Imaging.ImageFormat.Png)
        End Using
        Return lstr_File
    End Function

    ''' <summary>
    ''' Returns the first grid row whose "nome" cell text equals Name, or Nothing when no row
    ''' matches; the delete test relies on that Nothing to prove the row left the grid.
    ''' </summary>
    Private Shared Function Row(ByVal Grid As DataGridView, ByVal Name As String) As DataGridViewRow
        Return Grid.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) r.Cells("nome").Value.ToString = Name)
    End Function

    ''' <summary>
    ''' The selection is cleared first so that exactly the named row is selected before a
    ''' context-menu action runs. When no row has that name, Row returns Nothing and setting
    ''' Selected throws, which stops the test at that point.
    ''' </summary>
    Private Shared Sub Choose(ByVal Grid As DataGridView, ByVal Name As String)
        Grid.ClearSelection()
        Row(Grid, Name).Selected = True
    End Sub

    ''' <summary>Opens the parameter editor through the menu item and fills it with Fill, saves and closes it.</summary>
    Private Shared Sub Edit(ByVal Form As Frm_Settings_Parameters, ByVal Item As String, ByVal Fill As Action(Of Frm_Settings_Parameters_Edit))
        ' The Fill, save and close steps are handed over before Menu clicks the item that opens
        ' the editor. Every edit in these tests therefore runs in the same order: fill the
        ' controls, click Salvar, then click Fechar.
        UI.When(Of Frm_Settings_Parameters_Edit)(Sub(f)
                                                      Fill(f)
                                                      UI.Click(f, "Tsp_Barra_Opcoes_Tsb_Salvar")
                                                      UI.Click(f, "Tsp_Barra_Opcoes_Tsb_Fechar")
                                                  End Sub)
        ' The menu click comes last because it is the step that brings up
        ' Frm_Settings_Parameters_Edit.
        Menu(Form, Item)
    End Sub

    ''' <summary>
    ''' The column name is pasted into the SQL between backquotes, because an identifier cannot be a
    ''' parameter; the parameter name goes in as the ? parameter instead. ExecuteScalar gives
    ''' Nothing when no row matches, and the delete check uses that.
    ''' </summary>
    Private Shared Function Param(ByVal Name As String, ByVal Column As String) As Object
        Return Db.Scalar("SELECT `" & Column & "` FROM `falcon_demo`.`configuracoes` WHERE `nome` = ?", Name)
    End Function

#End Region

    <Fact>
    Public Sub Company_Record_With_Both_Logos_Is_Saved_Reopened_And_Saved_Again()
        UI.Run(Sub()
                   Dim lfrm_Main As Frm_Principal = Program.Login()
                   Dim lfrm As Frm_Empresa = Program.Open_Menu(Of Frm_Empresa)(lfrm_Main, "Mnu_Empresa")
                   ' The screen opens already showing record id 1, and after the save the table
                   ' still has exactly one row, so this test edits that single company record
                   ' rather than adding another.
                   Assert.Equal("1", UI.Control(Of TextBox)(lfrm, "Txt_Id_Empresa").Text)

                   UI.Control(Of TextBox)(lfrm, "Txt_Sigla").Text = "DEMO TESTE"
                   ' Each triple holds a control name, the raw text and the handler to call, with
                   ' the textbox passed as sender. The handlers are invoked directly because
                   ' setting Text in code never raises LostFocus. Their formatting is checked only
                   ' after the record is reopened.
                   For Each lpar In {({"Txt_Cnpj", "11222333000181", "Txt_Cnpj_LostFocus"}), ({"Txt_Cep", "30140071", "Txt_Cep_LostFocus"}),
                                     ({"Txt_Fone", "31987654321", "Phones_LostFocus"}), ({"Txt_Fax", "33334444", "Phones_LostFocus"}),
                                     ({"Txt_Cidade", "belo horizonte", "Other_Fields_LostFocus"})}
                       Dim ltxt As TextBox = UI.Control(Of TextBox)(lfrm, lpar(0))
                       ltxt.Text = lpar(1)
                       UI.Invoke(lfrm, lpar(2), ltxt, EventArgs.Empty)
                   Next
                   UI.Control(Of TextBox)(lfrm, "Txt_Uf").Text = "MG"
                   ' The dialog component is read as a field and its FileOk handler is invoked
                   ' directly, so no dialog appears. Before each call, Tag is set to the target
                   ' PictureBox's name, and the reopen checks expect red in Pbx_Logotipo and blue
                   ' in Pbx_Logotipo_Vertical.
                   Dim lofd As OpenFileDialog = UI.Field(lfrm, "Ofd_Pictures")
                   For Each lpic In {({"Pbx_Logotipo", Png(Color.Red)}), ({"Pbx_Logotipo_Vertical", Png(Color.Blue)})}
                       lofd.FileName = lpic(1)
                       lofd.Tag = lpic(0)
                       UI.Invoke(lfrm, "Ofd_Pictures_FileOk", lofd, New ComponentModel.CancelEventArgs)
                   Next
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Saved")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Closed")
                   Assert.Empty(UI.Messages)
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM `falcon_demo`.`empresa`")))

                   ' A new instance of the screen is opened, so the values below come from the
                   ' saved record and not from the old form's controls. The LostFocus formatting
                   ' must have survived the save. For example, 11222333000181 shows as
                   ' 11.222.333/0001-81, 31987654321 as (31) 98765-4321, the 8-digit 33334444 as
                   ' (00) 3333-4444, and "belo horizonte" as Belo Horizonte.
                   lfrm = Program.Open_Menu(Of Frm_Empresa)(lfrm_Main, "Mnu_Empresa")
                   Assert.Equal("DEMO TESTE", UI.Control(Of TextBox)(lfrm, "Txt_Sigla").Text)
                   Assert.Equal("11.222.333/0001-81", UI.Control(Of TextBox)(lfrm, "Txt_Cnpj").Text)
                   Assert.Equal("30140-071", UI.Control(Of TextBox)(lfrm, "Txt_Cep").Text)
                   Assert.Equal("(31) 98765-4321", UI.Control(Of TextBox)(lfrm, "Txt_Fone").Text)
                   Assert.Equal("(00) 3333-4444", UI.Control(Of TextBox)(lfrm, "Txt_Fax").Text)
                   Assert.Equal("Belo Horizonte", UI.Control(Of TextBox)(lfrm, "Txt_Cidade").Text)
                   ' Pixel (1, 1) of each box must have the colour of the PNG chosen for that box,
                   ' which shows that both logos were stored and read back without being swapped.
                   Assert.Equal(Color.Red.ToArgb, CType(UI.Control(Of PictureBox)(lfrm, "Pbx_Logotipo").Image, Bitmap).GetPixel(1, 1).ToArgb)
                   Assert.Equal(Color.Blue.ToArgb, CType(UI.Control(Of PictureBox)(lfrm, "Pbx_Logotipo_Vertical").Image, Bitmap).GetPixel(1, 1).ToArgb)

                   ' A second save changes only the number on the reopened record. It must update
                   ' row 1 in place and leave both logo columns non-null, so loading the images
                   ' and saving again does not drop them.
                   UI.Control(Of TextBox)(lfrm, "Txt_Numero").Text = "400"
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Saved")
                   Assert.Empty(UI.Messages)
                   Assert.Equal("400", Db.Scalar("SELECT `numero` FROM `falcon_demo`.`empresa` WHERE `id_empresa` = 1"))
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM `falcon_demo`.`empresa` WHERE `logotipo` IS NOT NULL AND `logotipo_vertical` IS NOT NULL")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Failing_Query_Is_Logged_Listed_Detailed_And_Exported()
        ' The folder name carries a GUID in "N" form (32 hex digits without hyphens), so the later
        ' GetFiles(...).Single can only find this run's export.
        Dim lstr_Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "falcon_erros_xls_" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(lstr_Folder)
        UI.Run(Sub()
                   Dim lfrm_Main As Frm_Principal = Program.Login()
                   ' The company screen's own query fails while its table is missing.
                   Db.Exec("RENAME TABLE `falcon_demo`.`empresa` TO `falcon_demo`.`empresa_fora`")
                   Try
                       Program.Open_Menu(Of Frm_Empresa)(lfrm_Main, "Mnu_Empresa").Close()
                   Finally
                       Db.Exec("RENAME TABLE `falcon_demo`.`empresa_fora` TO `falcon_demo`.`empresa`")
                   End Try
                   ' The failure must show a message starting with "Erro: " that names the table.
                   ' It must also leave an erro row holding the form, the exact SQL, user 1, login
                   ' admin and today's date. Messages is then cleared so that the export step can
                   ' expect exactly one message.
                   Assert.Contains(UI.Messages, Function(m) m.StartsWith("Erro: ") AndAlso m.Contains("empresa"))
                   Assert.Equal("admin", Db.Scalar("SELECT `login_usuario` FROM `falcon_demo`.`erro` WHERE `form` = 'Frm_Empresa' AND `sql` = 'SELECT * FROM `empresa`' AND `cod_usuario` = 1 AND DATE(`data`) = CURDATE()"))
                   UI.Messages.Clear()

                   ' After the search, sub-item 3 of each list entry holds the form name and
                   ' sub-item 2 holds the SQL, so the Frm_Empresa entry is found by column 3.
                   Dim lfrm As Frm_Erros = Program.Open_Menu(Of Frm_Erros)(lfrm_Main, "Mnu_Erros")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Search")
                   Dim llvw As ListView = UI.Control(Of ListView)(lfrm, "Lvs_Erro")
                   Dim litm As ListViewItem = llvw.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(3).Text = "Frm_Empresa")
                   Assert.Equal("SELECT * FROM `empresa`", litm.SubItems(2).Text)

                   ' Choosing Frm_Empresa in Cmb_Form must filter the list: after pumping, the
                   ' list has at least one entry and every entry shows Frm_Empresa in column 3.
                   Dim lcmb As ComboBox = UI.Control(Of ComboBox)(lfrm, "Cmb_Form")
                   lcmb.SelectedIndex = lcmb.Items.IndexOf("Frm_Empresa")
                   UI.Pump()
                   Assert.NotEmpty(llvw.Items)
                   Assert.All(llvw.Items.Cast(Of ListViewItem), Sub(i) Assert.Equal("Frm_Empresa", i.SubItems(3).Text))

                   ' With the first entry selected, the double-click handler is invoked directly
                   ' to open the details screen. Txt_Info first shows column 1 of that entry, and
                   ' Cmb_Campo indexes 1 and 2 switch it to the SQL and then to the form name.
                   litm = llvw.Items(0)
                   litm.Selected = True
                   UI.Invoke(lfrm, "Lvs_Erro_DoubleClick", llvw, EventArgs.Empty)
                   UI.Pump()
                   Dim lfrm_Det As Frm_Erros_Detalhes = UI.Find(Of Frm_Erros_Detalhes)()
                   Dim ltxt As TextBox = UI.Control(Of TextBox)(lfrm_Det, "Txt_Info")
                   Assert.Equal(litm.SubItems(1).Text, ltxt.Text)
                   Assert.Contains("empresa", ltxt.Text)
                   UI.Control(Of ComboBox)(lfrm_Det, "Cmb_Campo").SelectedIndex = 1
                   Assert.Equal("SELECT * FROM `empresa`", ltxt.Text)
                   UI.Control(Of ComboBox)(lfrm_Det, "Cmb_Campo").SelectedIndex = 2
                   Assert.Equal("Frm_Empresa", ltxt.Text)
                   lfrm_Det.Close()

                   ' The folder is given as the dialog's answer before Export is clicked.
                   ' Afterwards exactly one .xls file must exist, and the only message must name
                   ' its full path, built as folder & "\" & file name.
                   UI.Answer_File_Dialog(lstr_Folder)
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Export")
                   Dim lstr_File As String = IO.Directory.GetFiles(lstr_Folder, "*.xls").Single
                   Assert.Equal({"Arquivo " & lstr_Folder & "\" & IO.Path.GetFileName(lstr_File) & " gerado com sucesso."}, UI.Messages.ToArray)
                   Using lstm As New IO.FileStream(lstr_File, IO.FileMode.Open, IO.FileAccess.Read)
                       ' Sheet Plan1 has its headers on row 0 ("Descrição" in column 1) and one
                       ' row per listed entry from row 1 on. LastRowNum is the zero-based index of
                       ' the last row, so 3 entries fill rows 1 to 3 and LastRowNum equals the
                       ' entry count. Row 1 must mirror the first list entry.
                       Dim lsht = New HSSFWorkbook(lstm).GetSheet("Plan1")
                       Assert.Equal("Descrição", lsht.GetRow(0).GetCell(1).StringCellValue)
                       Assert.Equal(llvw.Items.Count, lsht.LastRowNum)
                       Assert.Equal("Frm_Empresa", lsht.GetRow(1).GetCell(3).StringCellValue)
                       Assert.Equal(litm.SubItems(6).Text, lsht.GetRow(1).GetCell(6).StringCellValue)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Parameters_Are_Created_Edited_Restored_Deleted_Searched_And_Copied()
        UI.Run(Sub()
                   Dim lfrm As Frm_Settings_Parameters = Program.Open_Menu(Of Frm_Settings_Parameters)(Program.Login(), "Mnu_Settings_Parameters")
                   Dim ldwg As DataGridView = UI.Control(Of DataGridView)(lfrm, "Dwg_Configuracoes")

                   ' Each New sub-item opens the editor for one type. Only the name and that
                   ' type's value control are filled, plus a default and a description for the
                   ' string parameter.
                   Edit(lfrm, "Cms_Action_Tsmi_New_Tsmi_String", Sub(f)
                                                                    UI.Control(Of TextBox)(f, "Txt_Parameter_Name").Text = "teste_texto"
                                                                    UI.Control(Of TextBox)(f, "Txt_Value_String").Text = "abc"
                                                                    UI.Control(Of TextBox)(f, "Txt_Default_String").Text = "padrao"
                                                                    UI.Control(Of TextBox)(f, "Txt_Description").Text = "Texto de teste"
                                                                End Sub)
                   Edit(lfrm, "Cms_Action_Tsmi_New_Tsmi_Integer", Sub(f)
                                                                     UI.Control(Of TextBox)(f, "Txt_Parameter_Name").Text = "teste_inteiro"
                                                                     UI.Control(Of TextBox)(f, "Txt_Value_Integer").Text = "42"
                                                                 End Sub)
                   Edit(lfrm, "Cms_Action_Tsmi_New_Tsmi_Decimal", Sub(f)
                                                                     UI.Control(Of TextBox)(f, "Txt_Parameter_Name").Text = "teste_real"
                                                                     ' (3.25).ToString follows the current culture, so
                                                                     ' the box gets the text a user of that culture would
                                                                     ' type, such as "3,25" under a comma culture. The
                                                                     ' stored value must still be "3.25".
                                                                     UI.Control(Of TextBox)(f, "Txt_Value_Decimal").Text = (3.25).ToString
                                                                 End Sub)
                   Edit(lfrm, "Cms_Action_Tsmi_New_Tsmi_Date", Sub(f)
                                                                  UI.Control(Of TextBox)(f, "Txt_Parameter_Name").Text = "teste_data"
                                                                  UI.Control(Of DateTimePicker)(f, "Dtp_Value_Date").Value = #1/2/2026 3:04:05 AM#
                                                              End Sub)
                   Edit(lfrm, "Cms_Action_Tsmi_New_Tsmi_Boolean", Sub(f)
                                                                     UI.Control(Of TextBox)(f, "Txt_Parameter_Name").Text = "teste_logico"
                                                                     UI.Control(Of RadioButton)(f, "Rbt_Value_True").Checked = True
                                                                 End Sub)
                   Assert.Empty(UI.Messages)
                   ' acesso comes back from the driver as a number, so ToString lets it be
                   ' compared inside the string array. The boolean row shows that its default is
                   ' stored as "False" when only the value radio button was set.
                   Assert.Equal({"abc", "padrao", "String", "1"}, {Param("teste_texto", "valor"), Param("teste_texto", "valor_padrao"), Param("teste_texto", "tipo"), Param("teste_texto", "acesso").ToString})
                   Assert.Equal({"42", "Integer"}, {Param("teste_inteiro", "valor"), Param("teste_inteiro", "tipo")})
                   Assert.Equal({"3.25", "Decimal"}, {Param("teste_real", "valor"), Param("teste_real", "tipo")})
                   Assert.Equal({"2026-01-02 03:04:05", "Date"}, {Param("teste_data", "valor"), Param("teste_data", "tipo")})
                   Assert.Equal({"True", "False", "Boolean"}, {Param("teste_logico", "valor"), Param("teste_logico", "valor_padrao"), Param("teste_logico", "tipo")})
                   Assert.NotNull(Row(ldwg, "teste_logico"))

                   ' A decimal opened and saved unchanged keeps its stored value.
                   Choose(ldwg, "teste_real")
                   Edit(lfrm, "Cms_Action_Tsmi_Edit", Sub(f) Return)
                   Assert.Equal("3.25", Param("teste_real", "valor"))

                   ' Edit one, then restore its default.
                   Choose(ldwg, "teste_texto")
                   ' The editor must open pre-filled with the stored "abc" before the value is
                   ' changed to "novo". After that, Default must copy valor_padrao back into
                   ' valor, both in the table and in the grid row.
                   Edit(lfrm, "Cms_Action_Tsmi_Edit", Sub(f)
                                                         Assert.Equal("abc", UI.Control(Of TextBox)(f, "Txt_Value_String").Text)
                                                         UI.Control(Of TextBox)(f, "Txt_Value_String").Text = "novo"
                                                     End Sub)
                   Assert.Equal("novo", Param("teste_texto", "valor"))
                   Choose(ldwg, "teste_texto")
                   Menu(lfrm, "Cms_Action_Tsmi_Default")
                   Assert.Equal("padrao", Param("teste_texto", "valor"))
                   Assert.Equal("padrao", Row(ldwg, "teste_texto").Cells("valor").Value)

                   ' Delete one.
                   Choose(ldwg, "teste_inteiro")
                   Menu(lfrm, "Cms_Action_Tsmi_Delete")
                   Assert.Null(Param("teste_inteiro", "valor"))
                   Assert.Null(Row(ldwg, "teste_inteiro"))

                   ' Search by the criterion box, then copy the row found.
                   UI.Control(Of TextBox)(lfrm, "Txt_Criterion").Text = "teste_logi"
                   UI.Click(lfrm, "Tsp_Barra_Opcoes_Tsb_Localizar")
                   Assert.Equal({"teste_logico"}, ldwg.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("nome").Value.ToString).ToArray)
                   Choose(ldwg, "teste_logico")
                   ' Copy must put the selected row's name and value on the clipboard, each in
                   ' single quotes inside parentheses.
                   Menu(lfrm, "Cms_Action_Tsmi_Copy")
                   Assert.Equal("('teste_logico', 'True')", Clipboard.GetText)
                   Assert.Empty(UI.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub Saved_Parameters_Reopen_In_Their_Own_Panel_And_Keep_Text_As_Typed()
        UI.Run(Sub()
                   Dim lfrm As Frm_Settings_Parameters = Program.Open_Menu(Of Frm_Settings_Parameters)(Program.Login(), "Mnu_Settings_Parameters")
                   Dim ldwg As DataGridView = UI.Control(Of DataGridView)(lfrm, "Dwg_Configuracoes")
                   Edit(lfrm, "Cms_Action_Tsmi_New_Tsmi_Integer", Sub(f)
                                                                     UI.Control(Of TextBox)(f, "Txt_Parameter_Name").Text = "reaberto_inteiro"
                                                                     UI.Control(Of TextBox)(f, "Txt_Value_Integer").Text = "7"
                                                                 End Sub)
                   Edit(lfrm, "Cms_Action_Tsmi_New_Tsmi_Decimal", Sub(f) UI.Control(Of TextBox)(f, "Txt_Parameter_Name").Text = "reaberto_real")
                   Edit(lfrm, "Cms_Action_Tsmi_New_Tsmi_String", Sub(f)
                                                                    UI.Control(Of TextBox)(f, "Txt_Parameter_Name").Text = "reaberto_texto"
                                                                    ' Both strings contain an apostrophe. They must be
                                                                    ' stored in valor and valor_padrao, and shown in the
                                                                    ' grid, exactly as typed, with the quote neither
                                                                    ' doubled nor breaking the save.
                                                                    UI.Control(Of TextBox)(f, "Txt_Value_String").Text = "D'Avila"
                                                                    UI.Control(Of TextBox)(f, "Txt_Default_String").Text = "O'Neil"
                                                                End Sub)
                   ' Each triple is a parameter name, the panel of its type and the type name. The
                   ' editor opened on a saved row must show that type's panel, and saving it back
                   ' unchanged must keep tipo. lpar(1) is passed as the assertion message, so a
                   ' failure names the panel.
                   For Each lpar In {({"reaberto_inteiro", "Pnl_Value_Integer", "Integer"}), ({"reaberto_real", "Pnl_Value_Decimal", "Decimal"})}
                       Choose(ldwg, lpar(0))
                       Edit(lfrm, "Cms_Action_Tsmi_Edit", Sub(f) Assert.True(UI.Control(Of Panel)(f, lpar(1)).Visible, lpar(1)))
                       Assert.Equal(lpar(2), Param(lpar(0), "tipo"))
                   Next
                   Assert.Equal("7", Param("reaberto_inteiro", "valor"))
                   Assert.Equal({"D'Avila", "O'Neil"}, {Param("reaberto_texto", "valor"), Param("reaberto_texto", "valor_padrao")})
                   Assert.Equal("D'Avila", Row(ldwg, "reaberto_texto").Cells("valor").Value)
                   Assert.Empty(UI.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub Deleting_With_No_Parameter_Chosen_Shows_Its_Message()
        ' An empty-named parameter is inserted on the test's own connection before the screen
        ' opens, so the grid has a row whose nome is "" to select. Finally removes it so it cannot
        ' reach other tests.
        Db.Exec("INSERT INTO `falcon_demo`.`configuracoes` (`nome`, `tipo`, `valor`, `valor_padrao`, `descricao`, `acesso`) VALUES ('', 'String', '', '', 'teste sem nome', 1)")
        Try
            UI.Run(Sub()
                       Dim lfrm As Frm_Settings_Parameters = Program.Open_Menu(Of Frm_Settings_Parameters)(Program.Login(), "Mnu_Settings_Parameters")
                       ' Selecting the row with the blank name must make Delete act as if no
                       ' parameter were chosen, and exactly this one warning must appear.
                       Choose(UI.Control(Of DataGridView)(lfrm, "Dwg_Configuracoes"), "")
                       Menu(lfrm, "Cms_Action_Tsmi_Delete")
                       Assert.Equal({"É necessário selecionar um parâmetro para poder exlcuir!"}, UI.Messages.ToArray)
                   End Sub)
        Finally
            Db.Exec("DELETE FROM `falcon_demo`.`configuracoes` WHERE `nome` = ''")
        End Try
    End Sub

End Class
