<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Login
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lbl_User = New System.Windows.Forms.Label()
        Me.Txt_User = New System.Windows.Forms.TextBox()
        Me.Lbl_Password = New System.Windows.Forms.Label()
        Me.Txt_Password = New System.Windows.Forms.TextBox()
        Me.Btn_Enter = New System.Windows.Forms.Button()
        Me.Btn_Connection = New System.Windows.Forms.Button()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_User
        '
        Me.Lbl_User.AutoSize = True
        Me.Lbl_User.Location = New System.Drawing.Point(20, 20)
        Me.Lbl_User.Name = "Lbl_User"
        Me.Lbl_User.Text = "Usuário:"
        '
        'Txt_User
        '
        Me.Txt_User.Location = New System.Drawing.Point(90, 17)
        Me.Txt_User.Name = "Txt_User"
        Me.Txt_User.Size = New System.Drawing.Size(200, 20)
        Me.Txt_User.TabIndex = 0
        '
        'Lbl_Password
        '
        Me.Lbl_Password.AutoSize = True
        Me.Lbl_Password.Location = New System.Drawing.Point(20, 50)
        Me.Lbl_Password.Name = "Lbl_Password"
        Me.Lbl_Password.Text = "Senha:"
        '
        'Txt_Password
        '
        Me.Txt_Password.Location = New System.Drawing.Point(90, 47)
        Me.Txt_Password.Name = "Txt_Password"
        Me.Txt_Password.Size = New System.Drawing.Size(200, 20)
        Me.Txt_Password.TabIndex = 1
        Me.Txt_Password.UseSystemPasswordChar = True
        '
        'Btn_Enter
        '
        Me.Btn_Enter.Location = New System.Drawing.Point(20, 85)
        Me.Btn_Enter.Name = "Btn_Enter"
        Me.Btn_Enter.Size = New System.Drawing.Size(85, 27)
        Me.Btn_Enter.TabIndex = 2
        Me.Btn_Enter.Text = "&Entrar"
        '
        'Btn_Connection
        '
        Me.Btn_Connection.Location = New System.Drawing.Point(112, 85)
        Me.Btn_Connection.Name = "Btn_Connection"
        Me.Btn_Connection.Size = New System.Drawing.Size(85, 27)
        Me.Btn_Connection.TabIndex = 3
        Me.Btn_Connection.Text = "&Conexão"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Exit.Location = New System.Drawing.Point(205, 85)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(85, 27)
        Me.Btn_Exit.TabIndex = 4
        Me.Btn_Exit.Text = "&Sair"
        '
        'Frm_Login
        '
        Me.AcceptButton = Me.Btn_Enter
        Me.CancelButton = Me.Btn_Exit
        Me.ClientSize = New System.Drawing.Size(310, 130)
        Me.Controls.Add(Me.Lbl_User)
        Me.Controls.Add(Me.Txt_User)
        Me.Controls.Add(Me.Lbl_Password)
        Me.Controls.Add(Me.Txt_Password)
        Me.Controls.Add(Me.Btn_Enter)
        Me.Controls.Add(Me.Btn_Connection)
        Me.Controls.Add(Me.Btn_Exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Falcon - Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl_User As System.Windows.Forms.Label
    Friend WithEvents Txt_User As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Password As System.Windows.Forms.Label
    Friend WithEvents Txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Enter As System.Windows.Forms.Button
    Friend WithEvents Btn_Connection As System.Windows.Forms.Button
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
End Class
