''' <summary>
''' Janela "aguarde" mostrada (Show, sem modal) enquanto quem a abriu trabalha na thread da
''' interface: ela se desenha por inteiro ao aparecer, fica acima do dono e fora da barra de
''' tarefas.
''' </summary>
Public Class Frm_Aguarde
    Inherits Form

    Private ReadOnly Lbl_Message As New Label

    Public Sub New()
        Me.New("Aguarde, processando...")
    End Sub

    Public Sub New(ByVal Message As String)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(360, 80)
        Me.Text = Default_MessageBox_System
        Lbl_Message.Dock = DockStyle.Fill
        Lbl_Message.TextAlign = ContentAlignment.MiddleCenter
        Lbl_Message.Text = Message
        Me.Controls.Add(Lbl_Message)
    End Sub

    Private Sub Frm_Aguarde_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.Refresh()
    End Sub

End Class
