''' <summary>
''' Requisição do almoxarifado de uma O.S.: o dono que Frm_Seleciona_Saida_Almox pede, com as
''' caixas Txt_Id_Saida_Almox e Txt_Ds_Saida_Almox que o seu OK preenche.
''' </summary>
Public Class Frm_Os_Requisicao_Almox

#Region " - Form Events - "
    Private Sub Frm_Os_Requisicao_Almox_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.Owner IsNot Nothing Then Me.Icon = Me.Owner.Icon
    End Sub

    Private Sub Frm_Os_Requisicao_Almox_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'Trazendo o último formulário a vista, caso o formulário seja fechado.
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        Me.Dispose()
    End Sub
#End Region

#Region " - Controls Events - "
    ''' <summary>Abre a seleção com a requisição atual; o OK dela escreve a escolhida nas caixas deste formulário.</summary>
    Private Sub Btn_Localiza_Saida_Almox_Click(sender As Object, e As EventArgs) Handles Btn_Localiza_Saida_Almox.Click
        Dim Obj_Frm As Frm_Seleciona_Saida_Almox = New Frm_Seleciona_Saida_Almox(0, 0, 0, CDbl(Txt_Id_Saida_Almox.Text), Txt_Ds_Saida_Almox.Text)
        Obj_Frm.ShowDialog(Me)
    End Sub
#End Region

End Class
