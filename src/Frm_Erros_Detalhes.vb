''' <summary>
''' Shows one stored error, chosen by the id given to the constructor. On load and on every change
''' of the field selector, Pesquisar rereads that error's row and shows the chosen column in the
''' text box.
''' </summary>
Public Class Frm_Erros_Detalhes
    Public id_erro As Double

    Sub New(pID_Erro As Double)

        ' Esta chamada é exigida pela Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada InitializeComponent().
        id_erro = pID_Erro

    End Sub

    Private Sub Frm_Erros_Detalhes_Load(sender As Object, e As EventArgs) Handles Me.Load

        Cmb_Campo.SelectedIndex = 0
        ' Cleared here so the box stays empty if no row has this id.
        Txt_Info.Text = ""
        Pesquisar()

    End Sub

    Private Sub Frm_Erros_Detalhes_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Me.Owner.BringToFront()

    End Sub

    Private Sub Frm_Erros_Detalhes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        'ESCAPE PARA SAIR
        If e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Private Sub Pesquisar()
        Dim SQL, Form As String
        Dim Rst As New ADODB.Recordset

        SQL = "select `descricao`,`sql`,`form` from erro where id=" & id_erro

        ' The result goes into the shared Fal_Control.Backoffice flag; the recordset is read and
        ' closed only when it is True.
        Fal_Control.Backoffice = Falcon_Sup.Clas_MySQL.Query_Consult(SQL, Rst, True, True)
        If Fal_Control.Backoffice = True Then

            If Rst.RecordCount > 0 Then
                ' Index 0, 1 and 2 pick the descricao, sql and form columns; any other index
                ' leaves the text unchanged.
                If Cmb_Campo.SelectedIndex = 0 Then
                    Txt_Info.Text = Rst.Fields("descricao").Value.ToString
                ElseIf Cmb_Campo.SelectedIndex = 1 Then
                    Txt_Info.Text = Rst.Fields("sql").Value.ToString
                ElseIf Cmb_Campo.SelectedIndex = 2 Then
                    Txt_Info.Text = Rst.Fields("form").Value.ToString
                End If

            End If

            Rst.Close()

        End If

    End Sub

    Private Sub Cmb_Campo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Campo.SelectedIndexChanged
        Pesquisar()
    End Sub
End Class
