''' <summary>
''' Designer defaults: point B, real coordinates, step 0.050 changing by 0.010.
''' </summary>
Public Class Frm_Displacement_Notable_Point

    '= Ao Carregar o Formulário
    Private Sub Frm_Displacement_Notable_Point_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Escape goes through the close button, so the form closes only while that button is enabled.
    ''' </summary>
    Private Sub Frm_Displacement_Notable_Point_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Keeps the Escape keystroke from reaching the focused control.
                e.SuppressKeyPress = True
                If Tsp_Tools_Bars_Tsb_Closed.Enabled = True Then
                    Tsp_Tools_Bars_Tsb_Closed.PerformClick()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Both a click and Escape, via PerformClick, close the form here.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Me.Close()
    End Sub
End Class
