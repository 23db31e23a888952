' Lets the user keep named MySQL connection profiles in the current user's registry, pick one as
' the active connection, and optionally hand its settings to a login form. Under the base key, the
' "conexoes" subkey holds one empty value per profile name, and "conexoes\detalhes" holds the
' values "<name>;Host", ";User", ";Pass" and ";Port". Loading fills the combo box, and each
' selection copies that profile's host and port into the text boxes. Save, Rename and Insert write
' those boxes back. Confirm records the chosen profile in values on the base key itself and then
' closes.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports Falcon_Sup

Public Class Frm_BD_Config

    ''' <summary>
    ''' When set, the form switches to a borderless skinned layout and hides this form while it is
    ''' open. Save also checks its name to decide whether to push new connection settings into it.
    ''' </summary>
    Public Property Ifrm_Owner As Form

    ''' <summary>
    ''' Set to True only by the Cancel button, so callers can tell a cancel apart from a Confirm or
    ''' a window close.
    ''' </summary>
    Public Property Ibln_Cancel As Boolean = False

    ''' <summary>
    ''' This is a relative HKEY_CURRENT_USER path ending in a backslash, so "conexoes" and
    ''' "conexoes\detalhes" can be appended directly.
    ''' </summary>
    Dim istr_Key_Value As String = "Software\CalvaBex\" & Falcon_Sup.Clas_Main.System_Name & "\"
    ''' <summary>
    ''' Host and port baselines for Confirm's change check. They are filled only while empty, so
    ''' after the first load they keep the first profile's values until Save replaces them.
    ''' </summary>
    Dim istr_Old_Host As String = String.Empty
    Dim istr_Old_Port As String = String.Empty
    ''' <summary>
    ''' True only after the skinned layout is applied. It is passed on to the rename dialog.
    ''' </summary>
    Dim ibln_visual_style As Boolean = False

#Region "Form Events"

    ''' <summary>
    ''' The skinned branch hides both windows while it restyles, then shows this form again. With no
    ''' Ifrm_Owner, it just borrows the owner's icon and centres on it.
    ''' </summary>
    Private Sub Frm_BD_Config_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Ifrm_Owner IsNot Nothing Then

            Ifrm_Owner.Visible = False
            Me.Visible = False

            ' Layout is suspended so the many size, padding and style changes below are applied in
            ' one pass.
            Me.SuspendLayout()

            Me.AutoScaleMode = Windows.Forms.AutoScaleMode.Font

            Me.Padding = New Padding(10, 150, 10, 3)

            Me.BackgroundImageLayout = ImageLayout.Stretch

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

            Me.SizeGripStyle = Windows.Forms.SizeGripStyle.Hide

            ' Pixels of this exact colour in the background image are drawn see-through, which
            ' gives the borderless form its shaped outline.
            Me.TransparencyKey = Color.Magenta

            Me.Size = New Point(448, 396)

            Me.BackgroundImage = My.Resources.login_falcon

            Gbx_Information.ForeColor = SystemColors.Window

            Tsp_Tools_Bars.BackColor = Color.Transparent
            Tsp_Tools_Bars_Aux.BackColor = Color.Transparent

            Tsp_Tools_Bars.Padding = New Padding(50, 0, 0, 0)
            Tsp_Tools_Bars_Aux.Padding = New Padding(0, 0, 10, 5)

            Tsp_Tools_Bars_Aux_Tsb_Cancel.ForeColor = SystemColors.Window
            Tsp_Tools_Bars_Aux_Tsb_Cancel.Padding = New Padding(30, 0, 0, 0)

            Tsp_Tools_Bars_Aux_Tsb_Confirm.ForeColor = SystemColors.Window
            Tsp_Tools_Bars_Aux_Tsb_Confirm.Padding = New Padding(30, 0, 0, 0)

            Tsp_Tools_Bars_Tsb_New.ForeColor = SystemColors.Window
            Tsp_Tools_Bars_Tsb_New.Padding = New Padding(30, 0, 0, 0)

            Tsp_Tools_Bars_Tsb_Save.ForeColor = SystemColors.Window
            Tsp_Tools_Bars_Tsb_Save.Padding = New Padding(30, 0, 0, 0)

            Tsp_Tools_Bars_Tsb_Rename.ForeColor = SystemColors.Window
            Tsp_Tools_Bars_Tsb_Rename.Padding = New Padding(30, 0, 0, 0)

            Tsp_Tools_Bars_Tsb_Delete.ForeColor = SystemColors.Window
            Tsp_Tools_Bars_Tsb_Delete.Padding = New Padding(30, 0, 0, 0)

            Lbl_Profile.ForeColor = SystemColors.Window
            Lbl_Host_Name_IP.ForeColor = SystemColors.Window
            Lbl_Port.ForeColor = SystemColors.Window

            Tsp_Tools_Bars.RenderMode = ToolStripRenderMode.System
            Tsp_Tools_Bars_Aux.RenderMode = ToolStripRenderMode.System

            Me.ShowInTaskbar = True

            Clas_Main.Center_Form_By_Owner(Me, Ifrm_Owner)

            Me.ResumeLayout()

            Me.Visible = True
            Me.BringToFront()
            Ifrm_Owner.Visible = False
            ibln_visual_style = True

        Else

            If Me.Owner IsNot Nothing Then

                Me.Icon = Owner.Icon

                Clas_Main.Center_Form_By_Owner(Me, Owner)

            End If

        End If

        ' If MySqlPerfil is missing or names a profile that is no longer listed, FindStringExact
        ' returns -1 and nothing is selected. Otherwise the selection fires SelectedIndexChanged,
        ' which fills the host and port boxes.
        Load_Profiles()
        Cmb_Profile.SelectedIndex = Cmb_Profile.FindStringExact(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\" & istr_Key_Value, "MySqlPerfil", ""))

    End Sub

    Private Sub Frm_BD_Config_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        If Me.Owner IsNot Nothing Then Owner.BringToFront()
        ' The form disposes itself on close, so each use needs a new instance.
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Maps Ctrl+N/S/R/E/C/A, F2, Enter and Escape to toolbar buttons. Each goes through
    ''' PerformClick only when the button is enabled, so the keyboard cannot trigger a disabled
    ''' action. SuppressKeyPress keeps the key from also reaching the focused control.
    ''' </summary>
    Private Sub Frm_BD_Config_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.Control Then

            Select Case e.KeyCode

                Case Keys.N

                    e.SuppressKeyPress = True
                    If Tsp_Tools_Bars_Tsb_New.Enabled Then Tsp_Tools_Bars_Tsb_New.PerformClick()
                    Return

                Case Keys.S

                    e.SuppressKeyPress = True
                    If Tsp_Tools_Bars_Tsb_Save.Enabled Then Tsp_Tools_Bars_Tsb_Save.PerformClick()
                    Return

                Case Keys.R

                    e.SuppressKeyPress = True
                    If Tsp_Tools_Bars_Tsb_Rename.Enabled Then Tsp_Tools_Bars_Tsb_Rename.PerformClick()
                    Return

                Case Keys.E

                    e.SuppressKeyPress = True
                    If Tsp_Tools_Bars_Tsb_Delete.Enabled Then Tsp_Tools_Bars_Tsb_Delete.PerformClick()
                    Return

                Case Keys.C

                    e.SuppressKeyPress = True
                    If Tsp_Tools_Bars_Aux_Tsb_Confirm.Enabled Then Tsp_Tools_Bars_Aux_Tsb_Confirm.PerformClick()
                    Return

                Case Keys.A

                    e.SuppressKeyPress = True
                    If Tsp_Tools_Bars_Aux_Tsb_Cancel.Enabled Then Tsp_Tools_Bars_Aux_Tsb_Cancel.PerformClick()
                    Return

            End Select

        Else

            Select Case e.KeyCode

                Case Keys.F2

                    e.SuppressKeyPress = True
                    If Tsp_Tools_Bars_Tsb_Rename.Enabled Then Tsp_Tools_Bars_Tsb_Rename.PerformClick()
                    Return

                Case Keys.Enter

                    e.SuppressKeyPress = True
                    If Tsp_Tools_Bars_Aux_Tsb_Confirm.Enabled Then Tsp_Tools_Bars_Aux_Tsb_Confirm.PerformClick()
                    Return

                Case Keys.Escape

                    e.SuppressKeyPress = True
                    If Tsp_Tools_Bars_Aux_Tsb_Cancel.Enabled Then Tsp_Tools_Bars_Aux_Tsb_Cancel.PerformClick()
                    Return

            End Select

        End If

    End Sub

