<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Cadastro_Cnf_User_Access_Profile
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
        Me.components = New System.ComponentModel.Container()
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Saved = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip()
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Gbx_Usuarios = New System.Windows.Forms.GroupBox()
        Me.Btn_Localiza_User = New System.Windows.Forms.Button()
        Me.Lbl_Id_Profile = New System.Windows.Forms.Label()
        Me.Txt_Ds_Profile = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Profile = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_User = New System.Windows.Forms.TextBox()
        Me.Txt_Id_User = New System.Windows.Forms.TextBox()
        Me.Lbl_Id_User = New System.Windows.Forms.Label()
        Me.Gbx_Rules_Button = New System.Windows.Forms.GroupBox()
        Me.Chk_Rule_Default = New System.Windows.Forms.CheckBox()
        Me.Chk_Rule_Delete = New System.Windows.Forms.CheckBox()
        Me.Chk_Rule_Save = New System.Windows.Forms.CheckBox()
        Me.Chk_Rule_Print = New System.Windows.Forms.CheckBox()
        Me.Chk_Rule_New = New System.Windows.Forms.CheckBox()
        Me.Chk_Rule_Search = New System.Windows.Forms.CheckBox()
        Me.Gbx_Rules_Mov = New System.Windows.Forms.GroupBox()
        Me.Chk_Rule_Mov_Replace = New System.Windows.Forms.CheckBox()
        Me.Chk_Rule_Mov_Remove = New System.Windows.Forms.CheckBox()
        Me.Chk_Rule_Mov_Include = New System.Windows.Forms.CheckBox()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Sts_Barra_Situacao.SuspendLayout()
        Me.Gbx_Usuarios.SuspendLayout()
        Me.Gbx_Rules_Button.SuspendLayout()
        Me.Gbx_Rules_Mov.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Saved, Me.Tsp_Tools_Bars_Tsb_Closed})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(353, 54)
        Me.Tsp_Tools_Bars.TabIndex = 0
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Saved
        '
        Me.Tsp_Tools_Bars_Tsb_Saved.Image = My.Resources.Resources.accept32x32
        Me.Tsp_Tools_Bars_Tsb_Saved.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Saved.Name = "Tsp_Tools_Bars_Tsb_Saved"
        Me.Tsp_Tools_Bars_Tsb_Saved.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Tools_Bars_Tsb_Saved.Text = "&Salvar"
        Me.Tsp_Tools_Bars_Tsb_Saved.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Saved.ToolTipText = "Salvar Comando"
        '
        'Tsp_Tools_Bars_Tsb_Closed
        '
        Me.Tsp_Tools_Bars_Tsb_Closed.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Tools_Bars_Tsb_Closed.Image = My.Resources.Resources.home32x32
        Me.Tsp_Tools_Bars_Tsb_Closed.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Closed.Name = "Tsp_Tools_Bars_Tsb_Closed"
        Me.Tsp_Tools_Bars_Tsb_Closed.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Tools_Bars_Tsb_Closed.Text = "&Fechar"
        Me.Tsp_Tools_Bars_Tsb_Closed.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Ttp_TextoAjuda
        '
        Me.Ttp_TextoAjuda.AutoPopDelay = 5000
        Me.Ttp_TextoAjuda.InitialDelay = 1000
        Me.Ttp_TextoAjuda.ReshowDelay = 500
        Me.Ttp_TextoAjuda.ShowAlways = True
        '
        'Sts_Barra_Situacao
        '
        Me.Sts_Barra_Situacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Barra_Situacao_Tssl_Data_Cadastro, Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao, Me.Sts_Barra_Situacao_Tssl_Usuario_Data})
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 277)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(353, 22)
        Me.Sts_Barra_Situacao.SizingGrip = False
        Me.Sts_Barra_Situacao.TabIndex = 4
        '
        'Sts_Barra_Situacao_Tssl_Data_Cadastro
        '
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Name = "Sts_Barra_Situacao_Tssl_Data_Cadastro"
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Size = New System.Drawing.Size(140, 17)
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Text = "Cadastrado em:__/__/____"
        '
        'Sts_Barra_Situacao_Tssl_Ultima_Movimentacao
        '
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Name = "Sts_Barra_Situacao_Tssl_Ultima_Movimentacao"
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Size = New System.Drawing.Size(128, 17)
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Text = "Última Movimentação:"
        '
        'Sts_Barra_Situacao_Tssl_Usuario_Data
        '
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data.Name = "Sts_Barra_Situacao_Tssl_Usuario_Data"
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data.Size = New System.Drawing.Size(0, 17)
        '
        'Gbx_Usuarios
        '
        Me.Gbx_Usuarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Usuarios.Controls.Add(Me.Btn_Localiza_User)
        Me.Gbx_Usuarios.Controls.Add(Me.Lbl_Id_Profile)
        Me.Gbx_Usuarios.Controls.Add(Me.Txt_Ds_Profile)
        Me.Gbx_Usuarios.Controls.Add(Me.Txt_Id_Profile)
        Me.Gbx_Usuarios.Controls.Add(Me.Txt_Ds_User)
        Me.Gbx_Usuarios.Controls.Add(Me.Txt_Id_User)
        Me.Gbx_Usuarios.Controls.Add(Me.Lbl_Id_User)
        Me.Gbx_Usuarios.Location = New System.Drawing.Point(12, 57)
        Me.Gbx_Usuarios.Name = "Gbx_Usuarios"
        Me.Gbx_Usuarios.Size = New System.Drawing.Size(330, 109)
        Me.Gbx_Usuarios.TabIndex = 1
        Me.Gbx_Usuarios.TabStop = False
        Me.Gbx_Usuarios.Text = "Dados do usuário"
        '
        'Btn_Localiza_User
        '
        Me.Btn_Localiza_User.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_User.Image = My.Resources.Resources.search16x16
        Me.Btn_Localiza_User.Location = New System.Drawing.Point(142, 20)
        Me.Btn_Localiza_User.Name = "Btn_Localiza_User"
        Me.Btn_Localiza_User.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_User.TabIndex = 19
        Me.Btn_Localiza_User.TabStop = False
        Me.Btn_Localiza_User.UseVisualStyleBackColor = True
        '
        'Lbl_Id_Profile
        '
        Me.Lbl_Id_Profile.AutoSize = True
        Me.Lbl_Id_Profile.Location = New System.Drawing.Point(203, 24)
        Me.Lbl_Id_Profile.Name = "Lbl_Id_Profile"
        Me.Lbl_Id_Profile.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_Id_Profile.TabIndex = 2
        Me.Lbl_Id_Profile.Text = "Perfil:"
        '
        'Txt_Ds_Profile
        '
        Me.Txt_Ds_Profile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Profile.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Profile.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Profile.Location = New System.Drawing.Point(9, 78)
        Me.Txt_Ds_Profile.MaxLength = 255
        Me.Txt_Ds_Profile.Name = "Txt_Ds_Profile"
        Me.Txt_Ds_Profile.ReadOnly = True
        Me.Txt_Ds_Profile.Size = New System.Drawing.Size(315, 23)
        Me.Txt_Ds_Profile.TabIndex = 5
        Me.Txt_Ds_Profile.TabStop = False
        '
        'Txt_Id_Profile
        '
        Me.Txt_Id_Profile.Location = New System.Drawing.Point(246, 20)
        Me.Txt_Id_Profile.Name = "Txt_Id_Profile"
        Me.Txt_Id_Profile.ReadOnly = True
        Me.Txt_Id_Profile.Size = New System.Drawing.Size(78, 23)
        Me.Txt_Id_Profile.TabIndex = 3
        Me.Txt_Id_Profile.TabStop = False
        Me.Txt_Id_Profile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Ds_User
        '
        Me.Txt_Ds_User.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_User.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_User.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_User.Location = New System.Drawing.Point(9, 49)
        Me.Txt_Ds_User.MaxLength = 255
        Me.Txt_Ds_User.Name = "Txt_Ds_User"
        Me.Txt_Ds_User.ReadOnly = True
        Me.Txt_Ds_User.Size = New System.Drawing.Size(315, 23)
        Me.Txt_Ds_User.TabIndex = 4
        Me.Txt_Ds_User.TabStop = False
        '
        'Txt_Id_User
        '
        Me.Txt_Id_User.Location = New System.Drawing.Point(61, 20)
        Me.Txt_Id_User.Name = "Txt_Id_User"
        Me.Txt_Id_User.Size = New System.Drawing.Size(78, 23)
        Me.Txt_Id_User.TabIndex = 1
        Me.Txt_Id_User.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Id_User
        '
        Me.Lbl_Id_User.AutoSize = True
        Me.Lbl_Id_User.Location = New System.Drawing.Point(6, 24)
        Me.Lbl_Id_User.Name = "Lbl_Id_User"
        Me.Lbl_Id_User.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id_User.TabIndex = 0
        Me.Lbl_Id_User.Text = "Código:"
        '
        'Gbx_Rules_Button
        '
        Me.Gbx_Rules_Button.Controls.Add(Me.Chk_Rule_Default)
        Me.Gbx_Rules_Button.Controls.Add(Me.Chk_Rule_Delete)
        Me.Gbx_Rules_Button.Controls.Add(Me.Chk_Rule_Save)
        Me.Gbx_Rules_Button.Controls.Add(Me.Chk_Rule_Print)
        Me.Gbx_Rules_Button.Controls.Add(Me.Chk_Rule_New)
        Me.Gbx_Rules_Button.Controls.Add(Me.Chk_Rule_Search)
        Me.Gbx_Rules_Button.Location = New System.Drawing.Point(12, 172)
        Me.Gbx_Rules_Button.Name = "Gbx_Rules_Button"
        Me.Gbx_Rules_Button.Size = New System.Drawing.Size(158, 101)
        Me.Gbx_Rules_Button.TabIndex = 2
        Me.Gbx_Rules_Button.TabStop = False
        Me.Gbx_Rules_Button.Text = "Permissão (Cadastros)"
        '
        'Chk_Rule_Default
        '
        Me.Chk_Rule_Default.AutoSize = True
        Me.Chk_Rule_Default.Location = New System.Drawing.Point(76, 72)
        Me.Chk_Rule_Default.Name = "Chk_Rule_Default"
        Me.Chk_Rule_Default.Size = New System.Drawing.Size(63, 19)
        Me.Chk_Rule_Default.TabIndex = 5
        Me.Chk_Rule_Default.Text = "Padrão"
        Me.Chk_Rule_Default.UseVisualStyleBackColor = True
        '
        'Chk_Rule_Delete
        '
        Me.Chk_Rule_Delete.AutoSize = True
        Me.Chk_Rule_Delete.Location = New System.Drawing.Point(9, 72)
        Me.Chk_Rule_Delete.Name = "Chk_Rule_Delete"
        Me.Chk_Rule_Delete.Size = New System.Drawing.Size(61, 19)
        Me.Chk_Rule_Delete.TabIndex = 2
        Me.Chk_Rule_Delete.Text = "Excluir"
        Me.Chk_Rule_Delete.UseVisualStyleBackColor = True
        '
        'Chk_Rule_Save
        '
        Me.Chk_Rule_Save.AutoSize = True
        Me.Chk_Rule_Save.Location = New System.Drawing.Point(9, 47)
        Me.Chk_Rule_Save.Name = "Chk_Rule_Save"
        Me.Chk_Rule_Save.Size = New System.Drawing.Size(57, 19)
        Me.Chk_Rule_Save.TabIndex = 1
        Me.Chk_Rule_Save.Text = "Salvar"
        Me.Chk_Rule_Save.UseVisualStyleBackColor = True
        '
        'Chk_Rule_Print
        '
        Me.Chk_Rule_Print.AutoSize = True
        Me.Chk_Rule_Print.Location = New System.Drawing.Point(76, 47)
        Me.Chk_Rule_Print.Name = "Chk_Rule_Print"
        Me.Chk_Rule_Print.Size = New System.Drawing.Size(72, 19)
        Me.Chk_Rule_Print.TabIndex = 4
        Me.Chk_Rule_Print.Text = "Imprimir"
        Me.Chk_Rule_Print.UseVisualStyleBackColor = True
        '
        'Chk_Rule_New
        '
        Me.Chk_Rule_New.AutoSize = True
        Me.Chk_Rule_New.Location = New System.Drawing.Point(9, 22)
        Me.Chk_Rule_New.Name = "Chk_Rule_New"
        Me.Chk_Rule_New.Size = New System.Drawing.Size(55, 19)
        Me.Chk_Rule_New.TabIndex = 0
        Me.Chk_Rule_New.Text = "Novo"
        Me.Chk_Rule_New.UseVisualStyleBackColor = True
        '
        'Chk_Rule_Search
        '
        Me.Chk_Rule_Search.AutoSize = True
        Me.Chk_Rule_Search.Location = New System.Drawing.Point(76, 22)
        Me.Chk_Rule_Search.Name = "Chk_Rule_Search"
        Me.Chk_Rule_Search.Size = New System.Drawing.Size(72, 19)
        Me.Chk_Rule_Search.TabIndex = 3
        Me.Chk_Rule_Search.Text = "Localizar"
        Me.Chk_Rule_Search.UseVisualStyleBackColor = True
        '
        'Gbx_Rules_Mov
        '
        Me.Gbx_Rules_Mov.Controls.Add(Me.Chk_Rule_Mov_Replace)
        Me.Gbx_Rules_Mov.Controls.Add(Me.Chk_Rule_Mov_Remove)
        Me.Gbx_Rules_Mov.Controls.Add(Me.Chk_Rule_Mov_Include)
        Me.Gbx_Rules_Mov.Location = New System.Drawing.Point(188, 172)
        Me.Gbx_Rules_Mov.Name = "Gbx_Rules_Mov"
        Me.Gbx_Rules_Mov.Size = New System.Drawing.Size(154, 101)
        Me.Gbx_Rules_Mov.TabIndex = 3
        Me.Gbx_Rules_Mov.TabStop = False
        Me.Gbx_Rules_Mov.Text = "Permissão (Movimento)"
        '
        'Chk_Rule_Mov_Replace
        '
        Me.Chk_Rule_Mov_Replace.AutoSize = True
        Me.Chk_Rule_Mov_Replace.Location = New System.Drawing.Point(14, 72)
        Me.Chk_Rule_Mov_Replace.Name = "Chk_Rule_Mov_Replace"
        Me.Chk_Rule_Mov_Replace.Size = New System.Drawing.Size(76, 19)
        Me.Chk_Rule_Mov_Replace.TabIndex = 2
        Me.Chk_Rule_Mov_Replace.Text = "Substituir"
        Me.Chk_Rule_Mov_Replace.UseVisualStyleBackColor = True
        '
        'Chk_Rule_Mov_Remove
        '
        Me.Chk_Rule_Mov_Remove.AutoSize = True
        Me.Chk_Rule_Mov_Remove.Location = New System.Drawing.Point(14, 47)
        Me.Chk_Rule_Mov_Remove.Name = "Chk_Rule_Mov_Remove"
        Me.Chk_Rule_Mov_Remove.Size = New System.Drawing.Size(74, 19)
        Me.Chk_Rule_Mov_Remove.TabIndex = 1
        Me.Chk_Rule_Mov_Remove.Text = "Desativar"
        Me.Chk_Rule_Mov_Remove.UseVisualStyleBackColor = True
        '
        'Chk_Rule_Mov_Include
        '
        Me.Chk_Rule_Mov_Include.AutoSize = True
        Me.Chk_Rule_Mov_Include.Location = New System.Drawing.Point(14, 22)
        Me.Chk_Rule_Mov_Include.Name = "Chk_Rule_Mov_Include"
        Me.Chk_Rule_Mov_Include.Size = New System.Drawing.Size(64, 19)
        Me.Chk_Rule_Mov_Include.TabIndex = 0
        Me.Chk_Rule_Mov_Include.Text = "Instalar"
        Me.Chk_Rule_Mov_Include.UseVisualStyleBackColor = True
        '
        'Frm_Cadastro_Cnf_User_Access_Profile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 299)
        Me.Controls.Add(Me.Gbx_Rules_Mov)
        Me.Controls.Add(Me.Gbx_Rules_Button)
        Me.Controls.Add(Me.Gbx_Usuarios)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(369, 338)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(369, 338)
        Me.Name = "Frm_Cadastro_Cnf_User_Access_Profile"
        Me.ShowInTaskbar = False
        Me.Text = "Permissões especial dos usuários"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Sts_Barra_Situacao.ResumeLayout(False)
        Me.Sts_Barra_Situacao.PerformLayout()
        Me.Gbx_Usuarios.ResumeLayout(False)
        Me.Gbx_Usuarios.PerformLayout()
        Me.Gbx_Rules_Button.ResumeLayout(False)
        Me.Gbx_Rules_Button.PerformLayout()
        Me.Gbx_Rules_Mov.ResumeLayout(False)
        Me.Gbx_Rules_Mov.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Saved As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Sts_Barra_Situacao As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Barra_Situacao_Tssl_Data_Cadastro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Ultima_Movimentacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Usuario_Data As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Gbx_Usuarios As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Id_User As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id_User As System.Windows.Forms.Label
    Friend WithEvents Lbl_Id_Profile As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Profile As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Profile As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_User As System.Windows.Forms.TextBox
    Friend WithEvents Gbx_Rules_Button As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Rule_Default As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Rule_Delete As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Rule_Save As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Rule_Print As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Rule_New As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Rule_Search As System.Windows.Forms.CheckBox
    Friend WithEvents Gbx_Rules_Mov As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Rule_Mov_Replace As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Rule_Mov_Remove As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Rule_Mov_Include As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Localiza_User As System.Windows.Forms.Button
End Class
