''' <summary>
''' Lets the user view and edit the proxy settings held by Falcon_Sup.Mod_Hand: whether the proxy is
''' on, plus host, port, user name and password. Loading reads each value through the Get_ calls.
''' The check box's change handler then enables or disables the group box fields to match. Saving
''' checks that host and port are filled in before writing everything back through the Set_ calls.
''' Key presses and the toolbar buttons lead to the same Save and Close click handlers.
''' </summary>
Public Class Frm_Config_Proxy

    Private Sub Frm_Config_Proxy_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Not Owner Is Nothing Then Icon = Owner.Icon

        With Chk_Activate_Proxy
            ' Forcing True first means a False stored status always raises CheckedChanged, so the
            ' fields start disabled.
            .Checked = True ' Else Error Generate
            .Checked = Falcon_Sup.Mod_Hand.Get_Proxy_Status
        End With

        Txt_Host_Name.Text = Falcon_Sup.Mod_Hand.Get_Proxy_Host_Name
        Txt_Port.Text = Falcon_Sup.Mod_Hand.Get_Proxy_Port_Number
        Txt_User_Name.Text = Falcon_Sup.Mod_Hand.Get_Proxy_User_Name
        Txt_Password.Text = Falcon_Sup.Mod_Hand.Get_Proxy_Password

    End Sub

    Private Sub Frm_Config_Proxy_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If Not Owner Is Nothing Then Owner.BringToFront()
        ' The form is disposed once it is closed, so it cannot be shown again.
        Dispose()
    End Sub

    Private Sub Frm_Config_Proxy_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' Ctrl+S saves and Ctrl+F closes. SuppressKeyPress keeps the key from also reaching the
        ' focused control.
        If e.Control Then

            Select Case e.KeyCode

                Case Keys.S
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Save.PerformClick()

                Case Keys.F
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Close.PerformClick()

            End Select

        Else

            ' Plain Enter saves and Escape closes, wherever the focus is.
            Select Case e.KeyCode

                Case Keys.Enter
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Save.PerformClick()

                Case Keys.Escape
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Close.PerformClick()

            End Select

        End If

    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Close_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Close.Click
        Close()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Save_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Save.Click

        If Chk_Activate_Proxy.Checked Then

            ' The checks use trimmed text, but the untrimmed text is what gets stored. A port of "
            ' " counts as empty, while " 8080" is saved as typed.
            If Txt_Host_Name.Text.Trim.Length > 0 Then

                If Txt_Port.Text.Trim.Length > 0 Then

                    Falcon_Sup.Mod_Hand.Set_Proxy_Status(Chk_Activate_Proxy.Checked)
                    Falcon_Sup.Mod_Hand.Set_Proxy_Host_Name(Txt_Host_Name.Text)
                    Falcon_Sup.Mod_Hand.Set_Proxy_Port_Number(Txt_Port.Text)
                    Falcon_Sup.Mod_Hand.Set_Proxy_User_Name(Txt_User_Name.Text)
                    Falcon_Sup.Mod_Hand.Set_Proxy_Password(Txt_Password.Text)

                    MessageBox.Show("Dados gravados com sucesso!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    MessageBox.Show("Por favor, digite a porta de conexão ao proxy!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Txt_Port.Focus()
                    Exit Sub
                End If

            Else
                MessageBox.Show("Por favor, digite o endereço do proxy!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Txt_Host_Name.Focus()
                Exit Sub
            End If

        Else

            ' With the proxy off, only the status is written. The stored host, port and
            ' credentials keep their old values for the next time it is switched on.
            Falcon_Sup.Mod_Hand.Set_Proxy_Status(False)

            MessageBox.Show("Dados gravados com sucesso!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    Private Sub Chk_Activate_Proxy_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Activate_Proxy.CheckedChanged
        For Each Ctl As Control In Gbx_Information.Controls
            ' This skips the check box itself, so it never disables itself when it sits in the
            ' same group box.
            If Ctl IsNot sender Then Ctl.Enabled = sender.Checked
        Next
    End Sub

    Private Sub txt_Fields_GotFocus(sender As Object, e As EventArgs) Handles Txt_User_Name.GotFocus, Txt_Password.GotFocus, Txt_Host_Name.GotFocus, Txt_Port.GotFocus
        ' Selecting all on focus lets a new value replace the old one as soon as the user types.
        sender.SelectAll()
    End Sub

    Private Sub Txt_Port_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Port.KeyPress
        Falcon_Sup.Mod_Head.Integer_Only(e.KeyChar)
    End Sub

End Class
