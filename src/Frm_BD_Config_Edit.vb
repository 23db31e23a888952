' Dialog that asks for a connection profile name, to create a new one or rename an existing one.
' The constructor picks the mode and sets the caption, and the confirm handler later reads that
' caption to choose the owner method. On confirm, the name is checked against the value names
' under a current-user registry key. If it is free, the owner form's insert or rename method is
' called late-bound by its stored name, and then the dialog closes.
Imports Microsoft.Win32
Imports Falcon_Sup.Clas_Main
Public Class Frm_BD_Config_Edit
    Private istr_Previous_Name As String = String.Empty
    ''' <summary>
    ''' Registry path prefix under HKEY_CURRENT_USER. "conexoes" is appended to it directly, so the
    ''' prefix has to end with its own separator.
    ''' </summary>
    Private istr_Key_Value As String = String.Empty
    ''' <summary>
    ''' Names of public methods on the owner form, resolved at run time through CallByName. A wrong
    ''' name only fails when Confirm is clicked.
    ''' </summary>
    Private istr_Method_Insert As String = String.Empty
    Private istr_Method_Rename As String = String.Empty
    Private ibln_visual_styles As Boolean = False
    Public Sub New(ByVal Previous_Name As String, ByVal Key_Value As String, ByVal Method_Insert As String, ByVal Method_Rename As String, Optional ByVal Inserting As Boolean = True, Optional ByVal Visual_Style As Boolean = False)
        InitializeComponent()
        ' The caption doubles as the mode flag: Btn_Confirm_Click compares Me.Text to "Nova
        ' Conexão", so changing this text also changes which owner method runs.
        If Inserting Then
            Me.Text = "Nova Conexão"
            Txt_Profile_Name.Text = "NovaConexão"
        Else
            Me.Text = "Renomear Conexão"
            Txt_Profile_Name.Text = Previous_Name
        End If
        Me.istr_Key_Value = Key_Value
        Me.istr_Previous_Name = Previous_Name
        Me.istr_Method_Insert = Method_Insert
        Me.istr_Method_Rename = Method_Rename
        Me.ibln_visual_styles = Visual_Style
    End Sub
    Private Sub Frm_BD_Config_Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Owner IsNot Nothing Then
            Me.Icon = Me.Owner.Icon
            ' Restyling only happens when an owner exists. The form is hidden and layout suspended
            ' so the borderless, image-backed look is applied and centred on the owner before it
            ' is shown.
            If Me.ibln_visual_styles Then
                Me.Visible = False
                Me.SuspendLayout()
                Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
                Me.Padding = New System.Windows.Forms.Padding(10, 150, 10, 10)
                Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
                ' Magenta pixels of the background image become see-through, which gives the
                ' borderless form its shape.
                Me.TransparencyKey = System.Drawing.Color.Magenta
                Me.Size = New System.Drawing.Point(448, 396)
                Me.BackgroundImage = My.Resources.login_falcon
                Me.Lbl_Nome_Conexao.ForeColor = System.Drawing.SystemColors.Window
                With Me.Btn_Cancel
                    .FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
                    .FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
                    .FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(64, 64, 64)
                End With
                With Me.Btn_Confirm
                    .FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
                    .FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
                    .FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(64, 64, 64)
                End With
                Center_Form_By_Owner(Me, Me.Owner)
                Me.ResumeLayout()
                Me.Visible = True
                Me.BringToFront()
            End If
        End If
    End Sub
    Private Sub Frm_BD_Config_Edit_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        ' The form disposes itself on close, so callers should not reuse the instance after
        ' ShowDialog returns.
        MyBase.Dispose()
    End Sub
    Private Sub Btn_Confirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Confirm.Click
        ' In rename mode, confirming an unchanged name is rejected here if the previous name is
        ' stored as a value under the key.
        If Me.Profile_Exists(Me.Txt_Profile_Name.Text) Then
            MessageBox.Show("Já existe um perfil com este nome!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            With Me.Txt_Profile_Name
                .Focus()
                .SelectAll()
            End With
            Exit Sub
        End If
        ' Without an owner, no method is called and the dialog just closes.
        If Me.Owner IsNot Nothing Then
            If Me.Text = "Nova Conexão" Then
                CallByName(Me.Owner, Me.istr_Method_Insert, CallType.Method, Me.Txt_Profile_Name.Text.Trim)
            Else
                ' CallByName spreads the array into two arguments, the previous name and then the
                ' new one, so the owner's method takes those two strings.
                CallByName(Me.Owner, Me.istr_Method_Rename, CallType.Method, New String() {Me.istr_Previous_Name, Me.Txt_Profile_Name.Text.Trim})
            End If
        End If
        ' Closing goes through the Cancel button's handler, so both buttons share one exit path.
        Me.Btn_Cancel.PerformClick()
    End Sub
    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub
    Private Function Profile_Exists(ByVal pPerfil As String) As Boolean
        Dim lRegistro As String
        Dim bln_Result As Boolean = False
        Dim _key As RegistryKey
        ' The key is opened read-only. If it is missing, there are no saved profiles and the
        ' result stays False.
        _key = Registry.CurrentUser.OpenSubKey(Me.istr_Key_Value & "conexoes", False)
        If _key IsNot Nothing Then
            For Each lRegistro In _key.GetValueNames
                ' Only the input is trimmed. For example, " Prod " matches a stored value named
                ' "Prod", but a stored name with spaces around it would not match.
                If lRegistro = pPerfil.Trim Then
                    bln_Result = True
                    Exit For
                End If
            Next lRegistro
            _key.Close()
        End If
        Profile_Exists = bln_Result
    End Function
End Class