#End Region

#Region "Main Toolbar - Vertical"

    ''' <summary>
    ''' The edit dialog is seeded with the selected profile's name, or "LocalHost" when nothing is
    ''' selected. It also receives the base key and the names of this form's public Insert_Profile
    ''' and Rename_Profile methods as strings.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_New_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_New.Click

        Dim Current_Profile As String = String.Empty

        With Cmb_Profile

            If Not .SelectedIndex < 0 Then

                Current_Profile = Cmb_Profile.SelectedItem.ToString

            Else

                Current_Profile = "LocalHost"

            End If

        End With

        Dim Frm_BD_Config_Profile_New As New Frm_BD_Config_Edit(Current_Profile, istr_Key_Value, "Insert_Profile", "Rename_Profile", True, False)
        Frm_BD_Config_Profile_New.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Does nothing without a selection. The user and password stored are always the Clas_MySQL
    ''' defaults, not anything typed on this form.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Save_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Save.Click

        If Cmb_Profile.SelectedIndex > -1 Then

            With My.Computer.Registry

                .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", Cmb_Profile.SelectedItem & ";Host", Txt_Host_Name_IP.Text, RegistryValueKind.String)
                .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", Cmb_Profile.SelectedItem & ";User", Clas_MySQL.Mysql_User_Default, RegistryValueKind.String)
                .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", Cmb_Profile.SelectedItem & ";Pass", Clas_Main.Crypt(Clas_MySQL.Mysql_PassWord_Default), RegistryValueKind.String)
                .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", Cmb_Profile.SelectedItem & ";Port", Txt_Port.Text, RegistryValueKind.String)

            End With

            ' The login-form check matches the owner's name case-insensitively against "frm_login"
            ' or "frmlogin". Ifrm_Owner takes precedence, and Me.Owner is checked only when
            ' Ifrm_Owner is Nothing.
            If Ifrm_Owner IsNot Nothing Then

                If Ifrm_Owner.Name.ToLower = "frm_login" OrElse Ifrm_Owner.Name.ToLower = "frmlogin" Then

                    Clas_MySQL.MySql_Host_Name = Txt_Host_Name_IP.Text
                    Clas_MySQL.MySql_Port_Number = Txt_Port.Text
                    Clas_MySQL.MySql_User_Name = Clas_MySQL.Mysql_User_Default
                    Clas_MySQL.MySql_PassWord = Clas_MySQL.Mysql_PassWord_Default

                    ' This is a late-bound call, so the owner must expose a public
                    ' Initialize_Connection method. Otherwise CallByName raises a
                    ' MissingMemberException at run time.
                    CallByName(Ifrm_Owner, "Initialize_Connection", CallType.Method)

                End If

            Else

                If Me.Owner IsNot Nothing Then

                    If Me.Owner.Name.ToLower = "frm_login" OrElse Me.Owner.Name.ToLower = "frmlogin" Then

                        Clas_MySQL.MySql_Host_Name = Txt_Host_Name_IP.Text
                        Clas_MySQL.MySql_Port_Number = Txt_Port.Text
                        Clas_MySQL.MySql_User_Name = Clas_MySQL.Mysql_User_Default
                        Clas_MySQL.MySql_PassWord = Clas_MySQL.Mysql_PassWord_Default

                        CallByName(Me.Owner, "Initialize_Connection", CallType.Method)

                    End If

                End If

            End If

            ' Moving the baseline here means a later Confirm sees no change and does not ask to
            ' save again.
            istr_Old_Host = Txt_Host_Name_IP.Text
            istr_Old_Port = Txt_Port.Text

        End If

    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Rename_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Rename.Click

        If Cmb_Profile.SelectedIndex > -1 Then

            Dim Frm_BD_Config_Rename As New Frm_BD_Config_Edit(Cmb_Profile.SelectedItem.ToString, istr_Key_Value, "Insert_Profile", "Rename_Profile", False, ibln_visual_style)
            Frm_BD_Config_Rename.ShowDialog(Me)

        End If

    End Sub

    ''' <summary>
    ''' Runs only after a Yes answer; the dialog's default button is No. OpenSubKey returns Nothing
    ''' if a subkey is absent, and DeleteValue throws if any of the five values is missing. In
    ''' either case the remaining deletions are not reached.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_Delete_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Delete.Click

        Dim Current_Key_Value As RegistryKey = Nothing

        If Cmb_Profile.SelectedIndex > -1 Then

            If MessageBox.Show("Deseja excluir o perfil selecionado?", Clas_Main.Default_MessageBox_System, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Current_Key_Value = My.Computer.Registry.CurrentUser.OpenSubKey(istr_Key_Value & "conexoes", True)

                With Current_Key_Value
                    .DeleteValue(Cmb_Profile.SelectedItem)
                End With

                Current_Key_Value = My.Computer.Registry.CurrentUser.OpenSubKey(istr_Key_Value & "conexoes\detalhes", True)

                With Current_Key_Value
                    .DeleteValue(Cmb_Profile.SelectedItem & ";Host")
                    .DeleteValue(Cmb_Profile.SelectedItem & ";User")
                    .DeleteValue(Cmb_Profile.SelectedItem & ";Pass")
                    .DeleteValue(Cmb_Profile.SelectedItem & ";Port")
                End With

                ' Reloading clears the combo box, which leaves no selection. The text boxes are
                ' therefore emptied by hand rather than through SelectedIndexChanged.
                Load_Profiles()

                Txt_Host_Name_IP.Clear()
                Txt_Port.Clear()

            End If

        End If

    End Sub

#End Region

#Region "Main Toolbar - Horizontal"

    ''' <summary>
    ''' The active-profile values on the base key are written before any change prompt, so they take
    ''' effect even if the user declines to save. The profile's details key is updated only through
    ''' Save.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Aux_Tsb_Confirm_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Aux_Tsb_Confirm.Click

        If Cmb_Profile.SelectedIndex > -1 Then

            With My.Computer.Registry

                .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value, "MySqlPerfil", Cmb_Profile.SelectedItem, RegistryValueKind.String)
                .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value, "MySqlHostName", Txt_Host_Name_IP.Text, RegistryValueKind.String)
                .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value, "MySqlUserName", Clas_MySQL.Mysql_User_Default, RegistryValueKind.String)
                .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value, "MySqlPassWord", Clas_Main.Crypt(Clas_MySQL.Mysql_PassWord_Default), RegistryValueKind.String)
                .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value, "MySqlPort", Txt_Port.Text, RegistryValueKind.String)

            End With

            If (istr_Old_Host <> Txt_Host_Name_IP.Text) Or (istr_Old_Port <> Txt_Port.Text) Then

                If MessageBox.Show("Você alterou os detalhes da conexão" & Microsoft.VisualBasic.vbCrLf & Microsoft.VisualBasic.vbCrLf & "Deseja salvar as alterações?", Clas_Main.Default_MessageBox_System, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    Tsp_Tools_Bars_Tsb_Save.PerformClick()

                End If

            End If

            Me.Close()

        Else

            MessageBox.Show("Selecione um perfil!", Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

    End Sub

    ''' <summary>
    ''' Closing fires FormClosed, which disposes the form; Ibln_Cancel must be read from the
    ''' instance afterwards.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Aux_Tsb_Cancel_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Aux_Tsb_Cancel.Click

        Ibln_Cancel = True
        Me.Close()

    End Sub

