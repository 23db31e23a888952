<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Almox_Saida
    Inherits System.Windows.Forms.Form

    'O Form substitui o dispose para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tsp_Barra_Opcoes = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Barra_Opcoes_Tsb_Novo = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Salvar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Fechar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Materiais = New System.Windows.Forms.ToolStripButton()
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip()
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Gbx_Dados = New System.Windows.Forms.GroupBox()
        Me.Cmb_Centro_Custo = New System.Windows.Forms.ComboBox()
        Me.Lbl_Centro_Custo = New System.Windows.Forms.Label()
        Me.Cmb_Colaborador = New System.Windows.Forms.ComboBox()
        Me.Lbl_Recebedor = New System.Windows.Forms.Label()
        Me.Txt_Sg_Setor = New System.Windows.Forms.TextBox()
        Me.Lbl_Setor = New System.Windows.Forms.Label()
        Me.Txt_Ds_Setor = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Setor = New System.Windows.Forms.TextBox()
        Me.Dtp_Data_Requisicao = New System.Windows.Forms.DateTimePicker()
        Me.Lbl_Data_Requisicao = New System.Windows.Forms.Label()
        Me.Txt_Id = New System.Windows.Forms.TextBox()
        Me.Lbl_Id = New System.Windows.Forms.Label()
        Me.Txt_Id_Colaborador = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Colaborador = New System.Windows.Forms.TextBox()
        Me.Lbl_Colaborador = New System.Windows.Forms.Label()
        Me.Txt_Ds_Colaborador = New System.Windows.Forms.TextBox()
        Me.Dwg_Material_Almox = New System.Windows.Forms.DataGridView()
        Me.Gbx_Os_Comercial = New System.Windows.Forms.GroupBox()
        Me.Txt_Solicitante = New System.Windows.Forms.TextBox()
        Me.Lbl_Solicitante = New System.Windows.Forms.Label()
        Me.Lbl_Sequencia_Os = New System.Windows.Forms.Label()
        Me.Txt_Class_Comercial = New System.Windows.Forms.TextBox()
        Me.Txt_Sequencia_Os = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Sub_Os_Comercial = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Os_Comercial = New System.Windows.Forms.TextBox()
        Me.Gbx_Pat_Det = New System.Windows.Forms.GroupBox()
        Me.Lbl_Regiao = New System.Windows.Forms.Label()
        Me.Txt_Id_Regiao = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Regiao = New System.Windows.Forms.TextBox()
        Me.Btn_Limpa_Ordem_Bd_Vida = New System.Windows.Forms.Button()
        Me.Txt_Ds_Regiao = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Ordem_Bd_Vida = New System.Windows.Forms.Button()
        Me.Lbl_Cod_Ordem_Bd_Vida = New System.Windows.Forms.Label()
        Me.Lbl_Sub_Ordem_Bd_Vida = New System.Windows.Forms.Label()
        Me.Lbl_Id_Orcamento_String_Bd_Vida = New System.Windows.Forms.Label()
        Me.Lbl_Ds_Ordem_Bd_Vida = New System.Windows.Forms.Label()
        Me.Lbl_Motivo_Bd_Vida = New System.Windows.Forms.Label()
        Me.Lbl_Beneficiado_Bd_Vida = New System.Windows.Forms.Label()
        Me.Txt_Descricao_Bd_Vida = New System.Windows.Forms.TextBox()
        Me.Txt_Motivo_Bd_Vida = New System.Windows.Forms.TextBox()
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida = New System.Windows.Forms.TextBox()
        Me.Txt_Beneficiado_Bd_Vida = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Orcamento_String_Bd_Vida = New System.Windows.Forms.TextBox()
        Me.Txt_Modelo_Ordem_Bd_Vida = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Ordem_Bd_Vida = New System.Windows.Forms.TextBox()
        Me.Txt_Sub_Ordem_Bd_Vida = New System.Windows.Forms.TextBox()
        Me.Txt_Cod_Ordem_Bd_Vida = New System.Windows.Forms.TextBox()
        Me.Lbl_Acoc_Dt_Emissao_Bd_Vida = New System.Windows.Forms.Label()
        Me.Tcl_Prinipal = New System.Windows.Forms.TabControl()
        Me.Tcl_Prinipal_Tpg_Requisicao = New System.Windows.Forms.TabPage()
        Me.Tcl_Prinipal_Tpg_Materiais = New System.Windows.Forms.TabPage()
        Me.Tsp_Material = New System.Windows.Forms.ToolStrip()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Tsp_Material_Tsl_Material_Almox = New System.Windows.Forms.ToolStripLabel()
        Me.Tsp_Material_Tst_Id_Material_Almox = New System.Windows.Forms.ToolStripTextBox()
        Me.Tsp_Material_Tst_Ds_Material_Almox = New System.Windows.Forms.ToolStripTextBox()
        Me.Tsp_Material_Tsl_Quantidade = New System.Windows.Forms.ToolStripLabel()
        Me.Tsp_Material_Tst_Quantidade = New System.Windows.Forms.ToolStripTextBox()
        Me.Tsp_Material_Tsb_Add_Material_Almox = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Material_Tsb_Del_Material_Almox = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Material_Tsb_All_Material_Almox = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Material_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Material_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Dwg_Saida_Det = New System.Windows.Forms.DataGridView()
        Me.Sts_Barra_Material_Almox = New System.Windows.Forms.StatusStrip()
        Me.Sts_Barra_Material_Almox_Tsl_Quantidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Material_Almox_Tsl_Total = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Material_Almox_Tsl_informacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tsp_Barra_Opcoes.SuspendLayout()
        Me.Sts_Barra_Situacao.SuspendLayout()
        Me.Gbx_Dados.SuspendLayout()
        CType(Me.Dwg_Material_Almox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbx_Os_Comercial.SuspendLayout()
        Me.Gbx_Pat_Det.SuspendLayout()
        Me.Tcl_Prinipal.SuspendLayout()
        Me.Tcl_Prinipal_Tpg_Requisicao.SuspendLayout()
        Me.Tcl_Prinipal_Tpg_Materiais.SuspendLayout()
        Me.Tsp_Material.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Dwg_Saida_Det, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Sts_Barra_Material_Almox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ttp_TextoAjuda
        '
        Me.Ttp_TextoAjuda.AutoPopDelay = 5000
        Me.Ttp_TextoAjuda.InitialDelay = 1000
        Me.Ttp_TextoAjuda.ReshowDelay = 500
        Me.Ttp_TextoAjuda.ShowAlways = True
        '
        'Tsp_Barra_Opcoes
        '
        Me.Tsp_Barra_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcoes.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Novo, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Barra_Opcoes_Tsb_Salvar, Me.Tsp_Barra_Opcoes_Tsb_Fechar, Me.Tsp_Tools_Bars_Tss_Separator2, Me.Tsp_Barra_Opcoes_Tsb_Materiais})
        Me.Tsp_Barra_Opcoes.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcoes.Name = "Tsp_Barra_Opcoes"
        Me.Tsp_Barra_Opcoes.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Tsp_Barra_Opcoes.Size = New System.Drawing.Size(955, 54)
        Me.Tsp_Barra_Opcoes.TabIndex = 1
        Me.Tsp_Barra_Opcoes.Text = "ToolStrip1"
        '
        'Tsp_Barra_Opcoes_Tsb_Novo
        '
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Image = My.Resources.Resources.add32x32
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Name = "Tsp_Barra_Opcoes_Tsb_Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Text = "&Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ToolTipText = "Novo (Alt + N)"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Visible = False
        '
        'Tsp_Tools_Bars_Tss_Separator1
        '
        Me.Tsp_Tools_Bars_Tss_Separator1.Name = "Tsp_Tools_Bars_Tss_Separator1"
        Me.Tsp_Tools_Bars_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        Me.Tsp_Tools_Bars_Tss_Separator1.Visible = False
        '
        'Tsp_Barra_Opcoes_Tsb_Salvar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Image = My.Resources.Resources.accept32x32
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Name = "Tsp_Barra_Opcoes_Tsb_Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Text = "&Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ToolTipText = "Salvar (Alt + S)"
        '
        'Tsp_Barra_Opcoes_Tsb_Fechar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Image = My.Resources.Resources.home32x32
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Name = "Tsp_Barra_Opcoes_Tsb_Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ToolTipText = "Fechar (Alt + F)"
        '
        'Tsp_Tools_Bars_Tss_Separator2
        '
        Me.Tsp_Tools_Bars_Tss_Separator2.Name = "Tsp_Tools_Bars_Tss_Separator2"
        Me.Tsp_Tools_Bars_Tss_Separator2.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Materiais
        '
        Me.Tsp_Barra_Opcoes_Tsb_Materiais.Image = My.Resources.Resources.Refresh32x32
        Me.Tsp_Barra_Opcoes_Tsb_Materiais.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Materiais.Name = "Tsp_Barra_Opcoes_Tsb_Materiais"
        Me.Tsp_Barra_Opcoes_Tsb_Materiais.Size = New System.Drawing.Size(59, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Materiais.Text = "&Materiais"
        Me.Tsp_Barra_Opcoes_Tsb_Materiais.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Materiais.ToolTipText = "Salvar (Alt + S)"
        '
        'Sts_Barra_Situacao
        '
        Me.Sts_Barra_Situacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Barra_Situacao_Tssl_Data_Cadastro, Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao, Me.Sts_Barra_Situacao_Tssl_Usuario_Data})
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 522)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(955, 22)
        Me.Sts_Barra_Situacao.TabIndex = 5
        Me.Sts_Barra_Situacao.Text = "StatusStrip1"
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
        'Gbx_Dados
        '
        Me.Gbx_Dados.Controls.Add(Me.Cmb_Centro_Custo)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Centro_Custo)
        Me.Gbx_Dados.Controls.Add(Me.Cmb_Colaborador)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Recebedor)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Sg_Setor)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Setor)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Setor)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Setor)
        Me.Gbx_Dados.Controls.Add(Me.Dtp_Data_Requisicao)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Data_Requisicao)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Id)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Colaborador)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Sg_Colaborador)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Colaborador)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Colaborador)
        Me.Gbx_Dados.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Dados.Name = "Gbx_Dados"
        Me.Gbx_Dados.Size = New System.Drawing.Size(919, 164)
        Me.Gbx_Dados.TabIndex = 6
        Me.Gbx_Dados.TabStop = False
        Me.Gbx_Dados.Text = "Requisição"
        '
        'Cmb_Centro_Custo
        '
        Me.Cmb_Centro_Custo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Centro_Custo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Centro_Custo.FormattingEnabled = True
        Me.Cmb_Centro_Custo.Location = New System.Drawing.Point(88, 103)
        Me.Cmb_Centro_Custo.Name = "Cmb_Centro_Custo"
        Me.Cmb_Centro_Custo.Size = New System.Drawing.Size(826, 23)
        Me.Cmb_Centro_Custo.TabIndex = 61
        '
        'Lbl_Centro_Custo
        '
        Me.Lbl_Centro_Custo.AutoSize = True
        Me.Lbl_Centro_Custo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Centro_Custo.Location = New System.Drawing.Point(7, 107)
        Me.Lbl_Centro_Custo.Name = "Lbl_Centro_Custo"
        Me.Lbl_Centro_Custo.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_Centro_Custo.TabIndex = 60
        Me.Lbl_Centro_Custo.Text = "C.Custo:"
        Me.Lbl_Centro_Custo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Cmb_Colaborador
        '
        Me.Cmb_Colaborador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Colaborador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Colaborador.FormattingEnabled = True
        Me.Cmb_Colaborador.Location = New System.Drawing.Point(88, 132)
        Me.Cmb_Colaborador.Name = "Cmb_Colaborador"
        Me.Cmb_Colaborador.Size = New System.Drawing.Size(826, 23)
        Me.Cmb_Colaborador.TabIndex = 59
        '
        'Lbl_Recebedor
        '
        Me.Lbl_Recebedor.AutoSize = True
        Me.Lbl_Recebedor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Recebedor.Location = New System.Drawing.Point(7, 136)
        Me.Lbl_Recebedor.Name = "Lbl_Recebedor"
        Me.Lbl_Recebedor.Size = New System.Drawing.Size(66, 15)
        Me.Lbl_Recebedor.TabIndex = 58
        Me.Lbl_Recebedor.Text = "Recebedor:"
        Me.Lbl_Recebedor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Sg_Setor
        '
        Me.Txt_Sg_Setor.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Setor.Enabled = False
        Me.Txt_Sg_Setor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Setor.Location = New System.Drawing.Point(224, 74)
        Me.Txt_Sg_Setor.MaxLength = 3
        Me.Txt_Sg_Setor.Name = "Txt_Sg_Setor"
        Me.Txt_Sg_Setor.Size = New System.Drawing.Size(42, 23)
        Me.Txt_Sg_Setor.TabIndex = 56
        Me.Txt_Sg_Setor.TabStop = False
        Me.Txt_Sg_Setor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Setor
        '
        Me.Lbl_Setor.AutoSize = True
        Me.Lbl_Setor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Setor.Location = New System.Drawing.Point(7, 78)
        Me.Lbl_Setor.Name = "Lbl_Setor"
        Me.Lbl_Setor.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_Setor.TabIndex = 48
        Me.Lbl_Setor.Text = "Setor:"
        Me.Lbl_Setor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Setor
        '
        Me.Txt_Ds_Setor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Setor.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Setor.Enabled = False
        Me.Txt_Ds_Setor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Setor.Location = New System.Drawing.Point(272, 74)
        Me.Txt_Ds_Setor.MaxLength = 255
        Me.Txt_Ds_Setor.Name = "Txt_Ds_Setor"
        Me.Txt_Ds_Setor.Size = New System.Drawing.Size(642, 23)
        Me.Txt_Ds_Setor.TabIndex = 57
        Me.Txt_Ds_Setor.TabStop = False
        '
        'Txt_Id_Setor
        '
        Me.Txt_Id_Setor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Setor.Location = New System.Drawing.Point(88, 74)
        Me.Txt_Id_Setor.MaxLength = 20
        Me.Txt_Id_Setor.Name = "Txt_Id_Setor"
        Me.Txt_Id_Setor.ReadOnly = True
        Me.Txt_Id_Setor.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Setor.TabIndex = 49
        Me.Txt_Id_Setor.TabStop = False
        Me.Txt_Id_Setor.Text = "0"
        Me.Txt_Id_Setor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Dtp_Data_Requisicao
        '
        Me.Dtp_Data_Requisicao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dtp_Data_Requisicao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Data_Requisicao.Location = New System.Drawing.Point(819, 16)
        Me.Dtp_Data_Requisicao.Name = "Dtp_Data_Requisicao"
        Me.Dtp_Data_Requisicao.Size = New System.Drawing.Size(95, 23)
        Me.Dtp_Data_Requisicao.TabIndex = 7
        '
        'Lbl_Data_Requisicao
        '
        Me.Lbl_Data_Requisicao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Data_Requisicao.AutoSize = True
        Me.Lbl_Data_Requisicao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Requisicao.Location = New System.Drawing.Point(746, 20)
        Me.Lbl_Data_Requisicao.Name = "Lbl_Data_Requisicao"
        Me.Lbl_Data_Requisicao.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_Data_Requisicao.TabIndex = 6
        Me.Lbl_Data_Requisicao.Text = "Solicitação:"
        Me.Lbl_Data_Requisicao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id
        '
        Me.Txt_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id.Location = New System.Drawing.Point(88, 16)
        Me.Txt_Id.MaxLength = 20
        Me.Txt_Id.Name = "Txt_Id"
        Me.Txt_Id.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id.TabIndex = 3
        Me.Txt_Id.Text = "0"
        Me.Txt_Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Id
        '
        Me.Lbl_Id.AutoSize = True
        Me.Lbl_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id.Location = New System.Drawing.Point(7, 20)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id.TabIndex = 2
        Me.Lbl_Id.Text = "Código:"
        Me.Lbl_Id.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Colaborador
        '
        Me.Txt_Id_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Colaborador.Location = New System.Drawing.Point(88, 45)
        Me.Txt_Id_Colaborador.MaxLength = 20
        Me.Txt_Id_Colaborador.Name = "Txt_Id_Colaborador"
        Me.Txt_Id_Colaborador.ReadOnly = True
        Me.Txt_Id_Colaborador.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Colaborador.TabIndex = 39
        Me.Txt_Id_Colaborador.TabStop = False
        Me.Txt_Id_Colaborador.Text = "0"
        Me.Txt_Id_Colaborador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Sg_Colaborador
        '
        Me.Txt_Sg_Colaborador.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Colaborador.Location = New System.Drawing.Point(224, 45)
        Me.Txt_Sg_Colaborador.MaxLength = 50
        Me.Txt_Sg_Colaborador.Name = "Txt_Sg_Colaborador"
        Me.Txt_Sg_Colaborador.ReadOnly = True
        Me.Txt_Sg_Colaborador.Size = New System.Drawing.Size(101, 23)
        Me.Txt_Sg_Colaborador.TabIndex = 46
        Me.Txt_Sg_Colaborador.TabStop = False
        Me.Txt_Sg_Colaborador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Colaborador
        '
        Me.Lbl_Colaborador.AutoSize = True
        Me.Lbl_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Colaborador.Location = New System.Drawing.Point(7, 49)
        Me.Lbl_Colaborador.Name = "Lbl_Colaborador"
        Me.Lbl_Colaborador.Size = New System.Drawing.Size(75, 15)
        Me.Lbl_Colaborador.TabIndex = 38
        Me.Lbl_Colaborador.Text = "Requisitante:"
        Me.Lbl_Colaborador.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Colaborador
        '
        Me.Txt_Ds_Colaborador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Colaborador.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Colaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Colaborador.Location = New System.Drawing.Point(331, 45)
        Me.Txt_Ds_Colaborador.MaxLength = 255
        Me.Txt_Ds_Colaborador.Name = "Txt_Ds_Colaborador"
        Me.Txt_Ds_Colaborador.ReadOnly = True
        Me.Txt_Ds_Colaborador.Size = New System.Drawing.Size(583, 23)
        Me.Txt_Ds_Colaborador.TabIndex = 47
        Me.Txt_Ds_Colaborador.TabStop = False
        '
        'Dwg_Material_Almox
        '
        Me.Dwg_Material_Almox.AllowUserToAddRows = False
        Me.Dwg_Material_Almox.AllowUserToDeleteRows = False
        Me.Dwg_Material_Almox.AllowUserToOrderColumns = True
        Me.Dwg_Material_Almox.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Material_Almox.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dwg_Material_Almox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dwg_Material_Almox.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Dwg_Material_Almox.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Material_Almox.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Dwg_Material_Almox.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Material_Almox.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dwg_Material_Almox.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Material_Almox.EnableHeadersVisualStyles = False
        Me.Dwg_Material_Almox.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_Material_Almox.Location = New System.Drawing.Point(12, 6)
        Me.Dwg_Material_Almox.Margin = New System.Windows.Forms.Padding(0)
        Me.Dwg_Material_Almox.Name = "Dwg_Material_Almox"
        Me.Dwg_Material_Almox.ReadOnly = True
        Me.Dwg_Material_Almox.RowHeadersVisible = False
        Me.Dwg_Material_Almox.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dwg_Material_Almox.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dwg_Material_Almox.ShowCellToolTips = False
        Me.Dwg_Material_Almox.Size = New System.Drawing.Size(915, 164)
        Me.Dwg_Material_Almox.TabIndex = 7
        '
        'Gbx_Os_Comercial
        '
        Me.Gbx_Os_Comercial.Controls.Add(Me.Txt_Solicitante)
        Me.Gbx_Os_Comercial.Controls.Add(Me.Lbl_Solicitante)
        Me.Gbx_Os_Comercial.Controls.Add(Me.Lbl_Sequencia_Os)
        Me.Gbx_Os_Comercial.Controls.Add(Me.Txt_Class_Comercial)
        Me.Gbx_Os_Comercial.Controls.Add(Me.Txt_Sequencia_Os)
        Me.Gbx_Os_Comercial.Controls.Add(Me.Txt_Id_Sub_Os_Comercial)
        Me.Gbx_Os_Comercial.Controls.Add(Me.Txt_Id_Os_Comercial)
        Me.Gbx_Os_Comercial.Location = New System.Drawing.Point(6, 176)
        Me.Gbx_Os_Comercial.Name = "Gbx_Os_Comercial"
        Me.Gbx_Os_Comercial.Size = New System.Drawing.Size(919, 78)
        Me.Gbx_Os_Comercial.TabIndex = 8
        Me.Gbx_Os_Comercial.TabStop = False
        Me.Gbx_Os_Comercial.Text = "O.S. - Comercial"
        '
        'Txt_Solicitante
        '
        Me.Txt_Solicitante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Solicitante.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Solicitante.Location = New System.Drawing.Point(88, 45)
        Me.Txt_Solicitante.MaxLength = 255
        Me.Txt_Solicitante.Name = "Txt_Solicitante"
        Me.Txt_Solicitante.ReadOnly = True
        Me.Txt_Solicitante.Size = New System.Drawing.Size(826, 23)
        Me.Txt_Solicitante.TabIndex = 6
        Me.Txt_Solicitante.TabStop = False
        '
        'Lbl_Solicitante
        '
        Me.Lbl_Solicitante.AutoSize = True
        Me.Lbl_Solicitante.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Solicitante.Location = New System.Drawing.Point(7, 49)
        Me.Lbl_Solicitante.Name = "Lbl_Solicitante"
        Me.Lbl_Solicitante.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Solicitante.TabIndex = 5
        Me.Lbl_Solicitante.Text = "Solicitante:"
        Me.Lbl_Solicitante.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Sequencia_Os
        '
        Me.Lbl_Sequencia_Os.AutoSize = True
        Me.Lbl_Sequencia_Os.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sequencia_Os.Location = New System.Drawing.Point(7, 20)
        Me.Lbl_Sequencia_Os.Name = "Lbl_Sequencia_Os"
        Me.Lbl_Sequencia_Os.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Sequencia_Os.TabIndex = 0
        Me.Lbl_Sequencia_Os.Text = "Código:"
        Me.Lbl_Sequencia_Os.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Class_Comercial
        '
        Me.Txt_Class_Comercial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Class_Comercial.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Class_Comercial.Location = New System.Drawing.Point(356, 16)
        Me.Txt_Class_Comercial.MaxLength = 255
        Me.Txt_Class_Comercial.Name = "Txt_Class_Comercial"
        Me.Txt_Class_Comercial.ReadOnly = True
        Me.Txt_Class_Comercial.Size = New System.Drawing.Size(558, 23)
        Me.Txt_Class_Comercial.TabIndex = 4
        Me.Txt_Class_Comercial.TabStop = False
        '
        'Txt_Sequencia_Os
        '
        Me.Txt_Sequencia_Os.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sequencia_Os.Location = New System.Drawing.Point(88, 16)
        Me.Txt_Sequencia_Os.MaxLength = 20
        Me.Txt_Sequencia_Os.Name = "Txt_Sequencia_Os"
        Me.Txt_Sequencia_Os.ReadOnly = True
        Me.Txt_Sequencia_Os.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Sequencia_Os.TabIndex = 1
        Me.Txt_Sequencia_Os.TabStop = False
        Me.Txt_Sequencia_Os.Text = "0"
        Me.Txt_Sequencia_Os.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Id_Sub_Os_Comercial
        '
        Me.Txt_Id_Sub_Os_Comercial.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Sub_Os_Comercial.Location = New System.Drawing.Point(324, 16)
        Me.Txt_Id_Sub_Os_Comercial.MaxLength = 20
        Me.Txt_Id_Sub_Os_Comercial.Name = "Txt_Id_Sub_Os_Comercial"
        Me.Txt_Id_Sub_Os_Comercial.ReadOnly = True
        Me.Txt_Id_Sub_Os_Comercial.Size = New System.Drawing.Size(26, 23)
        Me.Txt_Id_Sub_Os_Comercial.TabIndex = 3
        Me.Txt_Id_Sub_Os_Comercial.TabStop = False
        Me.Txt_Id_Sub_Os_Comercial.Text = "0"
        Me.Txt_Id_Sub_Os_Comercial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Id_Os_Comercial
        '
        Me.Txt_Id_Os_Comercial.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Os_Comercial.Location = New System.Drawing.Point(223, 16)
        Me.Txt_Id_Os_Comercial.MaxLength = 20
        Me.Txt_Id_Os_Comercial.Name = "Txt_Id_Os_Comercial"
        Me.Txt_Id_Os_Comercial.ReadOnly = True
        Me.Txt_Id_Os_Comercial.Size = New System.Drawing.Size(95, 23)
        Me.Txt_Id_Os_Comercial.TabIndex = 2
        Me.Txt_Id_Os_Comercial.TabStop = False
        Me.Txt_Id_Os_Comercial.Text = "0"
        Me.Txt_Id_Os_Comercial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gbx_Pat_Det
        '
        Me.Gbx_Pat_Det.Controls.Add(Me.Lbl_Regiao)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Id_Regiao)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Sg_Regiao)
        Me.Gbx_Pat_Det.Controls.Add(Me.Btn_Limpa_Ordem_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Ds_Regiao)
        Me.Gbx_Pat_Det.Controls.Add(Me.Btn_Localiza_Ordem_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Lbl_Cod_Ordem_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Lbl_Sub_Ordem_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Lbl_Id_Orcamento_String_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Lbl_Ds_Ordem_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Lbl_Motivo_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Lbl_Beneficiado_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Descricao_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Motivo_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Acoc_Dt_Emissao_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Beneficiado_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Id_Orcamento_String_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Modelo_Ordem_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Id_Ordem_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Sub_Ordem_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Txt_Cod_Ordem_Bd_Vida)
        Me.Gbx_Pat_Det.Controls.Add(Me.Lbl_Acoc_Dt_Emissao_Bd_Vida)
        Me.Gbx_Pat_Det.Location = New System.Drawing.Point(6, 260)
        Me.Gbx_Pat_Det.Name = "Gbx_Pat_Det"
        Me.Gbx_Pat_Det.Size = New System.Drawing.Size(921, 164)
        Me.Gbx_Pat_Det.TabIndex = 9
        Me.Gbx_Pat_Det.TabStop = False
        Me.Gbx_Pat_Det.Text = "Ordens em Curso"
        '
        'Lbl_Regiao
        '
        Me.Lbl_Regiao.AutoSize = True
        Me.Lbl_Regiao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Regiao.Location = New System.Drawing.Point(7, 134)
        Me.Lbl_Regiao.Name = "Lbl_Regiao"
        Me.Lbl_Regiao.Size = New System.Drawing.Size(46, 15)
        Me.Lbl_Regiao.TabIndex = 19
        Me.Lbl_Regiao.Text = "Região:"
        Me.Lbl_Regiao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Regiao
        '
        Me.Txt_Id_Regiao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Regiao.Location = New System.Drawing.Point(88, 130)
        Me.Txt_Id_Regiao.MaxLength = 20
        Me.Txt_Id_Regiao.Name = "Txt_Id_Regiao"
        Me.Txt_Id_Regiao.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Regiao.TabIndex = 20
        Me.Txt_Id_Regiao.Text = "0"
        Me.Txt_Id_Regiao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Sg_Regiao
        '
        Me.Txt_Sg_Regiao.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Regiao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Regiao.Location = New System.Drawing.Point(224, 130)
        Me.Txt_Sg_Regiao.MaxLength = 2
        Me.Txt_Sg_Regiao.Name = "Txt_Sg_Regiao"
        Me.Txt_Sg_Regiao.ReadOnly = True
        Me.Txt_Sg_Regiao.Size = New System.Drawing.Size(33, 23)
        Me.Txt_Sg_Regiao.TabIndex = 27
        Me.Txt_Sg_Regiao.TabStop = False
        Me.Txt_Sg_Regiao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_Limpa_Ordem_Bd_Vida
        '
        Me.Btn_Limpa_Ordem_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpa_Ordem_Bd_Vida.Location = New System.Drawing.Point(201, 17)
        Me.Btn_Limpa_Ordem_Bd_Vida.Name = "Btn_Limpa_Ordem_Bd_Vida"
        Me.Btn_Limpa_Ordem_Bd_Vida.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Limpa_Ordem_Bd_Vida.TabIndex = 3
        Me.Btn_Limpa_Ordem_Bd_Vida.TabStop = False
        Me.Btn_Limpa_Ordem_Bd_Vida.UseVisualStyleBackColor = True
        '
        'Txt_Ds_Regiao
        '
        Me.Txt_Ds_Regiao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Regiao.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Regiao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Regiao.Location = New System.Drawing.Point(263, 130)
        Me.Txt_Ds_Regiao.MaxLength = 255
        Me.Txt_Ds_Regiao.Name = "Txt_Ds_Regiao"
        Me.Txt_Ds_Regiao.ReadOnly = True
        Me.Txt_Ds_Regiao.Size = New System.Drawing.Size(651, 23)
        Me.Txt_Ds_Regiao.TabIndex = 28
        Me.Txt_Ds_Regiao.TabStop = False
        '
        'Btn_Localiza_Ordem_Bd_Vida
        '
        Me.Btn_Localiza_Ordem_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Ordem_Bd_Vida.Location = New System.Drawing.Point(178, 17)
        Me.Btn_Localiza_Ordem_Bd_Vida.Name = "Btn_Localiza_Ordem_Bd_Vida"
        Me.Btn_Localiza_Ordem_Bd_Vida.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Ordem_Bd_Vida.TabIndex = 2
        Me.Btn_Localiza_Ordem_Bd_Vida.TabStop = False
        Me.Btn_Localiza_Ordem_Bd_Vida.UseVisualStyleBackColor = True
        '
        'Lbl_Cod_Ordem_Bd_Vida
        '
        Me.Lbl_Cod_Ordem_Bd_Vida.AutoSize = True
        Me.Lbl_Cod_Ordem_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cod_Ordem_Bd_Vida.Location = New System.Drawing.Point(225, 21)
        Me.Lbl_Cod_Ordem_Bd_Vida.Name = "Lbl_Cod_Ordem_Bd_Vida"
        Me.Lbl_Cod_Ordem_Bd_Vida.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Cod_Ordem_Bd_Vida.TabIndex = 4
        Me.Lbl_Cod_Ordem_Bd_Vida.Text = "Ordem:"
        Me.Lbl_Cod_Ordem_Bd_Vida.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Sub_Ordem_Bd_Vida
        '
        Me.Lbl_Sub_Ordem_Bd_Vida.AutoSize = True
        Me.Lbl_Sub_Ordem_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sub_Ordem_Bd_Vida.Location = New System.Drawing.Point(373, 21)
        Me.Lbl_Sub_Ordem_Bd_Vida.Name = "Lbl_Sub_Ordem_Bd_Vida"
        Me.Lbl_Sub_Ordem_Bd_Vida.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_Sub_Ordem_Bd_Vida.TabIndex = 6
        Me.Lbl_Sub_Ordem_Bd_Vida.Text = "Sub.:"
        Me.Lbl_Sub_Ordem_Bd_Vida.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Id_Orcamento_String_Bd_Vida
        '
        Me.Lbl_Id_Orcamento_String_Bd_Vida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Id_Orcamento_String_Bd_Vida.AutoSize = True
        Me.Lbl_Id_Orcamento_String_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Orcamento_String_Bd_Vida.Location = New System.Drawing.Point(620, 21)
        Me.Lbl_Id_Orcamento_String_Bd_Vida.Name = "Lbl_Id_Orcamento_String_Bd_Vida"
        Me.Lbl_Id_Orcamento_String_Bd_Vida.Size = New System.Drawing.Size(70, 15)
        Me.Lbl_Id_Orcamento_String_Bd_Vida.TabIndex = 8
        Me.Lbl_Id_Orcamento_String_Bd_Vida.Text = "Orçamento:"
        Me.Lbl_Id_Orcamento_String_Bd_Vida.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Ds_Ordem_Bd_Vida
        '
        Me.Lbl_Ds_Ordem_Bd_Vida.AutoSize = True
        Me.Lbl_Ds_Ordem_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ds_Ordem_Bd_Vida.Location = New System.Drawing.Point(7, 107)
        Me.Lbl_Ds_Ordem_Bd_Vida.Name = "Lbl_Ds_Ordem_Bd_Vida"
        Me.Lbl_Ds_Ordem_Bd_Vida.Size = New System.Drawing.Size(59, 13)
        Me.Lbl_Ds_Ordem_Bd_Vida.TabIndex = 16
        Me.Lbl_Ds_Ordem_Bd_Vida.Text = "Descrição:"
        Me.Lbl_Ds_Ordem_Bd_Vida.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Motivo_Bd_Vida
        '
        Me.Lbl_Motivo_Bd_Vida.AutoSize = True
        Me.Lbl_Motivo_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Motivo_Bd_Vida.Location = New System.Drawing.Point(7, 79)
        Me.Lbl_Motivo_Bd_Vida.Name = "Lbl_Motivo_Bd_Vida"
        Me.Lbl_Motivo_Bd_Vida.Size = New System.Drawing.Size(46, 13)
        Me.Lbl_Motivo_Bd_Vida.TabIndex = 14
        Me.Lbl_Motivo_Bd_Vida.Text = "Motivo:"
        Me.Lbl_Motivo_Bd_Vida.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Beneficiado_Bd_Vida
        '
        Me.Lbl_Beneficiado_Bd_Vida.AutoSize = True
        Me.Lbl_Beneficiado_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Beneficiado_Bd_Vida.Location = New System.Drawing.Point(7, 51)
        Me.Lbl_Beneficiado_Bd_Vida.Name = "Lbl_Beneficiado_Bd_Vida"
        Me.Lbl_Beneficiado_Bd_Vida.Size = New System.Drawing.Size(42, 13)
        Me.Lbl_Beneficiado_Bd_Vida.TabIndex = 12
        Me.Lbl_Beneficiado_Bd_Vida.Text = "Benef.:"
        Me.Lbl_Beneficiado_Bd_Vida.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Descricao_Bd_Vida
        '
        Me.Txt_Descricao_Bd_Vida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Bd_Vida.Location = New System.Drawing.Point(88, 102)
        Me.Txt_Descricao_Bd_Vida.MaxLength = 255
        Me.Txt_Descricao_Bd_Vida.Name = "Txt_Descricao_Bd_Vida"
        Me.Txt_Descricao_Bd_Vida.ReadOnly = True
        Me.Txt_Descricao_Bd_Vida.Size = New System.Drawing.Size(826, 22)
        Me.Txt_Descricao_Bd_Vida.TabIndex = 17
        Me.Txt_Descricao_Bd_Vida.TabStop = False
        '
        'Txt_Motivo_Bd_Vida
        '
        Me.Txt_Motivo_Bd_Vida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Motivo_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Motivo_Bd_Vida.Location = New System.Drawing.Point(88, 74)
        Me.Txt_Motivo_Bd_Vida.MaxLength = 150
        Me.Txt_Motivo_Bd_Vida.Name = "Txt_Motivo_Bd_Vida"
        Me.Txt_Motivo_Bd_Vida.ReadOnly = True
        Me.Txt_Motivo_Bd_Vida.Size = New System.Drawing.Size(826, 22)
        Me.Txt_Motivo_Bd_Vida.TabIndex = 15
        Me.Txt_Motivo_Bd_Vida.TabStop = False
        '
        'Txt_Acoc_Dt_Emissao_Bd_Vida
        '
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida.Location = New System.Drawing.Point(829, 17)
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida.MaxLength = 15
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida.Name = "Txt_Acoc_Dt_Emissao_Bd_Vida"
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida.ReadOnly = True
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida.Size = New System.Drawing.Size(85, 23)
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida.TabIndex = 11
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida.TabStop = False
        Me.Txt_Acoc_Dt_Emissao_Bd_Vida.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Beneficiado_Bd_Vida
        '
        Me.Txt_Beneficiado_Bd_Vida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Beneficiado_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Beneficiado_Bd_Vida.Location = New System.Drawing.Point(88, 46)
        Me.Txt_Beneficiado_Bd_Vida.MaxLength = 150
        Me.Txt_Beneficiado_Bd_Vida.Name = "Txt_Beneficiado_Bd_Vida"
        Me.Txt_Beneficiado_Bd_Vida.ReadOnly = True
        Me.Txt_Beneficiado_Bd_Vida.Size = New System.Drawing.Size(826, 22)
        Me.Txt_Beneficiado_Bd_Vida.TabIndex = 13
        Me.Txt_Beneficiado_Bd_Vida.TabStop = False
        '
        'Txt_Id_Orcamento_String_Bd_Vida
        '
        Me.Txt_Id_Orcamento_String_Bd_Vida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Id_Orcamento_String_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Orcamento_String_Bd_Vida.Location = New System.Drawing.Point(690, 17)
        Me.Txt_Id_Orcamento_String_Bd_Vida.MaxLength = 15
        Me.Txt_Id_Orcamento_String_Bd_Vida.Name = "Txt_Id_Orcamento_String_Bd_Vida"
        Me.Txt_Id_Orcamento_String_Bd_Vida.ReadOnly = True
        Me.Txt_Id_Orcamento_String_Bd_Vida.Size = New System.Drawing.Size(80, 23)
        Me.Txt_Id_Orcamento_String_Bd_Vida.TabIndex = 9
        Me.Txt_Id_Orcamento_String_Bd_Vida.TabStop = False
        '
        'Txt_Modelo_Ordem_Bd_Vida
        '
        Me.Txt_Modelo_Ordem_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Modelo_Ordem_Bd_Vida.Location = New System.Drawing.Point(138, 17)
        Me.Txt_Modelo_Ordem_Bd_Vida.MaxLength = 3
        Me.Txt_Modelo_Ordem_Bd_Vida.Name = "Txt_Modelo_Ordem_Bd_Vida"
        Me.Txt_Modelo_Ordem_Bd_Vida.ReadOnly = True
        Me.Txt_Modelo_Ordem_Bd_Vida.Size = New System.Drawing.Size(38, 23)
        Me.Txt_Modelo_Ordem_Bd_Vida.TabIndex = 1
        Me.Txt_Modelo_Ordem_Bd_Vida.TabStop = False
        Me.Txt_Modelo_Ordem_Bd_Vida.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Id_Ordem_Bd_Vida
        '
        Me.Txt_Id_Ordem_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Ordem_Bd_Vida.Location = New System.Drawing.Point(6, 17)
        Me.Txt_Id_Ordem_Bd_Vida.MaxLength = 20
        Me.Txt_Id_Ordem_Bd_Vida.Name = "Txt_Id_Ordem_Bd_Vida"
        Me.Txt_Id_Ordem_Bd_Vida.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Ordem_Bd_Vida.TabIndex = 0
        Me.Txt_Id_Ordem_Bd_Vida.Text = "0"
        Me.Txt_Id_Ordem_Bd_Vida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Sub_Ordem_Bd_Vida
        '
        Me.Txt_Sub_Ordem_Bd_Vida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Sub_Ordem_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sub_Ordem_Bd_Vida.Location = New System.Drawing.Point(406, 17)
        Me.Txt_Sub_Ordem_Bd_Vida.MaxLength = 20
        Me.Txt_Sub_Ordem_Bd_Vida.Name = "Txt_Sub_Ordem_Bd_Vida"
        Me.Txt_Sub_Ordem_Bd_Vida.ReadOnly = True
        Me.Txt_Sub_Ordem_Bd_Vida.Size = New System.Drawing.Size(208, 23)
        Me.Txt_Sub_Ordem_Bd_Vida.TabIndex = 7
        Me.Txt_Sub_Ordem_Bd_Vida.TabStop = False
        '
        'Txt_Cod_Ordem_Bd_Vida
        '
        Me.Txt_Cod_Ordem_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cod_Ordem_Bd_Vida.Location = New System.Drawing.Point(272, 17)
        Me.Txt_Cod_Ordem_Bd_Vida.MaxLength = 10
        Me.Txt_Cod_Ordem_Bd_Vida.Name = "Txt_Cod_Ordem_Bd_Vida"
        Me.Txt_Cod_Ordem_Bd_Vida.ReadOnly = True
        Me.Txt_Cod_Ordem_Bd_Vida.Size = New System.Drawing.Size(101, 23)
        Me.Txt_Cod_Ordem_Bd_Vida.TabIndex = 5
        Me.Txt_Cod_Ordem_Bd_Vida.TabStop = False
        '
        'Lbl_Acoc_Dt_Emissao_Bd_Vida
        '
        Me.Lbl_Acoc_Dt_Emissao_Bd_Vida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Acoc_Dt_Emissao_Bd_Vida.AutoSize = True
        Me.Lbl_Acoc_Dt_Emissao_Bd_Vida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Acoc_Dt_Emissao_Bd_Vida.Location = New System.Drawing.Point(776, 21)
        Me.Lbl_Acoc_Dt_Emissao_Bd_Vida.Name = "Lbl_Acoc_Dt_Emissao_Bd_Vida"
        Me.Lbl_Acoc_Dt_Emissao_Bd_Vida.Size = New System.Drawing.Size(53, 15)
        Me.Lbl_Acoc_Dt_Emissao_Bd_Vida.TabIndex = 10
        Me.Lbl_Acoc_Dt_Emissao_Bd_Vida.Text = "Emissão:"
        Me.Lbl_Acoc_Dt_Emissao_Bd_Vida.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Tcl_Prinipal
        '
        Me.Tcl_Prinipal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tcl_Prinipal.Controls.Add(Me.Tcl_Prinipal_Tpg_Requisicao)
        Me.Tcl_Prinipal.Controls.Add(Me.Tcl_Prinipal_Tpg_Materiais)
        Me.Tcl_Prinipal.Location = New System.Drawing.Point(3, 57)
        Me.Tcl_Prinipal.Name = "Tcl_Prinipal"
        Me.Tcl_Prinipal.SelectedIndex = 0
        Me.Tcl_Prinipal.Size = New System.Drawing.Size(944, 462)
        Me.Tcl_Prinipal.TabIndex = 10
        '
        'Tcl_Prinipal_Tpg_Requisicao
        '
        Me.Tcl_Prinipal_Tpg_Requisicao.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Prinipal_Tpg_Requisicao.Controls.Add(Me.Gbx_Dados)
        Me.Tcl_Prinipal_Tpg_Requisicao.Controls.Add(Me.Gbx_Pat_Det)
        Me.Tcl_Prinipal_Tpg_Requisicao.Controls.Add(Me.Gbx_Os_Comercial)
        Me.Tcl_Prinipal_Tpg_Requisicao.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Prinipal_Tpg_Requisicao.Name = "Tcl_Prinipal_Tpg_Requisicao"
        Me.Tcl_Prinipal_Tpg_Requisicao.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Prinipal_Tpg_Requisicao.Size = New System.Drawing.Size(936, 434)
        Me.Tcl_Prinipal_Tpg_Requisicao.TabIndex = 0
        Me.Tcl_Prinipal_Tpg_Requisicao.Text = "Requisição"
        '
        'Tcl_Prinipal_Tpg_Materiais
        '
        Me.Tcl_Prinipal_Tpg_Materiais.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Prinipal_Tpg_Materiais.Controls.Add(Me.Panel1)
        Me.Tcl_Prinipal_Tpg_Materiais.Controls.Add(Me.Dwg_Material_Almox)
        Me.Tcl_Prinipal_Tpg_Materiais.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Prinipal_Tpg_Materiais.Name = "Tcl_Prinipal_Tpg_Materiais"
        Me.Tcl_Prinipal_Tpg_Materiais.Padding = New System.Windows.Forms.Padding(6)
        Me.Tcl_Prinipal_Tpg_Materiais.Size = New System.Drawing.Size(936, 434)
        Me.Tcl_Prinipal_Tpg_Materiais.TabIndex = 1
        Me.Tcl_Prinipal_Tpg_Materiais.Text = "Materiais"
        '
        'Tsp_Material
        '
        Me.Tsp_Material.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Material.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Material_Tsl_Material_Almox, Me.Tsp_Material_Tst_Id_Material_Almox, Me.Tsp_Material_Tst_Ds_Material_Almox, Me.Tsp_Material_Tsl_Quantidade, Me.Tsp_Material_Tst_Quantidade, Me.Tsp_Material_Tsb_All_Material_Almox, Me.Tsp_Material_Tss_Separator2, Me.Tsp_Material_Tsb_Del_Material_Almox, Me.Tsp_Material_Tss_Separator1, Me.Tsp_Material_Tsb_Add_Material_Almox})
        Me.Tsp_Material.Location = New System.Drawing.Point(4, 4)
        Me.Tsp_Material.Name = "Tsp_Material"
        Me.Tsp_Material.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Tsp_Material.Size = New System.Drawing.Size(913, 25)
        Me.Tsp_Material.TabIndex = 68
        Me.Tsp_Material.Text = "Barra de Materiais"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Dwg_Saida_Det)
        Me.Panel1.Controls.Add(Me.Tsp_Material)
        Me.Panel1.Controls.Add(Me.Sts_Barra_Material_Almox)
        Me.Panel1.Location = New System.Drawing.Point(8, 173)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel1.Size = New System.Drawing.Size(921, 252)
        Me.Panel1.TabIndex = 69
        '
        'Tsp_Material_Tsl_Material_Almox
        '
        Me.Tsp_Material_Tsl_Material_Almox.Name = "Tsp_Material_Tsl_Material_Almox"
        Me.Tsp_Material_Tsl_Material_Almox.Size = New System.Drawing.Size(34, 22)
        Me.Tsp_Material_Tsl_Material_Almox.Text = "Mat.:"
        '
        'Tsp_Material_Tst_Id_Material_Almox
        '
        Me.Tsp_Material_Tst_Id_Material_Almox.AutoSize = False
        Me.Tsp_Material_Tst_Id_Material_Almox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tsp_Material_Tst_Id_Material_Almox.Name = "Tsp_Material_Tst_Id_Material_Almox"
        Me.Tsp_Material_Tst_Id_Material_Almox.Size = New System.Drawing.Size(69, 25)
        Me.Tsp_Material_Tst_Id_Material_Almox.Text = "0"
        Me.Tsp_Material_Tst_Id_Material_Almox.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tsp_Material_Tst_Ds_Material_Almox
        '
        Me.Tsp_Material_Tst_Ds_Material_Almox.AutoSize = False
        Me.Tsp_Material_Tst_Ds_Material_Almox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tsp_Material_Tst_Ds_Material_Almox.Name = "Tsp_Material_Tst_Ds_Material_Almox"
        Me.Tsp_Material_Tst_Ds_Material_Almox.ReadOnly = True
        Me.Tsp_Material_Tst_Ds_Material_Almox.Size = New System.Drawing.Size(514, 25)
        '
        'Tsp_Material_Tsl_Quantidade
        '
        Me.Tsp_Material_Tsl_Quantidade.Name = "Tsp_Material_Tsl_Quantidade"
        Me.Tsp_Material_Tsl_Quantidade.Size = New System.Drawing.Size(39, 22)
        Me.Tsp_Material_Tsl_Quantidade.Text = "Qtde.:"
        '
        'Tsp_Material_Tst_Quantidade
        '
        Me.Tsp_Material_Tst_Quantidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tsp_Material_Tst_Quantidade.Name = "Tsp_Material_Tst_Quantidade"
        Me.Tsp_Material_Tst_Quantidade.Size = New System.Drawing.Size(120, 25)
        Me.Tsp_Material_Tst_Quantidade.Text = "0,00"
        Me.Tsp_Material_Tst_Quantidade.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tsp_Material_Tsb_Add_Material_Almox
        '
        Me.Tsp_Material_Tsb_Add_Material_Almox.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Material_Tsb_Add_Material_Almox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Material_Tsb_Add_Material_Almox.Image = My.Resources.Resources.add16x16
        Me.Tsp_Material_Tsb_Add_Material_Almox.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Material_Tsb_Add_Material_Almox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Material_Tsb_Add_Material_Almox.Name = "Tsp_Material_Tsb_Add_Material_Almox"
        Me.Tsp_Material_Tsb_Add_Material_Almox.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Material_Tsb_Add_Material_Almox.Text = "Adiciona"
        Me.Tsp_Material_Tsb_Add_Material_Almox.ToolTipText = "Adiciona material na requisição"
        '
        'Tsp_Material_Tsb_Del_Material_Almox
        '
        Me.Tsp_Material_Tsb_Del_Material_Almox.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Material_Tsb_Del_Material_Almox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Material_Tsb_Del_Material_Almox.Image = My.Resources.Resources.remove16x16
        Me.Tsp_Material_Tsb_Del_Material_Almox.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Material_Tsb_Del_Material_Almox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Material_Tsb_Del_Material_Almox.Name = "Tsp_Material_Tsb_Del_Material_Almox"
        Me.Tsp_Material_Tsb_Del_Material_Almox.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Material_Tsb_Del_Material_Almox.Text = "Remove"
        Me.Tsp_Material_Tsb_Del_Material_Almox.ToolTipText = "Remove material da requisição"
        '
        'Tsp_Material_Tsb_All_Material_Almox
        '
        Me.Tsp_Material_Tsb_All_Material_Almox.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Material_Tsb_All_Material_Almox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Material_Tsb_All_Material_Almox.Image = My.Resources.Resources.Canceled_16x16
        Me.Tsp_Material_Tsb_All_Material_Almox.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Material_Tsb_All_Material_Almox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Material_Tsb_All_Material_Almox.Name = "Tsp_Material_Tsb_All_Material_Almox"
        Me.Tsp_Material_Tsb_All_Material_Almox.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Material_Tsb_All_Material_Almox.Text = "Remove todos"
        Me.Tsp_Material_Tsb_All_Material_Almox.ToolTipText = "Remove todos os materiais da requisição"
        '
        'Tsp_Material_Tss_Separator1
        '
        Me.Tsp_Material_Tss_Separator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Material_Tss_Separator1.Name = "Tsp_Material_Tss_Separator1"
        Me.Tsp_Material_Tss_Separator1.Size = New System.Drawing.Size(6, 25)
        '
        'Tsp_Material_Tss_Separator2
        '
        Me.Tsp_Material_Tss_Separator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Material_Tss_Separator2.Name = "Tsp_Material_Tss_Separator2"
        Me.Tsp_Material_Tss_Separator2.Size = New System.Drawing.Size(6, 25)
        '
        'Dwg_Saida_Det
        '
        Me.Dwg_Saida_Det.AllowUserToAddRows = False
        Me.Dwg_Saida_Det.AllowUserToDeleteRows = False
        Me.Dwg_Saida_Det.AllowUserToOrderColumns = True
        Me.Dwg_Saida_Det.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Saida_Det.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.Dwg_Saida_Det.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Dwg_Saida_Det.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Saida_Det.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Dwg_Saida_Det.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Saida_Det.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Dwg_Saida_Det.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Saida_Det.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Saida_Det.EnableHeadersVisualStyles = False
        Me.Dwg_Saida_Det.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_Saida_Det.Location = New System.Drawing.Point(4, 29)
        Me.Dwg_Saida_Det.Margin = New System.Windows.Forms.Padding(0)
        Me.Dwg_Saida_Det.Name = "Dwg_Saida_Det"
        Me.Dwg_Saida_Det.ReadOnly = True
        Me.Dwg_Saida_Det.RowHeadersVisible = False
        Me.Dwg_Saida_Det.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dwg_Saida_Det.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dwg_Saida_Det.ShowCellToolTips = False
        Me.Dwg_Saida_Det.Size = New System.Drawing.Size(913, 197)
        Me.Dwg_Saida_Det.TabIndex = 69
        '
        'Sts_Barra_Material_Almox
        '
        Me.Sts_Barra_Material_Almox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Barra_Material_Almox_Tsl_informacao, Me.Sts_Barra_Material_Almox_Tsl_Quantidade, Me.Sts_Barra_Material_Almox_Tsl_Total})
        Me.Sts_Barra_Material_Almox.Location = New System.Drawing.Point(4, 226)
        Me.Sts_Barra_Material_Almox.Name = "Sts_Barra_Material_Almox"
        Me.Sts_Barra_Material_Almox.Size = New System.Drawing.Size(913, 22)
        Me.Sts_Barra_Material_Almox.SizingGrip = False
        Me.Sts_Barra_Material_Almox.TabIndex = 70
        Me.Sts_Barra_Material_Almox.Text = "Situação Material"
        '
        'Sts_Barra_Material_Almox_Tsl_Quantidade
        '
        Me.Sts_Barra_Material_Almox_Tsl_Quantidade.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sts_Barra_Material_Almox_Tsl_Quantidade.Name = "Sts_Barra_Material_Almox_Tsl_Quantidade"
        Me.Sts_Barra_Material_Almox_Tsl_Quantidade.Size = New System.Drawing.Size(79, 17)
        Me.Sts_Barra_Material_Almox_Tsl_Quantidade.Text = "Total de Itens:"
        Me.Sts_Barra_Material_Almox_Tsl_Quantidade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Sts_Barra_Material_Almox_Tsl_Quantidade.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Sts_Barra_Material_Almox_Tsl_Total
        '
        Me.Sts_Barra_Material_Almox_Tsl_Total.AutoSize = False
        Me.Sts_Barra_Material_Almox_Tsl_Total.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sts_Barra_Material_Almox_Tsl_Total.Name = "Sts_Barra_Material_Almox_Tsl_Total"
        Me.Sts_Barra_Material_Almox_Tsl_Total.Size = New System.Drawing.Size(100, 17)
        Me.Sts_Barra_Material_Almox_Tsl_Total.Text = "0"
        Me.Sts_Barra_Material_Almox_Tsl_Total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Sts_Barra_Material_Almox_Tsl_Total.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Sts_Barra_Material_Almox_Tsl_informacao
        '
        Me.Sts_Barra_Material_Almox_Tsl_informacao.AutoSize = False
        Me.Sts_Barra_Material_Almox_Tsl_informacao.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sts_Barra_Material_Almox_Tsl_informacao.Name = "Sts_Barra_Material_Almox_Tsl_informacao"
        Me.Sts_Barra_Material_Almox_Tsl_informacao.Size = New System.Drawing.Size(719, 17)
        Me.Sts_Barra_Material_Almox_Tsl_informacao.Spring = True
        Me.Sts_Barra_Material_Almox_Tsl_informacao.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Frm_Almox_Saida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 544)
        Me.Controls.Add(Me.Tcl_Prinipal)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Almox_Saida"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Requisição de Materiai (Almoxarifado)"
        Me.Tsp_Barra_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Opcoes.PerformLayout()
        Me.Sts_Barra_Situacao.ResumeLayout(False)
        Me.Sts_Barra_Situacao.PerformLayout()
        Me.Gbx_Dados.ResumeLayout(False)
        Me.Gbx_Dados.PerformLayout()
        CType(Me.Dwg_Material_Almox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbx_Os_Comercial.ResumeLayout(False)
        Me.Gbx_Os_Comercial.PerformLayout()
        Me.Gbx_Pat_Det.ResumeLayout(False)
        Me.Gbx_Pat_Det.PerformLayout()
        Me.Tcl_Prinipal.ResumeLayout(False)
        Me.Tcl_Prinipal_Tpg_Requisicao.ResumeLayout(False)
        Me.Tcl_Prinipal_Tpg_Materiais.ResumeLayout(False)
        Me.Tsp_Material.ResumeLayout(False)
        Me.Tsp_Material.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Dwg_Saida_Det, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Sts_Barra_Material_Almox.ResumeLayout(False)
        Me.Sts_Barra_Material_Almox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Tsp_Barra_Opcoes As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Novo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Fechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Salvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sts_Barra_Situacao As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Barra_Situacao_Tssl_Data_Cadastro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Ultima_Movimentacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Usuario_Data As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Gbx_Dados As System.Windows.Forms.GroupBox
    Private WithEvents Dwg_Material_Almox As System.Windows.Forms.DataGridView
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Materiais As System.Windows.Forms.ToolStripButton
    Friend WithEvents Txt_Id As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id As System.Windows.Forms.Label
    Friend WithEvents Dtp_Data_Requisicao As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lbl_Data_Requisicao As System.Windows.Forms.Label
    Friend WithEvents Gbx_Os_Comercial As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Solicitante As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Solicitante As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sequencia_Os As System.Windows.Forms.Label
    Friend WithEvents Txt_Class_Comercial As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sequencia_Os As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Sub_Os_Comercial As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Os_Comercial As System.Windows.Forms.TextBox
    Friend WithEvents Gbx_Pat_Det As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Regiao As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Regiao As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sg_Regiao As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Limpa_Ordem_Bd_Vida As System.Windows.Forms.Button
    Friend WithEvents Txt_Ds_Regiao As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Ordem_Bd_Vida As System.Windows.Forms.Button
    Friend WithEvents Lbl_Cod_Ordem_Bd_Vida As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sub_Ordem_Bd_Vida As System.Windows.Forms.Label
    Friend WithEvents Lbl_Id_Orcamento_String_Bd_Vida As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ds_Ordem_Bd_Vida As System.Windows.Forms.Label
    Friend WithEvents Lbl_Motivo_Bd_Vida As System.Windows.Forms.Label
    Friend WithEvents Lbl_Beneficiado_Bd_Vida As System.Windows.Forms.Label
    Friend WithEvents Txt_Descricao_Bd_Vida As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Motivo_Bd_Vida As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Acoc_Dt_Emissao_Bd_Vida As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Beneficiado_Bd_Vida As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Orcamento_String_Bd_Vida As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Modelo_Ordem_Bd_Vida As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Ordem_Bd_Vida As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sub_Ordem_Bd_Vida As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Cod_Ordem_Bd_Vida As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Acoc_Dt_Emissao_Bd_Vida As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Colaborador As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sg_Colaborador As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Colaborador As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Colaborador As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sg_Setor As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Setor As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Setor As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Setor As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Colaborador As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Recebedor As System.Windows.Forms.Label
    Friend WithEvents Cmb_Centro_Custo As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Centro_Custo As System.Windows.Forms.Label
    Friend WithEvents Tcl_Prinipal As System.Windows.Forms.TabControl
    Friend WithEvents Tcl_Prinipal_Tpg_Requisicao As System.Windows.Forms.TabPage
    Friend WithEvents Tcl_Prinipal_Tpg_Materiais As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Tsp_Material As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Material_Tsl_Material_Almox As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Tsp_Material_Tst_Id_Material_Almox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tsp_Material_Tst_Ds_Material_Almox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tsp_Material_Tsl_Quantidade As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Tsp_Material_Tst_Quantidade As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Tsp_Material_Tsb_All_Material_Almox As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Material_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Material_Tsb_Del_Material_Almox As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Material_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Material_Tsb_Add_Material_Almox As System.Windows.Forms.ToolStripButton
    Private WithEvents Dwg_Saida_Det As System.Windows.Forms.DataGridView
    Friend WithEvents Sts_Barra_Material_Almox As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Barra_Material_Almox_Tsl_informacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Material_Almox_Tsl_Quantidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Material_Almox_Tsl_Total As System.Windows.Forms.ToolStripStatusLabel

End Class
