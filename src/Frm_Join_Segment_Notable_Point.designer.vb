<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Join_Segment_Notable_Point
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Lbl_Warning = New System.Windows.Forms.Label()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip()
        Me.Gbx_Segmento = New System.Windows.Forms.GroupBox()
        Me.Dwg_Dynamic = New System.Windows.Forms.DataGridView()
        Me.Btn_Accept = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Gbx_Dados_Condutor = New System.Windows.Forms.GroupBox()
        Me.Lbl_Vl_Total_Kg_Neutro = New System.Windows.Forms.Label()
        Me.Txt_Vl_Total_Kg_Neutro = New System.Windows.Forms.TextBox()
        Me.Lbl_Vl_Total_Kg_Fase = New System.Windows.Forms.Label()
        Me.Txt_Vl_Total_Kg_Fase = New System.Windows.Forms.TextBox()
        Me.Lbl_Vl_Comprimento_Extra = New System.Windows.Forms.Label()
        Me.Txt_Vl_Comprimento_Extra = New System.Windows.Forms.TextBox()
        Me.Lbl_Vl_Comprimento = New System.Windows.Forms.Label()
        Me.Txt_Vl_Comprimento = New System.Windows.Forms.TextBox()
        Me.Lbl_Vl_Total_Comprimento = New System.Windows.Forms.Label()
        Me.Txt_Vl_Total_Comprimento = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Segmento_Condutor = New System.Windows.Forms.TextBox()
        Me.Lbl_Material_Almox_Neutro = New System.Windows.Forms.Label()
        Me.Txt_Ds_Material_Almox_Neutro = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Material_Almox_Neutro = New System.Windows.Forms.TextBox()
        Me.Lbl_Material_Almox_Fase = New System.Windows.Forms.Label()
        Me.Txt_Ds_Material_Almox_Fase = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Material_Almox_Fase = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Segmento_Condutor = New System.Windows.Forms.TextBox()
        Me.Lbl_Segmento_Condutor = New System.Windows.Forms.Label()
        Me.Txt_Sg_Segmento_Condutor = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Tipo_Fase_Conexao = New System.Windows.Forms.TextBox()
        Me.Lbl_Tipo_Fase_Conexao = New System.Windows.Forms.Label()
        Me.Txt_Ds_Tipo_Fase_Conexao = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Tipo_Fase_Conexao = New System.Windows.Forms.TextBox()
        Me.Gbx_Dados_Comprimento = New System.Windows.Forms.GroupBox()
        Me.Gbx_Segmento.SuspendLayout()
        CType(Me.Dwg_Dynamic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbx_Dados_Condutor.SuspendLayout()
        Me.Gbx_Dados_Comprimento.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_Warning
        '
        Me.Lbl_Warning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Warning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Warning.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Lbl_Warning.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Warning.Location = New System.Drawing.Point(145, 2)
        Me.Lbl_Warning.Name = "Lbl_Warning"
        Me.Lbl_Warning.Size = New System.Drawing.Size(564, 57)
        Me.Lbl_Warning.TabIndex = 14
        Me.Lbl_Warning.Text = "ATENÇÃO! Este procedimento é irreversível !!!"
        Me.Lbl_Warning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 539)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(784, 22)
        Me.Sts_Barra_Situacao.TabIndex = 3
        Me.Sts_Barra_Situacao.Text = "StatusStrip1"
        '
        'Gbx_Segmento
        '
        Me.Gbx_Segmento.Controls.Add(Me.Dwg_Dynamic)
        Me.Gbx_Segmento.Location = New System.Drawing.Point(12, 65)
        Me.Gbx_Segmento.Name = "Gbx_Segmento"
        Me.Gbx_Segmento.Padding = New System.Windows.Forms.Padding(6, 3, 6, 6)
        Me.Gbx_Segmento.Size = New System.Drawing.Size(760, 281)
        Me.Gbx_Segmento.TabIndex = 0
        Me.Gbx_Segmento.TabStop = False
        Me.Gbx_Segmento.Text = "Segmento Condutor"
        '
        'Dwg_Dynamic
        '
        Me.Dwg_Dynamic.AllowUserToAddRows = False
        Me.Dwg_Dynamic.AllowUserToDeleteRows = False
        Me.Dwg_Dynamic.AllowUserToOrderColumns = True
        Me.Dwg_Dynamic.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Dynamic.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dwg_Dynamic.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Dynamic.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Dwg_Dynamic.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Dynamic.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dwg_Dynamic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Dynamic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Dynamic.EnableHeadersVisualStyles = False
        Me.Dwg_Dynamic.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_Dynamic.Location = New System.Drawing.Point(6, 19)
        Me.Dwg_Dynamic.Margin = New System.Windows.Forms.Padding(0)
        Me.Dwg_Dynamic.Name = "Dwg_Dynamic"
        Me.Dwg_Dynamic.ReadOnly = True
        Me.Dwg_Dynamic.RowHeadersVisible = False
        Me.Dwg_Dynamic.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Dynamic.ShowCellToolTips = False
        Me.Dwg_Dynamic.Size = New System.Drawing.Size(748, 256)
        Me.Dwg_Dynamic.TabIndex = 1
        '
        'Btn_Accept
        '
        Me.Btn_Accept.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Btn_Accept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Accept.Image = My.Resources.accept32x32
        Me.Btn_Accept.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Accept.Location = New System.Drawing.Point(3, 2)
        Me.Btn_Accept.Name = "Btn_Accept"
        Me.Btn_Accept.Size = New System.Drawing.Size(65, 57)
        Me.Btn_Accept.TabIndex = 12
        Me.Btn_Accept.Text = "&Ok"
        Me.Btn_Accept.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Accept.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Btn_Accept.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Cancel.Image = My.Resources.remove32x32
        Me.Btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Cancel.Location = New System.Drawing.Point(715, 2)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(65, 57)
        Me.Btn_Cancel.TabIndex = 11
        Me.Btn_Cancel.Text = "&Cancelar"
        Me.Btn_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Gbx_Dados_Condutor
        '
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Txt_Ds_Segmento_Condutor)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Lbl_Material_Almox_Neutro)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Txt_Ds_Material_Almox_Neutro)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Txt_Id_Material_Almox_Neutro)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Lbl_Material_Almox_Fase)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Txt_Ds_Material_Almox_Fase)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Txt_Id_Material_Almox_Fase)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Txt_Id_Segmento_Condutor)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Lbl_Segmento_Condutor)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Txt_Sg_Segmento_Condutor)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Txt_Sg_Tipo_Fase_Conexao)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Lbl_Tipo_Fase_Conexao)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Txt_Ds_Tipo_Fase_Conexao)
        Me.Gbx_Dados_Condutor.Controls.Add(Me.Txt_Id_Tipo_Fase_Conexao)
        Me.Gbx_Dados_Condutor.Location = New System.Drawing.Point(12, 352)
        Me.Gbx_Dados_Condutor.Name = "Gbx_Dados_Condutor"
        Me.Gbx_Dados_Condutor.Size = New System.Drawing.Size(760, 126)
        Me.Gbx_Dados_Condutor.TabIndex = 1
        Me.Gbx_Dados_Condutor.TabStop = False
        Me.Gbx_Dados_Condutor.Text = "Dados"
        '
        'Lbl_Vl_Total_Kg_Neutro
        '
        Me.Lbl_Vl_Total_Kg_Neutro.AutoSize = True
        Me.Lbl_Vl_Total_Kg_Neutro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Vl_Total_Kg_Neutro.Location = New System.Drawing.Point(604, 26)
        Me.Lbl_Vl_Total_Kg_Neutro.Name = "Lbl_Vl_Total_Kg_Neutro"
        Me.Lbl_Vl_Total_Kg_Neutro.Size = New System.Drawing.Size(69, 15)
        Me.Lbl_Vl_Total_Kg_Neutro.TabIndex = 8
        Me.Lbl_Vl_Total_Kg_Neutro.Text = "Neutro(Kg):"
        Me.Lbl_Vl_Total_Kg_Neutro.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Vl_Total_Kg_Neutro
        '
        Me.Txt_Vl_Total_Kg_Neutro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Vl_Total_Kg_Neutro.Location = New System.Drawing.Point(673, 22)
        Me.Txt_Vl_Total_Kg_Neutro.MaxLength = 17
        Me.Txt_Vl_Total_Kg_Neutro.Name = "Txt_Vl_Total_Kg_Neutro"
        Me.Txt_Vl_Total_Kg_Neutro.ReadOnly = True
        Me.Txt_Vl_Total_Kg_Neutro.Size = New System.Drawing.Size(81, 23)
        Me.Txt_Vl_Total_Kg_Neutro.TabIndex = 9
        Me.Txt_Vl_Total_Kg_Neutro.TabStop = False
        Me.Txt_Vl_Total_Kg_Neutro.Text = "0,00000"
        Me.Txt_Vl_Total_Kg_Neutro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Vl_Total_Kg_Fase
        '
        Me.Lbl_Vl_Total_Kg_Fase.AutoSize = True
        Me.Lbl_Vl_Total_Kg_Fase.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Vl_Total_Kg_Fase.Location = New System.Drawing.Point(462, 26)
        Me.Lbl_Vl_Total_Kg_Fase.Name = "Lbl_Vl_Total_Kg_Fase"
        Me.Lbl_Vl_Total_Kg_Fase.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_Vl_Total_Kg_Fase.TabIndex = 6
        Me.Lbl_Vl_Total_Kg_Fase.Text = "Fase(Kg):"
        Me.Lbl_Vl_Total_Kg_Fase.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Vl_Total_Kg_Fase
        '
        Me.Txt_Vl_Total_Kg_Fase.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Vl_Total_Kg_Fase.Location = New System.Drawing.Point(517, 22)
        Me.Txt_Vl_Total_Kg_Fase.MaxLength = 17
        Me.Txt_Vl_Total_Kg_Fase.Name = "Txt_Vl_Total_Kg_Fase"
        Me.Txt_Vl_Total_Kg_Fase.ReadOnly = True
        Me.Txt_Vl_Total_Kg_Fase.Size = New System.Drawing.Size(81, 23)
        Me.Txt_Vl_Total_Kg_Fase.TabIndex = 7
        Me.Txt_Vl_Total_Kg_Fase.TabStop = False
        Me.Txt_Vl_Total_Kg_Fase.Text = "0,00000"
        Me.Txt_Vl_Total_Kg_Fase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Vl_Comprimento_Extra
        '
        Me.Lbl_Vl_Comprimento_Extra.AutoSize = True
        Me.Lbl_Vl_Comprimento_Extra.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Vl_Comprimento_Extra.Location = New System.Drawing.Point(194, 26)
        Me.Lbl_Vl_Comprimento_Extra.Name = "Lbl_Vl_Comprimento_Extra"
        Me.Lbl_Vl_Comprimento_Extra.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_Vl_Comprimento_Extra.TabIndex = 2
        Me.Lbl_Vl_Comprimento_Extra.Text = "Extra:"
        Me.Lbl_Vl_Comprimento_Extra.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Vl_Comprimento_Extra
        '
        Me.Txt_Vl_Comprimento_Extra.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Vl_Comprimento_Extra.Location = New System.Drawing.Point(230, 22)
        Me.Txt_Vl_Comprimento_Extra.MaxLength = 17
        Me.Txt_Vl_Comprimento_Extra.Name = "Txt_Vl_Comprimento_Extra"
        Me.Txt_Vl_Comprimento_Extra.ReadOnly = True
        Me.Txt_Vl_Comprimento_Extra.Size = New System.Drawing.Size(81, 23)
        Me.Txt_Vl_Comprimento_Extra.TabIndex = 3
        Me.Txt_Vl_Comprimento_Extra.TabStop = False
        Me.Txt_Vl_Comprimento_Extra.Text = "0,00"
        Me.Txt_Vl_Comprimento_Extra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Vl_Comprimento
        '
        Me.Lbl_Vl_Comprimento.AutoSize = True
        Me.Lbl_Vl_Comprimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Vl_Comprimento.Location = New System.Drawing.Point(10, 26)
        Me.Lbl_Vl_Comprimento.Name = "Lbl_Vl_Comprimento"
        Me.Lbl_Vl_Comprimento.Size = New System.Drawing.Size(85, 15)
        Me.Lbl_Vl_Comprimento.TabIndex = 0
        Me.Lbl_Vl_Comprimento.Text = "Comprimento:"
        Me.Lbl_Vl_Comprimento.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Vl_Comprimento
        '
        Me.Txt_Vl_Comprimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Vl_Comprimento.Location = New System.Drawing.Point(107, 22)
        Me.Txt_Vl_Comprimento.MaxLength = 17
        Me.Txt_Vl_Comprimento.Name = "Txt_Vl_Comprimento"
        Me.Txt_Vl_Comprimento.ReadOnly = True
        Me.Txt_Vl_Comprimento.Size = New System.Drawing.Size(81, 23)
        Me.Txt_Vl_Comprimento.TabIndex = 1
        Me.Txt_Vl_Comprimento.TabStop = False
        Me.Txt_Vl_Comprimento.Text = "0,00"
        Me.Txt_Vl_Comprimento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Vl_Total_Comprimento
        '
        Me.Lbl_Vl_Total_Comprimento.AutoSize = True
        Me.Lbl_Vl_Total_Comprimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Vl_Total_Comprimento.Location = New System.Drawing.Point(317, 26)
        Me.Lbl_Vl_Total_Comprimento.Name = "Lbl_Vl_Total_Comprimento"
        Me.Lbl_Vl_Total_Comprimento.Size = New System.Drawing.Size(35, 15)
        Me.Lbl_Vl_Total_Comprimento.TabIndex = 4
        Me.Lbl_Vl_Total_Comprimento.Text = "Total:"
        Me.Lbl_Vl_Total_Comprimento.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Vl_Total_Comprimento
        '
        Me.Txt_Vl_Total_Comprimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Vl_Total_Comprimento.Location = New System.Drawing.Point(352, 22)
        Me.Txt_Vl_Total_Comprimento.MaxLength = 17
        Me.Txt_Vl_Total_Comprimento.Name = "Txt_Vl_Total_Comprimento"
        Me.Txt_Vl_Total_Comprimento.ReadOnly = True
        Me.Txt_Vl_Total_Comprimento.Size = New System.Drawing.Size(104, 23)
        Me.Txt_Vl_Total_Comprimento.TabIndex = 5
        Me.Txt_Vl_Total_Comprimento.TabStop = False
        Me.Txt_Vl_Total_Comprimento.Text = "0,00"
        Me.Txt_Vl_Total_Comprimento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Ds_Segmento_Condutor
        '
        Me.Txt_Ds_Segmento_Condutor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Segmento_Condutor.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Segmento_Condutor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Segmento_Condutor.Location = New System.Drawing.Point(423, 44)
        Me.Txt_Ds_Segmento_Condutor.MaxLength = 255
        Me.Txt_Ds_Segmento_Condutor.Name = "Txt_Ds_Segmento_Condutor"
        Me.Txt_Ds_Segmento_Condutor.ReadOnly = True
        Me.Txt_Ds_Segmento_Condutor.Size = New System.Drawing.Size(331, 23)
        Me.Txt_Ds_Segmento_Condutor.TabIndex = 7
        Me.Txt_Ds_Segmento_Condutor.TabStop = False
        '
        'Lbl_Material_Almox_Neutro
        '
        Me.Lbl_Material_Almox_Neutro.AutoSize = True
        Me.Lbl_Material_Almox_Neutro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Material_Almox_Neutro.Location = New System.Drawing.Point(10, 98)
        Me.Lbl_Material_Almox_Neutro.Name = "Lbl_Material_Almox_Neutro"
        Me.Lbl_Material_Almox_Neutro.Size = New System.Drawing.Size(92, 15)
        Me.Lbl_Material_Almox_Neutro.TabIndex = 11
        Me.Lbl_Material_Almox_Neutro.Text = "Cód.Alx.Neutro:"
        Me.Lbl_Material_Almox_Neutro.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Material_Almox_Neutro
        '
        Me.Txt_Ds_Material_Almox_Neutro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Material_Almox_Neutro.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Material_Almox_Neutro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Material_Almox_Neutro.Location = New System.Drawing.Point(190, 94)
        Me.Txt_Ds_Material_Almox_Neutro.MaxLength = 255
        Me.Txt_Ds_Material_Almox_Neutro.Name = "Txt_Ds_Material_Almox_Neutro"
        Me.Txt_Ds_Material_Almox_Neutro.ReadOnly = True
        Me.Txt_Ds_Material_Almox_Neutro.Size = New System.Drawing.Size(564, 23)
        Me.Txt_Ds_Material_Almox_Neutro.TabIndex = 13
        Me.Txt_Ds_Material_Almox_Neutro.TabStop = False
        '
        'Txt_Id_Material_Almox_Neutro
        '
        Me.Txt_Id_Material_Almox_Neutro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Material_Almox_Neutro.Location = New System.Drawing.Point(107, 94)
        Me.Txt_Id_Material_Almox_Neutro.MaxLength = 20
        Me.Txt_Id_Material_Almox_Neutro.Name = "Txt_Id_Material_Almox_Neutro"
        Me.Txt_Id_Material_Almox_Neutro.ReadOnly = True
        Me.Txt_Id_Material_Almox_Neutro.Size = New System.Drawing.Size(81, 23)
        Me.Txt_Id_Material_Almox_Neutro.TabIndex = 12
        Me.Txt_Id_Material_Almox_Neutro.TabStop = False
        Me.Txt_Id_Material_Almox_Neutro.Text = "0"
        Me.Txt_Id_Material_Almox_Neutro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Material_Almox_Fase
        '
        Me.Lbl_Material_Almox_Fase.AutoSize = True
        Me.Lbl_Material_Almox_Fase.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Material_Almox_Fase.Location = New System.Drawing.Point(10, 73)
        Me.Lbl_Material_Almox_Fase.Name = "Lbl_Material_Almox_Fase"
        Me.Lbl_Material_Almox_Fase.Size = New System.Drawing.Size(78, 15)
        Me.Lbl_Material_Almox_Fase.TabIndex = 8
        Me.Lbl_Material_Almox_Fase.Text = "Cód.Alx.Fase:"
        Me.Lbl_Material_Almox_Fase.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Material_Almox_Fase
        '
        Me.Txt_Ds_Material_Almox_Fase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Material_Almox_Fase.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Material_Almox_Fase.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Material_Almox_Fase.Location = New System.Drawing.Point(190, 69)
        Me.Txt_Ds_Material_Almox_Fase.MaxLength = 255
        Me.Txt_Ds_Material_Almox_Fase.Name = "Txt_Ds_Material_Almox_Fase"
        Me.Txt_Ds_Material_Almox_Fase.ReadOnly = True
        Me.Txt_Ds_Material_Almox_Fase.Size = New System.Drawing.Size(564, 23)
        Me.Txt_Ds_Material_Almox_Fase.TabIndex = 10
        Me.Txt_Ds_Material_Almox_Fase.TabStop = False
        '
        'Txt_Id_Material_Almox_Fase
        '
        Me.Txt_Id_Material_Almox_Fase.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Material_Almox_Fase.Location = New System.Drawing.Point(107, 69)
        Me.Txt_Id_Material_Almox_Fase.MaxLength = 20
        Me.Txt_Id_Material_Almox_Fase.Name = "Txt_Id_Material_Almox_Fase"
        Me.Txt_Id_Material_Almox_Fase.ReadOnly = True
        Me.Txt_Id_Material_Almox_Fase.Size = New System.Drawing.Size(81, 23)
        Me.Txt_Id_Material_Almox_Fase.TabIndex = 9
        Me.Txt_Id_Material_Almox_Fase.TabStop = False
        Me.Txt_Id_Material_Almox_Fase.Text = "0"
        Me.Txt_Id_Material_Almox_Fase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Id_Segmento_Condutor
        '
        Me.Txt_Id_Segmento_Condutor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Segmento_Condutor.Location = New System.Drawing.Point(107, 44)
        Me.Txt_Id_Segmento_Condutor.MaxLength = 20
        Me.Txt_Id_Segmento_Condutor.Name = "Txt_Id_Segmento_Condutor"
        Me.Txt_Id_Segmento_Condutor.ReadOnly = True
        Me.Txt_Id_Segmento_Condutor.Size = New System.Drawing.Size(81, 23)
        Me.Txt_Id_Segmento_Condutor.TabIndex = 5
        Me.Txt_Id_Segmento_Condutor.TabStop = False
        Me.Txt_Id_Segmento_Condutor.Text = "0"
        Me.Txt_Id_Segmento_Condutor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Segmento_Condutor
        '
        Me.Lbl_Segmento_Condutor.AutoSize = True
        Me.Lbl_Segmento_Condutor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Segmento_Condutor.Location = New System.Drawing.Point(10, 48)
        Me.Lbl_Segmento_Condutor.Name = "Lbl_Segmento_Condutor"
        Me.Lbl_Segmento_Condutor.Size = New System.Drawing.Size(86, 15)
        Me.Lbl_Segmento_Condutor.TabIndex = 4
        Me.Lbl_Segmento_Condutor.Text = "Seg. Condutor:"
        Me.Lbl_Segmento_Condutor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Sg_Segmento_Condutor
        '
        Me.Txt_Sg_Segmento_Condutor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Sg_Segmento_Condutor.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Segmento_Condutor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Segmento_Condutor.Location = New System.Drawing.Point(190, 44)
        Me.Txt_Sg_Segmento_Condutor.MaxLength = 100
        Me.Txt_Sg_Segmento_Condutor.Name = "Txt_Sg_Segmento_Condutor"
        Me.Txt_Sg_Segmento_Condutor.ReadOnly = True
        Me.Txt_Sg_Segmento_Condutor.Size = New System.Drawing.Size(231, 23)
        Me.Txt_Sg_Segmento_Condutor.TabIndex = 6
        Me.Txt_Sg_Segmento_Condutor.TabStop = False
        '
        'Txt_Sg_Tipo_Fase_Conexao
        '
        Me.Txt_Sg_Tipo_Fase_Conexao.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Tipo_Fase_Conexao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Tipo_Fase_Conexao.Location = New System.Drawing.Point(190, 19)
        Me.Txt_Sg_Tipo_Fase_Conexao.MaxLength = 4
        Me.Txt_Sg_Tipo_Fase_Conexao.Name = "Txt_Sg_Tipo_Fase_Conexao"
        Me.Txt_Sg_Tipo_Fase_Conexao.ReadOnly = True
        Me.Txt_Sg_Tipo_Fase_Conexao.Size = New System.Drawing.Size(48, 23)
        Me.Txt_Sg_Tipo_Fase_Conexao.TabIndex = 2
        Me.Txt_Sg_Tipo_Fase_Conexao.TabStop = False
        Me.Txt_Sg_Tipo_Fase_Conexao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Tipo_Fase_Conexao
        '
        Me.Lbl_Tipo_Fase_Conexao.AutoSize = True
        Me.Lbl_Tipo_Fase_Conexao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo_Fase_Conexao.Location = New System.Drawing.Point(10, 23)
        Me.Lbl_Tipo_Fase_Conexao.Name = "Lbl_Tipo_Fase_Conexao"
        Me.Lbl_Tipo_Fase_Conexao.Size = New System.Drawing.Size(83, 15)
        Me.Lbl_Tipo_Fase_Conexao.TabIndex = 0
        Me.Lbl_Tipo_Fase_Conexao.Text = "Fase Conexão:"
        Me.Lbl_Tipo_Fase_Conexao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Tipo_Fase_Conexao
        '
        Me.Txt_Ds_Tipo_Fase_Conexao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Tipo_Fase_Conexao.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Tipo_Fase_Conexao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Tipo_Fase_Conexao.Location = New System.Drawing.Point(240, 19)
        Me.Txt_Ds_Tipo_Fase_Conexao.MaxLength = 255
        Me.Txt_Ds_Tipo_Fase_Conexao.Name = "Txt_Ds_Tipo_Fase_Conexao"
        Me.Txt_Ds_Tipo_Fase_Conexao.ReadOnly = True
        Me.Txt_Ds_Tipo_Fase_Conexao.Size = New System.Drawing.Size(514, 23)
        Me.Txt_Ds_Tipo_Fase_Conexao.TabIndex = 3
        Me.Txt_Ds_Tipo_Fase_Conexao.TabStop = False
        '
        'Txt_Id_Tipo_Fase_Conexao
        '
        Me.Txt_Id_Tipo_Fase_Conexao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Tipo_Fase_Conexao.Location = New System.Drawing.Point(107, 19)
        Me.Txt_Id_Tipo_Fase_Conexao.MaxLength = 20
        Me.Txt_Id_Tipo_Fase_Conexao.Name = "Txt_Id_Tipo_Fase_Conexao"
        Me.Txt_Id_Tipo_Fase_Conexao.ReadOnly = True
        Me.Txt_Id_Tipo_Fase_Conexao.Size = New System.Drawing.Size(81, 23)
        Me.Txt_Id_Tipo_Fase_Conexao.TabIndex = 1
        Me.Txt_Id_Tipo_Fase_Conexao.TabStop = False
        Me.Txt_Id_Tipo_Fase_Conexao.Text = "0"
        Me.Txt_Id_Tipo_Fase_Conexao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gbx_Dados_Comprimento
        '
        Me.Gbx_Dados_Comprimento.Controls.Add(Me.Txt_Vl_Comprimento)
        Me.Gbx_Dados_Comprimento.Controls.Add(Me.Lbl_Vl_Total_Kg_Neutro)
        Me.Gbx_Dados_Comprimento.Controls.Add(Me.Txt_Vl_Total_Comprimento)
        Me.Gbx_Dados_Comprimento.Controls.Add(Me.Lbl_Vl_Total_Comprimento)
        Me.Gbx_Dados_Comprimento.Controls.Add(Me.Txt_Vl_Total_Kg_Neutro)
        Me.Gbx_Dados_Comprimento.Controls.Add(Me.Lbl_Vl_Comprimento)
        Me.Gbx_Dados_Comprimento.Controls.Add(Me.Txt_Vl_Comprimento_Extra)
        Me.Gbx_Dados_Comprimento.Controls.Add(Me.Lbl_Vl_Total_Kg_Fase)
        Me.Gbx_Dados_Comprimento.Controls.Add(Me.Lbl_Vl_Comprimento_Extra)
        Me.Gbx_Dados_Comprimento.Controls.Add(Me.Txt_Vl_Total_Kg_Fase)
        Me.Gbx_Dados_Comprimento.Location = New System.Drawing.Point(12, 484)
        Me.Gbx_Dados_Comprimento.Name = "Gbx_Dados_Comprimento"
        Me.Gbx_Dados_Comprimento.Size = New System.Drawing.Size(760, 52)
        Me.Gbx_Dados_Comprimento.TabIndex = 2
        Me.Gbx_Dados_Comprimento.TabStop = False
        Me.Gbx_Dados_Comprimento.Text = "Comprimento totalizado"
        '
        'Frm_Join_Segment_Notable_Point
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Gbx_Dados_Comprimento)
        Me.Controls.Add(Me.Gbx_Dados_Condutor)
        Me.Controls.Add(Me.Gbx_Segmento)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Lbl_Warning)
        Me.Controls.Add(Me.Btn_Accept)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "Frm_Join_Segment_Notable_Point"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Junta segmento condutor entre pontos"
        Me.Gbx_Segmento.ResumeLayout(False)
        CType(Me.Dwg_Dynamic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbx_Dados_Condutor.ResumeLayout(False)
        Me.Gbx_Dados_Condutor.PerformLayout()
        Me.Gbx_Dados_Comprimento.ResumeLayout(False)
        Me.Gbx_Dados_Comprimento.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl_Warning As Label
    Friend WithEvents Btn_Accept As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Sts_Barra_Situacao As System.Windows.Forms.StatusStrip
    Friend WithEvents Gbx_Segmento As GroupBox
    Friend WithEvents Dwg_Dynamic As DataGridView
    Friend WithEvents Gbx_Dados_Condutor As GroupBox
    Friend WithEvents Txt_Sg_Tipo_Fase_Conexao As TextBox
    Friend WithEvents Lbl_Tipo_Fase_Conexao As Label
    Friend WithEvents Txt_Ds_Tipo_Fase_Conexao As TextBox
    Friend WithEvents Txt_Id_Tipo_Fase_Conexao As TextBox
    Friend WithEvents Txt_Id_Segmento_Condutor As TextBox
    Friend WithEvents Lbl_Segmento_Condutor As Label
    Friend WithEvents Txt_Sg_Segmento_Condutor As TextBox
    Friend WithEvents Lbl_Material_Almox_Neutro As Label
    Friend WithEvents Txt_Ds_Material_Almox_Neutro As TextBox
    Friend WithEvents Txt_Id_Material_Almox_Neutro As TextBox
    Friend WithEvents Lbl_Material_Almox_Fase As Label
    Friend WithEvents Txt_Ds_Material_Almox_Fase As TextBox
    Friend WithEvents Txt_Id_Material_Almox_Fase As TextBox
    Friend WithEvents Txt_Ds_Segmento_Condutor As TextBox
    Friend WithEvents Lbl_Vl_Total_Kg_Neutro As Label
    Friend WithEvents Txt_Vl_Total_Kg_Neutro As TextBox
    Friend WithEvents Lbl_Vl_Total_Kg_Fase As Label
    Friend WithEvents Txt_Vl_Total_Kg_Fase As TextBox
    Friend WithEvents Lbl_Vl_Comprimento_Extra As Label
    Friend WithEvents Txt_Vl_Comprimento_Extra As TextBox
    Friend WithEvents Lbl_Vl_Comprimento As Label
    Friend WithEvents Txt_Vl_Comprimento As TextBox
    Friend WithEvents Lbl_Vl_Total_Comprimento As Label
    Friend WithEvents Txt_Vl_Total_Comprimento As TextBox
    Friend WithEvents Gbx_Dados_Comprimento As GroupBox
End Class
