''' <summary>
''' Designer defaults: point B, real coordinates, step 0.050 changing by 0.010.
''' </summary>
Public Class Frm_Displacement_Notable_Point

    '= Ao Carregar o Formulário
    Private Sub Frm_Displacement_Notable_Point_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
