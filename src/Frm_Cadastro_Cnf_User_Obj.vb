''' <summary>
''' Controls, tabs and layout are built in this class's designer partial.
''' </summary>
Public Class Frm_Cadastro_Cnf_User_Obj

    Private Sub Frm_Cadastro_Cnf_User_Obj_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Suppressing the key press keeps Escape from also reaching the focused control.
                e.SuppressKeyPress = True
                ' When the close button is disabled, Escape does nothing, so disabling the button
                ' also blocks closing by keyboard.
                If Tsp_Tools_Bars_Tsb_Closed.Enabled = True Then
                    Tsp_Tools_Bars_Tsb_Closed.PerformClick()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs for both toolbar clicks and Escape.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Me.Close()
    End Sub

End Class
