<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BD_Config_Edit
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lbl_Nome_Conexao = New System.Windows.Forms.Label()
        Me.Txt_Profile_Name = New System.Windows.Forms.TextBox()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_Confirm = New System.Windows.Forms.Button()
        Me.Pnl_Manager = New System.Windows.Forms.Panel()
        Me.Pnl_Buttons = New System.Windows.Forms.Panel()
        Me.Pnl_Manager.SuspendLayout()
        Me.Pnl_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_Nome_Conexao
        '
        Me.Lbl_Nome_Conexao.AutoSize = True
        Me.Lbl_Nome_Conexao.Location = New System.Drawing.Point(10, 8)
        Me.Lbl_Nome_Conexao.Name = "Lbl_Nome_Conexao"
        Me.Lbl_Nome_Conexao.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_Nome_Conexao.TabIndex = 0
        Me.Lbl_Nome_Conexao.Text = "Nome:"
        '
        'Txt_Profile_Name
        '
        Me.Txt_Profile_Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Profile_Name.Location = New System.Drawing.Point(10, 26)
        Me.Txt_Profile_Name.Name = "Txt_Profile_Name"
        Me.Txt_Profile_Name.Size = New System.Drawing.Size(206, 23)
        Me.Txt_Profile_Name.TabIndex = 1
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Cancel.AutoSize = True
        Me.Btn_Cancel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Cancel.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Cancel.FlatAppearance.BorderSize = 0
        Me.Btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Cancel.Image = Global.Falcon_Sys.My.Resources.Resources.remove32x32
        Me.Btn_Cancel.Location = New System.Drawing.Point(178, 3)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(38, 38)
        Me.Btn_Cancel.TabIndex = 3
        Me.Btn_Cancel.UseVisualStyleBackColor = False
        '
        'Btn_Confirm
        '
        Me.Btn_Confirm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Confirm.AutoSize = True
        Me.Btn_Confirm.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Confirm.FlatAppearance.BorderSize = 0
        Me.Btn_Confirm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Confirm.Image = Global.Falcon_Sys.My.Resources.Resources.accept32x32
        Me.Btn_Confirm.Location = New System.Drawing.Point(125, 3)
        Me.Btn_Confirm.Name = "Btn_Confirm"
        Me.Btn_Confirm.Size = New System.Drawing.Size(38, 38)
        Me.Btn_Confirm.TabIndex = 2
        Me.Btn_Confirm.UseVisualStyleBackColor = True
        '
        'Pnl_Manager
        '
        Me.Pnl_Manager.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_Manager.Controls.Add(Me.Lbl_Nome_Conexao)
        Me.Pnl_Manager.Controls.Add(Me.Txt_Profile_Name)
        Me.Pnl_Manager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Manager.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_Manager.Name = "Pnl_Manager"
        Me.Pnl_Manager.Size = New System.Drawing.Size(226, 55)
        Me.Pnl_Manager.TabIndex = 4
        '
        'Pnl_Buttons
        '
        Me.Pnl_Buttons.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_Buttons.Controls.Add(Me.Btn_Confirm)
        Me.Pnl_Buttons.Controls.Add(Me.Btn_Cancel)
        Me.Pnl_Buttons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pnl_Buttons.Location = New System.Drawing.Point(0, 55)
        Me.Pnl_Buttons.Name = "Pnl_Buttons"
        Me.Pnl_Buttons.Size = New System.Drawing.Size(226, 46)
        Me.Pnl_Buttons.TabIndex = 5
        '
        'Frm_BD_Config_Edit
        '
        Me.AcceptButton = Me.Btn_Confirm
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn_Cancel
        Me.ClientSize = New System.Drawing.Size(226, 101)
        Me.Controls.Add(Me.Pnl_Manager)
        Me.Controls.Add(Me.Pnl_Buttons)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_BD_Config_Edit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nova Conexão"
        Me.Pnl_Manager.ResumeLayout(False)
        Me.Pnl_Manager.PerformLayout()
        Me.Pnl_Buttons.ResumeLayout(False)
        Me.Pnl_Buttons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl_Nome_Conexao As System.Windows.Forms.Label
    Friend WithEvents Txt_Profile_Name As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_Confirm As System.Windows.Forms.Button
    Friend WithEvents Pnl_Manager As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Buttons As System.Windows.Forms.Panel
End Class
