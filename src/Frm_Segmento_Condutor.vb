Imports Falcon_Sup.Clas_Main
Imports Falcon_Sup.Clas_MySQL
Imports Falcon_Dic.Clas_Objetos

''' <summary>
''' Segmentos condutores de uma tabela de segmentos (média ou baixa tensão): lista os segmentos,
''' mostra o código e as coordenadas do escolhido e abre o deslocamento, a divisão, a junção e o
''' filtro. O Name do formulário leva o nome da tabela (Frm_Segmento_Media_Tensao), e é por ele
''' que a divisão reconhece a tabela; Txt_Id e as coordenadas são lidos e escritos por nome pelas
''' telas que ele abre.
''' </summary>
Public Class Frm_Segmento_Condutor

    Private istr_table_name As String = String.Empty
    Private istr_criterion As String = String.Empty

    Public Sub New(ByVal Table_Name As String, ByVal Title As String)

        ' Esta chamada é requerida pelo Designer.
        InitializeComponent()

        istr_table_name = Table_Name
        Me.Name = "Frm_" & StrConv(Table_Name.Replace("_", " "), VbStrConv.ProperCase).Replace(" ", "_")
        Me.Text = Title

    End Sub

#Region "Form Events"

    Private Sub Frm_Segmento_Condutor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.Owner IsNot Nothing Then
            Me.Icon = Me.Owner.Icon
        End If

        Search()
    End Sub

#End Region

#Region "Procedimentos / Funções"

    ''' <summary>
    ''' Lista os segmentos pela view da tabela (que traz siglas e descrições), com o filtro
    ''' aplicado, e volta a escolher o segmento Id quando ele ainda está na lista.
    ''' </summary>
    Private Sub Search(Optional ByVal Id As Double = 0)
        FillDataGrid("SELECT * FROM `" & Integracao.BD_Falcon & "`.`vw_" & istr_table_name & "`" & IIf(istr_criterion.Trim.Length > 0, " WHERE " & istr_criterion, "") & " ORDER BY `id`", Dwg_Segmento)
        Sts_Status_Bars_Tssl_Information.Text = Dwg_Segmento.RowCount & " Segmento(s)"

        For Each ldgr As DataGridViewRow In Dwg_Segmento.Rows
            If CDbl(ldgr.Cells("id").Value) = Id Then
                Dwg_Segmento.CurrentCell = ldgr.Cells("id")
            End If
        Next
    End Sub

    ''' <summary>Chamado por Frm_Filters_Result com o critério escolhido ("id_tipo_fase_conexao IN(1,3)").</summary>
    Public Sub Apply_Filter(ByVal Criterion As String)
        istr_criterion = Criterion
        Search()
    End Sub

#End Region

#Region "Command triggers"

    Private Sub Dwg_Segmento_SelectionChanged(sender As Object, e As EventArgs) Handles Dwg_Segmento.SelectionChanged
        If Dwg_Segmento.CurrentRow Is Nothing Then Exit Sub

        With Dwg_Segmento.CurrentRow
            Txt_Id.Text = .Cells("id").Value.ToString
            Txt_F_Nox.Text = .Cells("f_nox").Value.ToString
            Txt_F_Noy.Text = .Cells("f_noy").Value.ToString
            Txt_S_Nox.Text = .Cells("s_nox").Value.ToString
            Txt_S_Noy.Text = .Cells("s_noy").Value.ToString
        End With
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Save_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Save.Click
        Dim ldbl_Id As Double = get_Value_Field_Id(Me, CO_TextBox_Id)

        Try
            ' Grava as coordenadas do segmento escolhido; texto que não é número vai como 0.
            Dim lcmd As New ADODB.Command With {.ActiveConnection = Adodb_Connection,
                .CommandText = "UPDATE `" & Integracao.BD_Falcon & "`.`" & istr_table_name & "` SET `f_nox` = ?, `f_noy` = ?, `s_nox` = ?, `s_noy` = ? WHERE `id` = ?"}
            For Each ltxt As TextBox In {Txt_F_Nox, Txt_F_Noy, Txt_S_Nox, Txt_S_Noy}
                lcmd.Parameters.Add(lcmd.CreateParameter(ltxt.Name, ADODB.DataTypeEnum.adDouble, , , CDbl(IIf(IsNumeric(ltxt.Text), ltxt.Text, 0))))
            Next
            lcmd.Parameters.Add(lcmd.CreateParameter("id", ADODB.DataTypeEnum.adDouble, , , ldbl_Id))
            lcmd.Execute()

            Search(ldbl_Id)

        Catch ex As Exception
            With Adodb_Connection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Displacement_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Displacement.Click
        ' O deslocamento escreve as coordenadas nos campos desta tela; Salvar as grava.
        Using lfrm As New Frm_Displacement_Segment
            lfrm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Divide_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Divide.Click
        Dim ldbl_Id As Double = get_Value_Field_Id(Me, CO_TextBox_Id)

        ' A divisão lê o segmento de Txt_Id e a tabela do Name desta tela; ela se descarta ao fechar.
        Dim lfrm As New Frm_Divide_Segment_Notable_Point
        lfrm.ShowDialog(Me)

        Search(ldbl_Id)
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Join_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Join.Click
        Dim llst_Points As New List(Of Falcon_Dic.Clas_Gis_Point)

        For Each ldgr As DataGridViewRow In Dwg_Segmento.SelectedRows
            llst_Points.Add(New Falcon_Dic.Clas_Gis_Point With {.table = istr_table_name, .id = CDbl(ldgr.Cells("id").Value)})
        Next

        ' Sem ids a junção carregaria todos os segmentos da tabela.
        If llst_Points.Count < 2 Then
            MessageBox.Show("Selecione os segmentos que deseja juntar!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Using lfrm As New Frm_Join_Segment_Notable_Point(llst_Points)
            lfrm.ShowDialog(Me)
        End Using

        Search()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Filter_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Filter.Click
        ' Os faseamentos marcados voltam por Apply_Filter.
        Using lfrm As New Frm_Filters_Result(CO_Column_Id_Tipo_Fase_Conexao.Replace("id_", ""))
            lfrm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Me.Close()
    End Sub

#End Region

End Class