#End Region

#Region "Auxiliar Events"

#Region "Carrega Configurações de Conexão - Visual"

    Private Sub Cmb_Profile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Profile.SelectedIndexChanged

        ' Sender is late bound, so this handler only works while it is wired to the combo box.
        ' Values missing from the registry come back as empty strings.
        If sender.SelectedIndex > -1 Then

            Txt_Host_Name_IP.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", sender.SelectedItem & ";Host", "")
            Txt_Port.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", sender.SelectedItem & ";Port", "")

            If istr_Old_Host.Trim.Length = 0 Then

                istr_Old_Host = Txt_Host_Name_IP.Text

            End If

            If istr_Old_Port.Trim.Length = 0 Then

                istr_Old_Port = Txt_Port.Text

            End If

        End If

    End Sub

    Private Sub Txt_Campos_GotFocus(sender As Object, e As EventArgs) Handles Txt_Host_Name_IP.GotFocus,
                                                                              Txt_Port.GotFocus

        ' Selecting the whole text on focus means typing replaces the host or port instead of
        ' appending to it.
        sender.SelectAll()

    End Sub

#End Region

#End Region

#Region "Functions - Configurações de Conexão - Local"

    ''' <summary>
    ''' Each value name under "conexoes" is one profile, and the value data is ignored. If the
    ''' subkey does not exist yet, the list stays empty. The key is opened read-only.
    ''' </summary>
    Private Sub Load_Profiles()

        Dim Current_Key_Value As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(istr_Key_Value & "conexoes", False)

        ' Clearing the items resets SelectedIndex to -1 before the list is refilled.
        Cmb_Profile.Items.Clear()

        If Current_Key_Value IsNot Nothing Then

            For Each Sub_Key As String In Current_Key_Value.GetValueNames()

                Cmb_Profile.Items.Add(Sub_Key)

            Next

        End If

    End Sub

    Public Sub Insert_Profile(ByVal Profile_Name As String)

        With My.Computer.Registry

            .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes", Profile_Name, "", RegistryValueKind.String)
            .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", Profile_Name & ";Host", "127.0.0.1", RegistryValueKind.String)
            .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", Profile_Name & ";User", "root", RegistryValueKind.String)
            .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", Profile_Name & ";Pass", "", RegistryValueKind.String)
            .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", Profile_Name & ";Port", "3306", RegistryValueKind.String)

        End With

        Load_Profiles()
        Cmb_Profile.SelectedIndex = Cmb_Profile.FindStringExact(Profile_Name)

    End Sub

    ''' <summary>
    ''' The old entries are deleted before the new ones are written, so renaming a profile to its
    ''' own name still ends with a complete set of values. The new details take the host and port
    ''' currently in the text boxes, not the stored ones. DeleteValue throws if any old value is
    ''' missing.
    ''' </summary>
    Public Sub Rename_Profile(ByVal Previous_Name As String, ByVal New_Name As String)

        Dim Current_Key_Value As RegistryKey = Nothing

        Current_Key_Value = My.Computer.Registry.CurrentUser.OpenSubKey(istr_Key_Value & "conexoes", True)
        Current_Key_Value.DeleteValue(Previous_Name)

        Current_Key_Value = My.Computer.Registry.CurrentUser.OpenSubKey(istr_Key_Value & "conexoes\detalhes", True)

        With Current_Key_Value

            .DeleteValue(Previous_Name & ";Host")
            .DeleteValue(Previous_Name & ";User")
            .DeleteValue(Previous_Name & ";Pass")
            .DeleteValue(Previous_Name & ";Port")

        End With

        With My.Computer.Registry

            .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes", New_Name, "", RegistryValueKind.String)
            .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", New_Name & ";Host", Txt_Host_Name_IP.Text, RegistryValueKind.String)
            .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", New_Name & ";User", Clas_MySQL.Mysql_User_Default, RegistryValueKind.String)
            .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", New_Name & ";Pass", Clas_Main.Crypt(Clas_MySQL.Mysql_PassWord_Default), RegistryValueKind.String)
            .SetValue("HKEY_CURRENT_USER\" & istr_Key_Value & "conexoes\detalhes", New_Name & ";Port", Txt_Port.Text, RegistryValueKind.String)

        End With

        ' The list is reloaded so the new name appears, then selected so the boxes reflect the
        ' renamed profile.
        Load_Profiles()
        Cmb_Profile.SelectedIndex = Cmb_Profile.FindStringExact(New_Name)

    End Sub

#End Region

End Class
