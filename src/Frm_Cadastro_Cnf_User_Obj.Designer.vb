<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Cadastro_Cnf_User_Obj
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
        Me.Sts_Status_Bars = New System.Windows.Forms.StatusStrip()
        Me.Sts_Status_Bars_Tssl_Data_Cadastro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Status_Bars_Tssl_Ultima_Movimentacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Status_Bars_Tssl_Usuario_Data = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Pnl_Manager = New System.Windows.Forms.Panel()
        Me.Tcl_Manager = New System.Windows.Forms.TabControl()
        Me.Tcl_Manager_Tpg_Pip = New System.Windows.Forms.TabPage()
        Me.Tcl_Manager_Tpg_Pnt = New System.Windows.Forms.TabPage()
        Me.Tcl_Manager_Tpg_Prt = New System.Windows.Forms.TabPage()
        Me.Tcl_Manager_Tpg_Sub = New System.Windows.Forms.TabPage()
        Me.Tcl_Manager_Tpg_Ucr = New System.Windows.Forms.TabPage()
        Me.Tcl_Manager_Tpg_Unc = New System.Windows.Forms.TabPage()
        Me.Tcl_Manager_Tpg_Ure = New System.Windows.Forms.TabPage()
        Me.Tcl_Manager_Tpg_Usc = New System.Windows.Forms.TabPage()
        Me.Tcl_Manager_Tpg_Utr = New System.Windows.Forms.TabPage()
        Me.Tsp_Tools_Bars_Tsb_Saved = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Reg_Ult_Tipo_Subestacao = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Tipo_Subestacao = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Tipo_Subestacao = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Tipo_Subestacao = New System.Windows.Forms.Button()
        Me.Btn_Cadastro_Tipo_Subestacao = New System.Windows.Forms.Button()
        Me.Txt_Sg_Tipo_Subestacao = New System.Windows.Forms.TextBox()
        Me.Lbl_Tipo_Subestacao = New System.Windows.Forms.Label()
        Me.Txt_Ds_Tipo_Subestacao = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Tipo_Subestacao = New System.Windows.Forms.Button()
        Me.Txt_Id_Tipo_Subestacao = New System.Windows.Forms.TextBox()
        Me.Wbr_Sub_Atv = New System.Windows.Forms.WebBrowser()
        Me.Wbr_Sub_Dst = New System.Windows.Forms.WebBrowser()
        Me.Wbr_Sub_Prj = New System.Windows.Forms.WebBrowser()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Sts_Status_Bars.SuspendLayout()
        Me.Pnl_Manager.SuspendLayout()
        Me.Tcl_Manager.SuspendLayout()
        Me.Tcl_Manager_Tpg_Sub.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Saved, Me.Tsp_Tools_Bars_Tsb_Closed})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(1088, 54)
        Me.Tsp_Tools_Bars.TabIndex = 1
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Sts_Status_Bars
        '
        Me.Sts_Status_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Status_Bars_Tssl_Data_Cadastro, Me.Sts_Status_Bars_Tssl_Ultima_Movimentacao, Me.Sts_Status_Bars_Tssl_Usuario_Data})
        Me.Sts_Status_Bars.Location = New System.Drawing.Point(0, 497)
        Me.Sts_Status_Bars.Name = "Sts_Status_Bars"
        Me.Sts_Status_Bars.Size = New System.Drawing.Size(1088, 22)
        Me.Sts_Status_Bars.TabIndex = 3
        Me.Sts_Status_Bars.Text = "StatusStrip1"
        '
        'Sts_Status_Bars_Tssl_Data_Cadastro
        '
        Me.Sts_Status_Bars_Tssl_Data_Cadastro.Name = "Sts_Status_Bars_Tssl_Data_Cadastro"
        Me.Sts_Status_Bars_Tssl_Data_Cadastro.Size = New System.Drawing.Size(140, 17)
        Me.Sts_Status_Bars_Tssl_Data_Cadastro.Text = "Cadastrado em:__/__/____"
        '
        'Sts_Status_Bars_Tssl_Ultima_Movimentacao
        '
        Me.Sts_Status_Bars_Tssl_Ultima_Movimentacao.Name = "Sts_Status_Bars_Tssl_Ultima_Movimentacao"
        Me.Sts_Status_Bars_Tssl_Ultima_Movimentacao.Size = New System.Drawing.Size(128, 17)
        Me.Sts_Status_Bars_Tssl_Ultima_Movimentacao.Text = "Última Movimentação:"
        '
        'Sts_Status_Bars_Tssl_Usuario_Data
        '
        Me.Sts_Status_Bars_Tssl_Usuario_Data.Name = "Sts_Status_Bars_Tssl_Usuario_Data"
        Me.Sts_Status_Bars_Tssl_Usuario_Data.Size = New System.Drawing.Size(0, 17)
        '
        'Pnl_Manager
        '
        Me.Pnl_Manager.Controls.Add(Me.Tcl_Manager)
        Me.Pnl_Manager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Manager.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Manager.Name = "Pnl_Manager"
        Me.Pnl_Manager.Padding = New System.Windows.Forms.Padding(6)
        Me.Pnl_Manager.Size = New System.Drawing.Size(1088, 443)
        Me.Pnl_Manager.TabIndex = 4
        '
        'Tcl_Manager
        '
        Me.Tcl_Manager.Controls.Add(Me.Tcl_Manager_Tpg_Pip)
        Me.Tcl_Manager.Controls.Add(Me.Tcl_Manager_Tpg_Pnt)
        Me.Tcl_Manager.Controls.Add(Me.Tcl_Manager_Tpg_Prt)
        Me.Tcl_Manager.Controls.Add(Me.Tcl_Manager_Tpg_Sub)
        Me.Tcl_Manager.Controls.Add(Me.Tcl_Manager_Tpg_Ucr)
        Me.Tcl_Manager.Controls.Add(Me.Tcl_Manager_Tpg_Unc)
        Me.Tcl_Manager.Controls.Add(Me.Tcl_Manager_Tpg_Ure)
        Me.Tcl_Manager.Controls.Add(Me.Tcl_Manager_Tpg_Usc)
        Me.Tcl_Manager.Controls.Add(Me.Tcl_Manager_Tpg_Utr)
        Me.Tcl_Manager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tcl_Manager.Location = New System.Drawing.Point(6, 6)
        Me.Tcl_Manager.Name = "Tcl_Manager"
        Me.Tcl_Manager.SelectedIndex = 0
        Me.Tcl_Manager.Size = New System.Drawing.Size(1076, 431)
        Me.Tcl_Manager.TabIndex = 5
        '
        'Tcl_Manager_Tpg_Pip
        '
        Me.Tcl_Manager_Tpg_Pip.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Manager_Tpg_Pip.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Manager_Tpg_Pip.Name = "Tcl_Manager_Tpg_Pip"
        Me.Tcl_Manager_Tpg_Pip.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Manager_Tpg_Pip.Size = New System.Drawing.Size(1068, 403)
        Me.Tcl_Manager_Tpg_Pip.TabIndex = 0
        Me.Tcl_Manager_Tpg_Pip.Text = "Ponto de Iluminação"
        '
        'Tcl_Manager_Tpg_Pnt
        '
        Me.Tcl_Manager_Tpg_Pnt.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Manager_Tpg_Pnt.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Manager_Tpg_Pnt.Name = "Tcl_Manager_Tpg_Pnt"
        Me.Tcl_Manager_Tpg_Pnt.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Manager_Tpg_Pnt.Size = New System.Drawing.Size(1068, 403)
        Me.Tcl_Manager_Tpg_Pnt.TabIndex = 1
        Me.Tcl_Manager_Tpg_Pnt.Text = "Ponto Notável"
        '
        'Tcl_Manager_Tpg_Prt
        '
        Me.Tcl_Manager_Tpg_Prt.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Manager_Tpg_Prt.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Manager_Tpg_Prt.Name = "Tcl_Manager_Tpg_Prt"
        Me.Tcl_Manager_Tpg_Prt.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Manager_Tpg_Prt.Size = New System.Drawing.Size(1068, 403)
        Me.Tcl_Manager_Tpg_Prt.TabIndex = 2
        Me.Tcl_Manager_Tpg_Prt.Text = "Proteção"
        '
        'Tcl_Manager_Tpg_Sub
        '
        Me.Tcl_Manager_Tpg_Sub.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Wbr_Sub_Prj)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Wbr_Sub_Dst)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Wbr_Sub_Atv)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Btn_Reg_Ult_Tipo_Subestacao)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Btn_Reg_Pri_Tipo_Subestacao)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Btn_Reg_Prox_Tipo_Subestacao)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Btn_Reg_Ant_Tipo_Subestacao)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Btn_Cadastro_Tipo_Subestacao)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Txt_Sg_Tipo_Subestacao)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Lbl_Tipo_Subestacao)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Txt_Ds_Tipo_Subestacao)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Btn_Localiza_Tipo_Subestacao)
        Me.Tcl_Manager_Tpg_Sub.Controls.Add(Me.Txt_Id_Tipo_Subestacao)
        Me.Tcl_Manager_Tpg_Sub.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Manager_Tpg_Sub.Name = "Tcl_Manager_Tpg_Sub"
        Me.Tcl_Manager_Tpg_Sub.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Manager_Tpg_Sub.Size = New System.Drawing.Size(1068, 403)
        Me.Tcl_Manager_Tpg_Sub.TabIndex = 3
        Me.Tcl_Manager_Tpg_Sub.Text = "Subestação"
        '
        'Tcl_Manager_Tpg_Ucr
        '
        Me.Tcl_Manager_Tpg_Ucr.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Manager_Tpg_Ucr.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Manager_Tpg_Ucr.Name = "Tcl_Manager_Tpg_Ucr"
        Me.Tcl_Manager_Tpg_Ucr.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Manager_Tpg_Ucr.Size = New System.Drawing.Size(1068, 403)
        Me.Tcl_Manager_Tpg_Ucr.TabIndex = 4
        Me.Tcl_Manager_Tpg_Ucr.Text = "Inst.Comp.Reativo"
        '
        'Tcl_Manager_Tpg_Unc
        '
        Me.Tcl_Manager_Tpg_Unc.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Manager_Tpg_Unc.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Manager_Tpg_Unc.Name = "Tcl_Manager_Tpg_Unc"
        Me.Tcl_Manager_Tpg_Unc.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Manager_Tpg_Unc.Size = New System.Drawing.Size(1068, 403)
        Me.Tcl_Manager_Tpg_Unc.TabIndex = 5
        Me.Tcl_Manager_Tpg_Unc.Text = "Consumidor"
        '
        'Tcl_Manager_Tpg_Ure
        '
        Me.Tcl_Manager_Tpg_Ure.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Manager_Tpg_Ure.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Manager_Tpg_Ure.Name = "Tcl_Manager_Tpg_Ure"
        Me.Tcl_Manager_Tpg_Ure.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Manager_Tpg_Ure.Size = New System.Drawing.Size(1068, 403)
        Me.Tcl_Manager_Tpg_Ure.TabIndex = 6
        Me.Tcl_Manager_Tpg_Ure.Text = "Inst.Regulador"
        '
        'Tcl_Manager_Tpg_Usc
        '
        Me.Tcl_Manager_Tpg_Usc.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Manager_Tpg_Usc.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Manager_Tpg_Usc.Name = "Tcl_Manager_Tpg_Usc"
        Me.Tcl_Manager_Tpg_Usc.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Manager_Tpg_Usc.Size = New System.Drawing.Size(1068, 403)
        Me.Tcl_Manager_Tpg_Usc.TabIndex = 7
        Me.Tcl_Manager_Tpg_Usc.Text = "Inst.Seccionador"
        '
        'Tcl_Manager_Tpg_Utr
        '
        Me.Tcl_Manager_Tpg_Utr.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Manager_Tpg_Utr.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Manager_Tpg_Utr.Name = "Tcl_Manager_Tpg_Utr"
        Me.Tcl_Manager_Tpg_Utr.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Manager_Tpg_Utr.Size = New System.Drawing.Size(1068, 403)
        Me.Tcl_Manager_Tpg_Utr.TabIndex = 8
        Me.Tcl_Manager_Tpg_Utr.Text = "Inst.Transformador"
        '
        'Tsp_Tools_Bars_Tsb_Saved
        '
        Me.Tsp_Tools_Bars_Tsb_Saved.Image = Global.Falcon_Sys.My.Resources.Resources.accept32x32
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
        Me.Tsp_Tools_Bars_Tsb_Closed.Image = Global.Falcon_Sys.My.Resources.Resources.home32x32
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
        'Btn_Reg_Ult_Tipo_Subestacao
        '
        Me.Btn_Reg_Ult_Tipo_Subestacao.Image = Global.Falcon_Sys.My.Resources.Resources.seta_ultimo16x16
        Me.Btn_Reg_Ult_Tipo_Subestacao.Location = New System.Drawing.Point(342, 6)
        Me.Btn_Reg_Ult_Tipo_Subestacao.Name = "Btn_Reg_Ult_Tipo_Subestacao"
        Me.Btn_Reg_Ult_Tipo_Subestacao.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Tipo_Subestacao.TabIndex = 16
        Me.Btn_Reg_Ult_Tipo_Subestacao.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Tipo_Subestacao, "Último Registro")
        Me.Btn_Reg_Ult_Tipo_Subestacao.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Tipo_Subestacao
        '
        Me.Btn_Reg_Pri_Tipo_Subestacao.Image = Global.Falcon_Sys.My.Resources.Resources.seta_primeiro16x16
        Me.Btn_Reg_Pri_Tipo_Subestacao.Location = New System.Drawing.Point(273, 6)
        Me.Btn_Reg_Pri_Tipo_Subestacao.Name = "Btn_Reg_Pri_Tipo_Subestacao"
        Me.Btn_Reg_Pri_Tipo_Subestacao.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Tipo_Subestacao.TabIndex = 13
        Me.Btn_Reg_Pri_Tipo_Subestacao.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Tipo_Subestacao, "Primeiro Registro")
        Me.Btn_Reg_Pri_Tipo_Subestacao.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Tipo_Subestacao
        '
        Me.Btn_Reg_Prox_Tipo_Subestacao.Image = Global.Falcon_Sys.My.Resources.Resources.seta_proximo16x16
        Me.Btn_Reg_Prox_Tipo_Subestacao.Location = New System.Drawing.Point(319, 6)
        Me.Btn_Reg_Prox_Tipo_Subestacao.Name = "Btn_Reg_Prox_Tipo_Subestacao"
        Me.Btn_Reg_Prox_Tipo_Subestacao.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Tipo_Subestacao.TabIndex = 15
        Me.Btn_Reg_Prox_Tipo_Subestacao.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Tipo_Subestacao, "Próximo Registro")
        Me.Btn_Reg_Prox_Tipo_Subestacao.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Tipo_Subestacao
        '
        Me.Btn_Reg_Ant_Tipo_Subestacao.Image = Global.Falcon_Sys.My.Resources.Resources.seta_anterior16x16
        Me.Btn_Reg_Ant_Tipo_Subestacao.Location = New System.Drawing.Point(296, 6)
        Me.Btn_Reg_Ant_Tipo_Subestacao.Name = "Btn_Reg_Ant_Tipo_Subestacao"
        Me.Btn_Reg_Ant_Tipo_Subestacao.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Tipo_Subestacao.TabIndex = 14
        Me.Btn_Reg_Ant_Tipo_Subestacao.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Tipo_Subestacao, "Registro Anterior")
        Me.Btn_Reg_Ant_Tipo_Subestacao.UseVisualStyleBackColor = True
        '
        'Btn_Cadastro_Tipo_Subestacao
        '
        Me.Btn_Cadastro_Tipo_Subestacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Tipo_Subestacao.Image = Global.Falcon_Sys.My.Resources.Resources.add16x16
        Me.Btn_Cadastro_Tipo_Subestacao.Location = New System.Drawing.Point(365, 6)
        Me.Btn_Cadastro_Tipo_Subestacao.Name = "Btn_Cadastro_Tipo_Subestacao"
        Me.Btn_Cadastro_Tipo_Subestacao.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Cadastro_Tipo_Subestacao.TabIndex = 17
        Me.Btn_Cadastro_Tipo_Subestacao.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Cadastro_Tipo_Subestacao, "Cadastro")
        Me.Btn_Cadastro_Tipo_Subestacao.UseVisualStyleBackColor = True
        '
        'Txt_Sg_Tipo_Subestacao
        '
        Me.Txt_Sg_Tipo_Subestacao.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Tipo_Subestacao.Enabled = False
        Me.Txt_Sg_Tipo_Subestacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Tipo_Subestacao.Location = New System.Drawing.Point(392, 6)
        Me.Txt_Sg_Tipo_Subestacao.MaxLength = 3
        Me.Txt_Sg_Tipo_Subestacao.Name = "Txt_Sg_Tipo_Subestacao"
        Me.Txt_Sg_Tipo_Subestacao.Size = New System.Drawing.Size(40, 23)
        Me.Txt_Sg_Tipo_Subestacao.TabIndex = 18
        Me.Txt_Sg_Tipo_Subestacao.TabStop = False
        Me.Txt_Sg_Tipo_Subestacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Tipo_Subestacao
        '
        Me.Lbl_Tipo_Subestacao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Tipo_Subestacao.AutoSize = True
        Me.Lbl_Tipo_Subestacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo_Subestacao.Location = New System.Drawing.Point(19, 9)
        Me.Lbl_Tipo_Subestacao.Name = "Lbl_Tipo_Subestacao"
        Me.Lbl_Tipo_Subestacao.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_Tipo_Subestacao.TabIndex = 10
        Me.Lbl_Tipo_Subestacao.Text = "Tipo:"
        Me.Lbl_Tipo_Subestacao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Tipo_Subestacao
        '
        Me.Txt_Ds_Tipo_Subestacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Tipo_Subestacao.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Tipo_Subestacao.Enabled = False
        Me.Txt_Ds_Tipo_Subestacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Tipo_Subestacao.Location = New System.Drawing.Point(438, 6)
        Me.Txt_Ds_Tipo_Subestacao.MaxLength = 255
        Me.Txt_Ds_Tipo_Subestacao.Name = "Txt_Ds_Tipo_Subestacao"
        Me.Txt_Ds_Tipo_Subestacao.Size = New System.Drawing.Size(516, 23)
        Me.Txt_Ds_Tipo_Subestacao.TabIndex = 19
        Me.Txt_Ds_Tipo_Subestacao.TabStop = False
        '
        'Btn_Localiza_Tipo_Subestacao
        '
        Me.Btn_Localiza_Tipo_Subestacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Tipo_Subestacao.Image = Global.Falcon_Sys.My.Resources.Resources.search16x16
        Me.Btn_Localiza_Tipo_Subestacao.Location = New System.Drawing.Point(250, 6)
        Me.Btn_Localiza_Tipo_Subestacao.Name = "Btn_Localiza_Tipo_Subestacao"
        Me.Btn_Localiza_Tipo_Subestacao.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Tipo_Subestacao.TabIndex = 12
        Me.Btn_Localiza_Tipo_Subestacao.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Tipo_Subestacao, "Localiza")
        Me.Btn_Localiza_Tipo_Subestacao.UseVisualStyleBackColor = True
        '
        'Txt_Id_Tipo_Subestacao
        '
        Me.Txt_Id_Tipo_Subestacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Tipo_Subestacao.Location = New System.Drawing.Point(116, 6)
        Me.Txt_Id_Tipo_Subestacao.MaxLength = 20
        Me.Txt_Id_Tipo_Subestacao.Name = "Txt_Id_Tipo_Subestacao"
        Me.Txt_Id_Tipo_Subestacao.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Tipo_Subestacao.TabIndex = 11
        Me.Txt_Id_Tipo_Subestacao.Text = "0"
        Me.Txt_Id_Tipo_Subestacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Wbr_Sub_Atv
        '
        Me.Wbr_Sub_Atv.IsWebBrowserContextMenuEnabled = False
        Me.Wbr_Sub_Atv.Location = New System.Drawing.Point(13, 53)
        Me.Wbr_Sub_Atv.Margin = New System.Windows.Forms.Padding(50)
        Me.Wbr_Sub_Atv.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Wbr_Sub_Atv.Name = "Wbr_Sub_Atv"
        Me.Wbr_Sub_Atv.ScrollBarsEnabled = False
        Me.Wbr_Sub_Atv.Size = New System.Drawing.Size(251, 135)
        Me.Wbr_Sub_Atv.TabIndex = 37
        '
        'Wbr_Sub_Dst
        '
        Me.Wbr_Sub_Dst.IsWebBrowserContextMenuEnabled = False
        Me.Wbr_Sub_Dst.Location = New System.Drawing.Point(284, 50)
        Me.Wbr_Sub_Dst.Margin = New System.Windows.Forms.Padding(50)
        Me.Wbr_Sub_Dst.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Wbr_Sub_Dst.Name = "Wbr_Sub_Dst"
        Me.Wbr_Sub_Dst.ScrollBarsEnabled = False
        Me.Wbr_Sub_Dst.Size = New System.Drawing.Size(251, 135)
        Me.Wbr_Sub_Dst.TabIndex = 38
        '
        'Wbr_Sub_Prj
        '
        Me.Wbr_Sub_Prj.IsWebBrowserContextMenuEnabled = False
        Me.Wbr_Sub_Prj.Location = New System.Drawing.Point(552, 50)
        Me.Wbr_Sub_Prj.Margin = New System.Windows.Forms.Padding(50)
        Me.Wbr_Sub_Prj.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Wbr_Sub_Prj.Name = "Wbr_Sub_Prj"
        Me.Wbr_Sub_Prj.ScrollBarsEnabled = False
        Me.Wbr_Sub_Prj.Size = New System.Drawing.Size(251, 135)
        Me.Wbr_Sub_Prj.TabIndex = 39
        '
        'Frm_Cadastro_Cnf_User_Obj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1088, 519)
        Me.Controls.Add(Me.Pnl_Manager)
        Me.Controls.Add(Me.Sts_Status_Bars)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Cadastro_Cnf_User_Obj"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Configuração das Simbologias"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Sts_Status_Bars.ResumeLayout(False)
        Me.Sts_Status_Bars.PerformLayout()
        Me.Pnl_Manager.ResumeLayout(False)
        Me.Tcl_Manager.ResumeLayout(False)
        Me.Tcl_Manager_Tpg_Sub.ResumeLayout(False)
        Me.Tcl_Manager_Tpg_Sub.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Saved As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sts_Status_Bars As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Status_Bars_Tssl_Data_Cadastro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Status_Bars_Tssl_Ultima_Movimentacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Status_Bars_Tssl_Usuario_Data As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Pnl_Manager As System.Windows.Forms.Panel
    Friend WithEvents Tcl_Manager As System.Windows.Forms.TabControl
    Friend WithEvents Tcl_Manager_Tpg_Pip As System.Windows.Forms.TabPage
    Friend WithEvents Tcl_Manager_Tpg_Pnt As System.Windows.Forms.TabPage
    Friend WithEvents Tcl_Manager_Tpg_Prt As System.Windows.Forms.TabPage
    Friend WithEvents Tcl_Manager_Tpg_Sub As System.Windows.Forms.TabPage
    Friend WithEvents Tcl_Manager_Tpg_Ucr As System.Windows.Forms.TabPage
    Friend WithEvents Tcl_Manager_Tpg_Unc As System.Windows.Forms.TabPage
    Friend WithEvents Tcl_Manager_Tpg_Ure As System.Windows.Forms.TabPage
    Friend WithEvents Tcl_Manager_Tpg_Usc As System.Windows.Forms.TabPage
    Friend WithEvents Tcl_Manager_Tpg_Utr As System.Windows.Forms.TabPage
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_Reg_Ult_Tipo_Subestacao As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Tipo_Subestacao As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Tipo_Subestacao As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Tipo_Subestacao As System.Windows.Forms.Button
    Friend WithEvents Btn_Cadastro_Tipo_Subestacao As System.Windows.Forms.Button
    Friend WithEvents Txt_Sg_Tipo_Subestacao As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Tipo_Subestacao As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Tipo_Subestacao As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Tipo_Subestacao As System.Windows.Forms.Button
    Friend WithEvents Txt_Id_Tipo_Subestacao As System.Windows.Forms.TextBox
    Friend WithEvents Wbr_Sub_Prj As System.Windows.Forms.WebBrowser
    Friend WithEvents Wbr_Sub_Dst As System.Windows.Forms.WebBrowser
    Friend WithEvents Wbr_Sub_Atv As System.Windows.Forms.WebBrowser
End Class
