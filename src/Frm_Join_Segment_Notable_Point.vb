' Loads the rows of one table named by a list of GIS points into a grid and checks that the rows
' agree on phase connection, conductor segment and phase and neutral material. It also totals
' their lengths and weights into text boxes. The constructor fixes the table name, optional view
' name and `id` criterion before the Load handler fills the grid and then calls
' Valid_Rules_And_Totalize, which reads that grid. On Accept, Union_Conductor finds two rows where
' one's second notable point is the other's first point. It passes them, with the totals read back
' from the text boxes, to the medium- or low-voltage join routine chosen by the table name.
Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Dic.Mod_DataGrid
Imports Falcon_Sup.Clas_Mensagem
Imports Falcon_Sup.Clas_Main
Imports Falcon_Sup.Mod_Head
Imports Falcon_Dic
Imports Falcon_Sup

Public Class Frm_Join_Segment_Notable_Point
    ''' <summary>
    ''' Points passed to the constructor; each one supplies the table it belongs to and the id of a
    ''' row to load.
    ''' </summary>
    Dim icls_table_id_join As New List(Of Falcon_Dic.Clas_Gis_Point)
    ''' <summary>
    ''' Backtick-quoted table name with every "vw_" removed, set once in the constructor and used by
    ''' Load and Union_Conductor.
    ''' </summary>
    Dim istr_table_name As String = String.Empty
    ''' <summary>
    ''' Backtick-quoted view name "`vw_&lt;table&gt;`", or empty when Valid_Table_Exists rejects it.
    ''' </summary>
    Dim istr_view_name As String = String.Empty
    ''' <summary>
    ''' Filter of the form "`id` IN(...)" used to load only the given rows; stays empty when the
    ''' list has no points.
    ''' </summary>
    Dim istr_criterion As String = String.Empty

    ''' <summary>
    ''' Builds the table name, view name and criterion from the point list, then names the grid and
    ''' applies decimal formatting. All of this must happen before Load runs.
    ''' </summary>
    Public Sub New(Cls_Id_Table As List(Of Falcon_Dic.Clas_Gis_Point))
        ' Esta chamada é requerida pelo Designer.
        Me.InitializeComponent()
        icls_table_id_join = Cls_Id_Table

        For Each cls_Point In icls_table_id_join
            ' Overwritten on every point, so after the loop only the last point's table is kept.
            istr_table_name = cls_Point.table
            ' Comma-joins the ids, e.g. points with ids 5 and 9 give "5,9".
            istr_criterion &= IIf(istr_criterion.Trim.Length > 0, ",", "") & cls_Point.id
        Next
        ' Wraps the list as "`id` IN(5,9)"; with no points the prefix and closing parenthesis are
        ' both skipped and the criterion stays empty.
        istr_criterion = IIf(istr_criterion.Trim.Length > 0, "`id` IN(", "") & istr_criterion & IIf(istr_criterion.Trim.Length > 0, ")", "")

        ' Strips quotes and the "vw_" prefix, then requotes, e.g. "vw_seg" becomes "`seg`".
        istr_table_name = "`" & istr_table_name.Replace("`", "").Replace("vw_", "") & "`"
        ' Derives the view from the cleaned table name, e.g. "`seg`" gives "`vw_seg`".
        istr_view_name = "`vw_" & istr_table_name.Replace("`", "") & "`"

        If Not Valid_Table_Exists(istr_view_name, "") Then
            istr_view_name = String.Empty
        End If

        ' The grid is named after the view when one exists, otherwise after the table, without
        ' backticks, e.g. "Dwg_vw_seg" or "Dwg_seg".
        Dwg_Dynamic.Name = "Dwg_" & IIf(istr_view_name.Trim.Length > 0, istr_view_name, istr_table_name).ToString.Replace("`", "")

        ' Decimal formatting uses the same view-or-table choice as the grid name, again without
        ' backticks.
        Set_Format_Field_Decimal(Me, IIf(istr_view_name.Trim.Length = 0, istr_table_name.Replace("`", ""), istr_view_name.Replace("`", "")))

    End Sub

    Private Sub Frm_Join_Segment_Notable_Point_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The icon is copied only when the form was shown with an owner.
        If Owner IsNot Nothing Then
            Me.Icon = Owner.Icon
        End If

        Format_Fields_Tag()

        ' The wait form is shown while the grid loads in the same thread and is closed only if it
        ' is still visible afterwards.
        Dim bck_Aguarde As New Frm_Aguarde("Aguarde, preparando a lista")
        bck_Aguarde.Show(Me)
        ' Loads the rows matching istr_criterion from the table (not the view) into Dwg_Dynamic.
        Load_Sub_Tables_DataGridView(istr_table_name.Replace("`", ""), {Me.Dwg_Dynamic}, istr_criterion, "", True, Nothing, Integracao.BD_Falcon, False, Mod_Search_Setting.SS_All, True)

        If bck_Aguarde IsNot Nothing AndAlso bck_Aguarde.Visible Then
            bck_Aguarde.Close()
        End If

        ' Repaints the form before validation, which can open message boxes.
        Update()

        ' Must follow the grid load, because it reads the rows just loaded and fills the header
        ' and total boxes from them.
        Valid_Rules_And_Totalize()

        Update()

    End Sub

    ''' <summary>
    ''' Walks the grid rows, comparing each row's four ids with those of the previous row, and sums
    ''' five numeric columns. It shows the results in the text boxes and returns True only when all
    ''' four comparisons held for every row.
    ''' </summary>
    Private Function Valid_Rules_And_Totalize() As Boolean

        Dim int_Id_Tipo_Fase_Conexao As Int64 = 0
        Dim str_Sg_Tipo_Fase_Conexao As String = String.Empty
        Dim str_Ds_Tipo_Fase_Conexao As String = String.Empty
        Dim int_Id_Segmento_Condutor As Int64 = 0
        Dim str_Sg_Segmento_Condutor As String = String.Empty
        Dim str_Ds_Segmento_Condutor As String = String.Empty
        Dim dbl_Id_Material_Almox_Fase As Double = Nothing
        Dim str_Ds_Material_Almox_Fase As String = String.Empty
        Dim dbl_Id_Material_Almox_Neutro As Double = Nothing
        Dim str_Ds_Material_Almox_Neutro As String = String.Empty

        Dim bln_Fase_Conexao_Ok As Boolean = True
        Dim bln_Segmento_Condutor_Ok As Boolean = True
        Dim bln_Material_Almox_Fase_Ok As Boolean = True
        Dim bln_Material_Almox_Neutro_Ok As Boolean = True

        Dim dbl_Vl_Comprimento As Double = 0
        Dim dbl_Vl_Total_Comprimento As Double = 0
        Dim dbl_Vl_Comprimento_Extra As Double = 0
        Dim dbl_Vl_Total_Kg_Fase As Double = 0
        Dim dbl_Vl_Total_Kg_Neutro As Double = 0

        With Dwg_Dynamic
            If .Rows.Count > 0 Then
                For Each Dgr_Sub As DataGridViewRow In .Rows
                    ' A comparison happens only when the previous row's id is positive. The first
                    ' row is never checked, and neither is a row after one whose id was zero or
                    ' non-numeric. Ids 3, 3, 4 across three rows clear the flag at the third row.
                    If int_Id_Tipo_Fase_Conexao > 0 Then
                        ' A non-numeric cell is taken as 0, which differs from any positive
                        ' previous id and so counts as a mismatch.
                        If int_Id_Tipo_Fase_Conexao <> CLng(IIf(IsNumeric(Dgr_Sub.Cells(CO_Column_Id_Tipo_Fase_Conexao).Value.ToString), Dgr_Sub.Cells(CO_Column_Id_Tipo_Fase_Conexao).Value.ToString, 0)) Then
                            bln_Fase_Conexao_Ok = False
                        End If
                    End If
                    If int_Id_Segmento_Condutor > 0 Then
                        If int_Id_Segmento_Condutor <> CLng(IIf(IsNumeric(Dgr_Sub.Cells(CO_Column_Id_Segmento_Condutor).Value.ToString), Dgr_Sub.Cells(CO_Column_Id_Segmento_Condutor).Value.ToString, 0)) Then
                            bln_Segmento_Condutor_Ok = False
                        End If
                    End If
                    If dbl_Id_Material_Almox_Fase > 0 Then
                        If dbl_Id_Material_Almox_Fase <> CDbl(IIf(IsNumeric(Dgr_Sub.Cells(CO_Column_Id_Material_Almox_Fase).Value.ToString), Dgr_Sub.Cells(CO_Column_Id_Material_Almox_Fase).Value.ToString, 0)) Then
                            bln_Material_Almox_Fase_Ok = False
                        End If
                    End If
                    If dbl_Id_Material_Almox_Neutro > 0 Then
                        If dbl_Id_Material_Almox_Neutro <> CDbl(IIf(IsNumeric(Dgr_Sub.Cells(CO_Column_Id_Material_Almox_Neutro).Value.ToString), Dgr_Sub.Cells(CO_Column_Id_Material_Almox_Neutro).Value.ToString, 0)) Then
                            bln_Material_Almox_Neutro_Ok = False
                        End If
                    End If

                    'Altera o código e descrição da fase de conexão.
                    int_Id_Tipo_Fase_Conexao = IIf(IsNumeric(Dgr_Sub.Cells(CO_Column_Id_Tipo_Fase_Conexao).Value.ToString), Dgr_Sub.Cells(CO_Column_Id_Tipo_Fase_Conexao).Value.ToString, 0)
                    ' The short-name and description columns are found by replacing "id_" in the
                    ' id column name with "sg_" and "ds_".
                    str_Sg_Tipo_Fase_Conexao = Dgr_Sub.Cells(CO_Column_Id_Tipo_Fase_Conexao.Replace("id_", "sg_")).Value.ToString
                    str_Ds_Tipo_Fase_Conexao = Dgr_Sub.Cells(CO_Column_Id_Tipo_Fase_Conexao.Replace("id_", "ds_")).Value.ToString

                    'Altera o código e descrição do tipo do segmento condutor.
                    int_Id_Segmento_Condutor = IIf(IsNumeric(Dgr_Sub.Cells(CO_Column_Id_Segmento_Condutor).Value.ToString), Dgr_Sub.Cells(CO_Column_Id_Segmento_Condutor).Value.ToString, 0)
                    str_Sg_Segmento_Condutor = Dgr_Sub.Cells(CO_Column_Id_Segmento_Condutor.Replace("id_", "sg_")).Value.ToString
                    str_Ds_Segmento_Condutor = Dgr_Sub.Cells(CO_Column_Id_Segmento_Condutor.Replace("id_", "ds_")).Value.ToString

                    'Altera o código e descrição do material almoxarifado fase.
                    dbl_Id_Material_Almox_Fase = IIf(IsNumeric(Dgr_Sub.Cells(CO_Column_Id_Material_Almox_Fase).Value.ToString), Dgr_Sub.Cells(CO_Column_Id_Material_Almox_Fase).Value.ToString, 0)
                    ' The material columns have only a "ds_" description, no "sg_" short name.
                    str_Ds_Material_Almox_Fase = Dgr_Sub.Cells(CO_Column_Id_Material_Almox_Fase.Replace("id_", "ds_")).Value.ToString

                    'Altera o código e descrição do material almoxarifado neutro.
                    dbl_Id_Material_Almox_Neutro = IIf(IsNumeric(Dgr_Sub.Cells(CO_Column_Id_Material_Almox_Neutro).Value.ToString), Dgr_Sub.Cells(CO_Column_Id_Material_Almox_Neutro).Value.ToString, 0)
                    str_Ds_Material_Almox_Neutro = Dgr_Sub.Cells(CO_Column_Id_Material_Almox_Neutro.Replace("id_", "ds_")).Value.ToString

                    ' Totals add every row; a non-numeric cell adds 0, e.g. lengths 12.5 and 7.5
                    ' give 20.
                    dbl_Vl_Comprimento += CDbl(IIf(IsNumeric(Dgr_Sub.Cells("vl_comprimento").Value.ToString), Dgr_Sub.Cells("vl_comprimento").Value.ToString, 0))
                    dbl_Vl_Total_Comprimento += CDbl(IIf(IsNumeric(Dgr_Sub.Cells("vl_total_comprimento").Value.ToString), Dgr_Sub.Cells("vl_total_comprimento").Value.ToString, 0))
                    dbl_Vl_Comprimento_Extra += CDbl(IIf(IsNumeric(Dgr_Sub.Cells("vl_comprimento_extra").Value.ToString), Dgr_Sub.Cells("vl_comprimento_extra").Value.ToString, 0))
                    dbl_Vl_Total_Kg_Fase += CDbl(IIf(IsNumeric(Dgr_Sub.Cells("vl_total_kg_fase").Value.ToString), Dgr_Sub.Cells("vl_total_kg_fase").Value.ToString, 0))
                    dbl_Vl_Total_Kg_Neutro += CDbl(IIf(IsNumeric(Dgr_Sub.Cells("vl_total_kg_neutro").Value.ToString), Dgr_Sub.Cells("vl_total_kg_neutro").Value.ToString, 0))
                Next
            End If
        End With

        'Customiza os labels de avisos para primeira exibição após a chamada.
        Txt_Id_Tipo_Fase_Conexao.ForeColor = SystemColors.WindowText : Txt_Sg_Tipo_Fase_Conexao.ForeColor = SystemColors.WindowText : Txt_Ds_Tipo_Fase_Conexao.ForeColor = SystemColors.WindowText
        ' Colors are reset first so fields painted red by an earlier call are cleared when the
        ' data now agrees.
        Txt_Id_Segmento_Condutor.ForeColor = SystemColors.WindowText : Txt_Sg_Segmento_Condutor.ForeColor = SystemColors.WindowText : Txt_Ds_Segmento_Condutor.ForeColor = SystemColors.WindowText
        Txt_Id_Material_Almox_Fase.ForeColor = SystemColors.WindowText : Txt_Ds_Material_Almox_Fase.ForeColor = SystemColors.WindowText
        Txt_Id_Material_Almox_Neutro.ForeColor = SystemColors.WindowText : Txt_Ds_Material_Almox_Neutro.ForeColor = SystemColors.WindowText

        ' Each failed check shows its own message and paints its fields red, so up to four
        ' messages can appear in sequence.
        If Not bln_Fase_Conexao_Ok Then
            MessageBox.Show("Existe uma incompatibilidade do faseamento!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Id_Tipo_Fase_Conexao.ForeColor = Color.Red : Txt_Sg_Tipo_Fase_Conexao.ForeColor = Color.Red : Txt_Ds_Tipo_Fase_Conexao.ForeColor = Color.Red
        End If
        If Not bln_Segmento_Condutor_Ok Then
            MessageBox.Show("Existe uma incompatibilidade do tipo de condutor!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Id_Segmento_Condutor.ForeColor = Color.Red : Txt_Sg_Segmento_Condutor.ForeColor = Color.Red : Txt_Ds_Segmento_Condutor.ForeColor = Color.Red
        End If
        If Not bln_Material_Almox_Fase_Ok Then
            MessageBox.Show("Existe uma incompatibilidade com o código do material fase do almoxarifado!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Id_Material_Almox_Fase.ForeColor = Color.Red : Txt_Ds_Material_Almox_Fase.ForeColor = Color.Red
        End If
        If Not bln_Material_Almox_Neutro_Ok Then
            MessageBox.Show("Existe uma incompatibilidade com o código do material neutro do almoxarifado!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Id_Material_Almox_Neutro.ForeColor = Color.Red : Txt_Ds_Material_Almox_Neutro.ForeColor = Color.Red
        End If

        'Alimenta a fase de conexão.
        Txt_Id_Tipo_Fase_Conexao.Text = int_Id_Tipo_Fase_Conexao
        ' The ids and descriptions shown are those of the last row, since each row overwrote them
        ' in the loop.
        Txt_Sg_Tipo_Fase_Conexao.Text = str_Sg_Tipo_Fase_Conexao
        Txt_Ds_Tipo_Fase_Conexao.Text = str_Ds_Tipo_Fase_Conexao

        'Alimenta o tipo do condutor.
        Txt_Id_Segmento_Condutor.Text = int_Id_Segmento_Condutor
        Txt_Sg_Segmento_Condutor.Text = str_Sg_Segmento_Condutor
        Txt_Ds_Segmento_Condutor.Text = str_Ds_Segmento_Condutor

        'Alimenta o código e descrição do almoxarifado.
        Txt_Id_Material_Almox_Fase.Text = dbl_Id_Material_Almox_Fase
        Txt_Ds_Material_Almox_Fase.Text = str_Ds_Material_Almox_Fase
        Txt_Id_Material_Almox_Neutro.Text = dbl_Id_Material_Almox_Neutro
        Txt_Ds_Material_Almox_Neutro.Text = str_Ds_Material_Almox_Neutro

        'Alimenta os totalizadores.
        Txt_Vl_Comprimento.Text = dbl_Vl_Comprimento
        Txt_Vl_Total_Comprimento.Text = dbl_Vl_Total_Comprimento
        Txt_Vl_Comprimento_Extra.Text = dbl_Vl_Comprimento_Extra
        Txt_Vl_Total_Kg_Fase.Text = dbl_Vl_Total_Kg_Fase
        Txt_Vl_Total_Kg_Neutro.Text = dbl_Vl_Total_Kg_Neutro

        ' Reapplies number formatting to the total boxes after raw doubles were written into their
        ' Text.
        Format_Fields_Tag()

        'Responde à checagem completa.
        Return bln_Fase_Conexao_Ok And bln_Segmento_Condutor_Ok And bln_Material_Almox_Fase_Ok And bln_Material_Almox_Neutro_Ok

    End Function

    ''' <summary>
    ''' Applies Format_Number_Tag to the five total boxes. Load calls it before the grid is filled,
    ''' and Valid_Rules_And_Totalize calls it again after writing the totals.
    ''' </summary>
    Private Sub Format_Fields_Tag()

        Format_Number_Tag(Txt_Vl_Comprimento)
        Format_Number_Tag(Txt_Vl_Comprimento_Extra)
        Format_Number_Tag(Txt_Vl_Total_Comprimento)
        Format_Number_Tag(Txt_Vl_Total_Kg_Fase)
        Format_Number_Tag(Txt_Vl_Total_Kg_Neutro)

    End Sub

    ''' <summary>
    ''' The result of Union_Conductor is ignored, and the form stays open either way.
    ''' </summary>
    Private Sub Btn_Accept_Click(sender As Object, e As EventArgs) Handles Btn_Accept.Click
        Union_Conductor()
    End Sub

    ''' <summary>
    ''' Each row in turn is taken as segment 1, with its id, both notable points and f_nox/f_noy. An
    ''' inner scan looks for another row whose second point equals segment 1's first point, and
    ''' takes that row's id, first point and s_nox/s_noy. The first pair found is joined.
    ''' </summary>
    Private Function Union_Conductor() As Boolean

        Dim dbl_Id_Pto_Notavel_1_1 As Double = Nothing
        Dim dbl_Id_Pto_Notavel_1_2 As Double = Nothing
        Dim dbl_Id_Pto_Notavel_2_1 As Double = Nothing
        Dim dbl_Id_Pto_Notavel_2_2 As Double = Nothing

        Dim dbl_Id_Segment_1 As Double = Nothing
        Dim dbl_Id_Segment_2 As Double = Nothing

        Dim dbl_fat_nox_1_1 As Double = Nothing
        Dim dbl_fat_noy_1_1 As Double = Nothing

        Dim dbl_fat_nox_2_1 As Double = Nothing
        Dim dbl_fat_noy_2_1 As Double = Nothing

        Dim dbl_Vl_Comprimento As Double = Nothing
        Dim dbl_Vl_Total_Comprimento As Double = Nothing
        Dim dbl_Vl_Comprimento_Extra As Double = Nothing
        Dim dbl_Vl_Total_Kg_Fase As Double = Nothing
        Dim dbl_Vl_Total_Kg_Neutro As Double = Nothing

        'Pesquisa dados para seleção dos novos campos do elemento alterado.
        With Dwg_Dynamic
            ' With an empty grid nothing is searched and no message is shown.
            If .Rows.Count > 0 Then
                For Each Dgr_Sub As DataGridViewRow In .Rows
                    With Dgr_Sub
                        ' Reassigned for each outer row, so after the loop these hold the row that
                        ' produced the match.
                        dbl_Id_Segment_1 = IIf(IsNumeric(.Cells("id").Value.ToString), .Cells("id").Value.ToString, 0)
                        dbl_Id_Pto_Notavel_1_1 = IIf(IsNumeric(.Cells(CO_Column_Id_Ponto_Notavel_1.Replace("`", "")).Value.ToString), .Cells(CO_Column_Id_Ponto_Notavel_1.Replace("`", "")).Value.ToString, 0)
                        dbl_Id_Pto_Notavel_1_2 = IIf(IsNumeric(.Cells(CO_Column_Id_Ponto_Notavel_2.Replace("`", "")).Value.ToString), .Cells(CO_Column_Id_Ponto_Notavel_2.Replace("`", "")).Value.ToString, 0)

                        dbl_fat_nox_1_1 = IIf(IsNumeric(.Cells("f_nox").Value.ToString), .Cells("f_nox").Value.ToString, 0)
                        dbl_fat_noy_1_1 = IIf(IsNumeric(.Cells("f_noy").Value.ToString), .Cells("f_noy").Value.ToString, 0)
                    End With

                    'Localiza o segundo ponto do Diagrama.
                    For Each Dgr_Seg As DataGridViewRow In .Rows
                        With Dgr_Seg
                            'Avalia o próprio registro.
                            If CDbl(IIf(IsNumeric(.Cells("id").Value.ToString), .Cells("id").Value.ToString, 0)) <> dbl_Id_Segment_1 Then
                                dbl_Id_Pto_Notavel_2_2 = IIf(IsNumeric(.Cells(CO_Column_Id_Ponto_Notavel_2.Replace("`", "")).Value.ToString), .Cells(CO_Column_Id_Ponto_Notavel_2.Replace("`", "")).Value.ToString, 0)
                                ' Example: row A (id 10, points 7 and 8) and row B (id 11, points
                                ' 6 and 7). B's second point 7 equals A's first point 7, so
                                ' segment 2 is 11 and its first point is 6.
                                If dbl_Id_Pto_Notavel_2_2 = dbl_Id_Pto_Notavel_1_1 Then
                                    dbl_Id_Segment_2 = IIf(IsNumeric(.Cells("id").Value.ToString), .Cells("id").Value.ToString, 0)
                                    dbl_Id_Pto_Notavel_2_1 = IIf(IsNumeric(.Cells(CO_Column_Id_Ponto_Notavel_1.Replace("`", "")).Value.ToString), .Cells(CO_Column_Id_Ponto_Notavel_1.Replace("`", "")).Value.ToString, 0)

                                    ' Segment 2 contributes its s_ coordinates, while segment 1
                                    ' contributes its f_ coordinates.
                                    dbl_fat_nox_2_1 = IIf(IsNumeric(.Cells("s_nox").Value.ToString), .Cells("s_nox").Value.ToString, 0)
                                    dbl_fat_noy_2_1 = IIf(IsNumeric(.Cells("s_noy").Value.ToString), .Cells("s_noy").Value.ToString, 0)
                                    Exit For
                                End If
                            End If
                        End With
                    Next

                    ' Stops at the first pair found; otherwise the next outer row is tried.
                    If dbl_Id_Pto_Notavel_2_1 > 0 And dbl_Id_Segment_2 > 0 Then
                        Exit For
                    End If
                Next

                ' All four values must be positive, or the failure message is shown. With the
                ' example, the join gets segment 11 with point 6, A's f_ coordinates, A's second
                ' point 8, B's s_ coordinates and segment 10.
                If dbl_Id_Segment_2 > 0 AndAlso dbl_Id_Segment_1 > 0 AndAlso dbl_Id_Pto_Notavel_2_1 > 0 AndAlso dbl_Id_Pto_Notavel_1_2 > 0 Then

                    ' Totals are read back from the text boxes, not recomputed; text that is not
                    ' numeric after formatting becomes 0.
                    dbl_Vl_Comprimento = IIf(IsNumeric(Txt_Vl_Comprimento.Text), Txt_Vl_Comprimento.Text, 0)
                    dbl_Vl_Total_Comprimento = IIf(IsNumeric(Txt_Vl_Total_Comprimento.Text), Txt_Vl_Total_Comprimento.Text, 0)
                    dbl_Vl_Comprimento_Extra = IIf(IsNumeric(Txt_Vl_Comprimento_Extra.Text), Txt_Vl_Comprimento_Extra.Text, 0)
                    dbl_Vl_Total_Kg_Fase = IIf(IsNumeric(Txt_Vl_Total_Kg_Fase.Text), Txt_Vl_Total_Kg_Fase.Text, 0)
                    dbl_Vl_Total_Kg_Neutro = IIf(IsNumeric(Txt_Vl_Total_Kg_Neutro.Text), Txt_Vl_Total_Kg_Neutro.Text, 0)

                    ' The table name, without backticks, selects the medium- or low-voltage join.
                    ' A table matching neither constant gets no join and no message.
                    If istr_table_name.Replace("`", "") = CO_Table_Segmento_Media_Tensao.Replace("`", "") Then
                        If Join_Segment_Medium_Voltage(dbl_Id_Segment_2, dbl_Id_Pto_Notavel_2_1, dbl_fat_nox_1_1, dbl_fat_noy_1_1, dbl_Id_Pto_Notavel_1_2, dbl_fat_nox_2_1, dbl_fat_noy_2_1, dbl_Id_Segment_1, dbl_Vl_Comprimento, dbl_Vl_Total_Comprimento, dbl_Vl_Comprimento_Extra, dbl_Vl_Total_Kg_Fase, dbl_Vl_Total_Kg_Neutro) Then
                            MessageBox.Show("União do segmento condutor realizado com sucesso!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Não foi possível juntar os segmentos condutor!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    ElseIf istr_table_name.Replace("`", "") = CO_Table_Segmento_Baixa_Tensao.Replace("`", "") Then
                        If Join_Segment_Lower_Voltage(dbl_Id_Segment_2, dbl_Id_Pto_Notavel_2_1, dbl_fat_nox_1_1, dbl_fat_noy_1_1, dbl_Id_Pto_Notavel_1_2, dbl_fat_nox_2_1, dbl_fat_noy_2_1, dbl_Id_Segment_1, dbl_Vl_Comprimento, dbl_Vl_Total_Comprimento, dbl_Vl_Comprimento_Extra, dbl_Vl_Total_Kg_Fase, dbl_Vl_Total_Kg_Neutro) Then
                            MessageBox.Show("União do segmento condutor realizado com sucesso!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Não foi possível juntar os segmentos condutor!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                Else
                    MessageBox.Show("Não foi possível juntar os segmentos condutor!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End With

        ' Returns True on every path, whether or not a join happened.
        Return True

    End Function

End Class
