<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Trf_Pip_Pnt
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Ttp_Text_Help = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Process = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Sts_Status_Bars = New System.Windows.Forms.StatusStrip()
        Me.Sts_Status_Bars_Tssp_Progress_Bars = New System.Windows.Forms.ToolStripProgressBar()
        Me.Sts_Status_Bars_Tssl_Percentage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Status_Bars_Tssl_Information = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Pnl_Manager = New System.Windows.Forms.Panel()
        Me.Gbx_Ponto_Iluminacao = New System.Windows.Forms.GroupBox()
        Me.Dwg_Ponto_Iluminacao = New System.Windows.Forms.DataGridView()
        Me.Tsp_Lighting_Point = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Lighting_Point_Select_Mode = New System.Windows.Forms.ToolStripButton()
        Me.Gbx_Ponto_Notavel_New = New System.Windows.Forms.GroupBox()
        Me.Txt_Id_Un_Seccionador = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Un_Seccionador = New System.Windows.Forms.TextBox()
        Me.Txt_In_Un_Seccionador = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Un_Transformador = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Un_Transformador = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Subestacao = New System.Windows.Forms.TextBox()
        Me.Txt_In_Un_Transformador = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Subestacao = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Alimentador = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Subestacao = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Alimentador = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Alimentador = New System.Windows.Forms.TextBox()
        Me.Lbl_Id_Regiao_New = New System.Windows.Forms.Label()
        Me.Txt_Id_Regiao_New = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Regiao_New = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Regiao_New = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Ponto_Notavel_New = New System.Windows.Forms.TextBox()
        Me.Lbl_Sg_Ponto_Notavel_New = New System.Windows.Forms.Label()
        Me.Lbl_Dt_Instalacao_New = New System.Windows.Forms.Label()
        Me.Dtp_Dt_Instalacao_New = New System.Windows.Forms.DateTimePicker()
        Me.Btn_Localiza_Ponto_Notavel_New = New System.Windows.Forms.Button()
        Me.Txt_Ds_Ponto_Notavel_New = New System.Windows.Forms.TextBox()
        Me.Lbl_Ds_Ponto_Notavel_New = New System.Windows.Forms.Label()
        Me.Txt_Id_Ponto_Notavel_New = New System.Windows.Forms.TextBox()
        Me.Lbl_Id_Ponto_Notavel_New = New System.Windows.Forms.Label()
        Me.Lbl_Un_Seccionador = New System.Windows.Forms.Label()
        Me.Lbl_Un_Transformador = New System.Windows.Forms.Label()
        Me.Lbl_Alimentador = New System.Windows.Forms.Label()
        Me.Lbl_Subestacao = New System.Windows.Forms.Label()
        Me.Gbx_Ponto_Notavel_Old = New System.Windows.Forms.GroupBox()
        Me.Lbl_Id_Regiao_Old = New System.Windows.Forms.Label()
        Me.Txt_Id_Regiao_Old = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Regiao_Old = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Regiao_Old = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Ponto_Notavel_Old = New System.Windows.Forms.TextBox()
        Me.Lbl_Sg_Ponto_Notavel_Old = New System.Windows.Forms.Label()
        Me.Lbl_Dt_Instalacao_Old = New System.Windows.Forms.Label()
        Me.Dtp_Dt_Instalacao_Old = New System.Windows.Forms.DateTimePicker()
        Me.Btn_Localiza_Ponto_Notavel_Old = New System.Windows.Forms.Button()
        Me.Txt_Ds_Ponto_Notavel_Old = New System.Windows.Forms.TextBox()
        Me.Lbl_Ds_Ponto_Notavel_Old = New System.Windows.Forms.Label()
        Me.Txt_Id_Ponto_Notavel_Old = New System.Windows.Forms.TextBox()
        Me.Lbl_Id_Ponto_Notavel_Old = New System.Windows.Forms.Label()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Sts_Status_Bars.SuspendLayout()
        Me.Pnl_Manager.SuspendLayout()
        Me.Gbx_Ponto_Iluminacao.SuspendLayout()
        CType(Me.Dwg_Ponto_Iluminacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tsp_Lighting_Point.SuspendLayout()
        Me.Gbx_Ponto_Notavel_New.SuspendLayout()
        Me.Gbx_Ponto_Notavel_Old.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ttp_Text_Help
        '
        Me.Ttp_Text_Help.AutoPopDelay = 5000
        Me.Ttp_Text_Help.InitialDelay = 1000
        Me.Ttp_Text_Help.ReshowDelay = 500
        Me.Ttp_Text_Help.ShowAlways = True
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Process, Me.Tsp_Tools_Bars_Tsb_Closed})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(933, 54)
        Me.Tsp_Tools_Bars.TabIndex = 0
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Process
        '
        Me.Tsp_Tools_Bars_Tsb_Process.Image = My.Resources.Resources.process32x32
        Me.Tsp_Tools_Bars_Tsb_Process.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Process.Name = "Tsp_Tools_Bars_Tsb_Process"
        Me.Tsp_Tools_Bars_Tsb_Process.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Tools_Bars_Tsb_Process.Text = "&Processar"
        Me.Tsp_Tools_Bars_Tsb_Process.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Process.ToolTipText = "Salvar Comando"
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
        'Sts_Status_Bars
        '
        Me.Sts_Status_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Status_Bars_Tssp_Progress_Bars, Me.Sts_Status_Bars_Tssl_Percentage, Me.Sts_Status_Bars_Tssl_Information})
        Me.Sts_Status_Bars.Location = New System.Drawing.Point(0, 643)
        Me.Sts_Status_Bars.Name = "Sts_Status_Bars"
        Me.Sts_Status_Bars.Size = New System.Drawing.Size(933, 25)
        Me.Sts_Status_Bars.TabIndex = 2
        Me.Sts_Status_Bars.Text = "StatusStrip1"
        '
        'Sts_Status_Bars_Tssp_Progress_Bars
        '
        Me.Sts_Status_Bars_Tssp_Progress_Bars.Name = "Sts_Status_Bars_Tssp_Progress_Bars"
        Me.Sts_Status_Bars_Tssp_Progress_Bars.Size = New System.Drawing.Size(450, 19)
        '
        'Sts_Status_Bars_Tssl_Percentage
        '
        Me.Sts_Status_Bars_Tssl_Percentage.AutoSize = False
        Me.Sts_Status_Bars_Tssl_Percentage.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.Sts_Status_Bars_Tssl_Percentage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sts_Status_Bars_Tssl_Percentage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Status_Bars_Tssl_Percentage.Margin = New System.Windows.Forms.Padding(2, 3, 0, 2)
        Me.Sts_Status_Bars_Tssl_Percentage.Name = "Sts_Status_Bars_Tssl_Percentage"
        Me.Sts_Status_Bars_Tssl_Percentage.Size = New System.Drawing.Size(50, 20)
        Me.Sts_Status_Bars_Tssl_Percentage.Text = "100%"
        '
        'Sts_Status_Bars_Tssl_Information
        '
        Me.Sts_Status_Bars_Tssl_Information.AutoSize = False
        Me.Sts_Status_Bars_Tssl_Information.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.Sts_Status_Bars_Tssl_Information.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Sts_Status_Bars_Tssl_Information.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Sts_Status_Bars_Tssl_Information.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.Sts_Status_Bars_Tssl_Information.Name = "Sts_Status_Bars_Tssl_Information"
        Me.Sts_Status_Bars_Tssl_Information.Size = New System.Drawing.Size(404, 20)
        Me.Sts_Status_Bars_Tssl_Information.Spring = True
        Me.Sts_Status_Bars_Tssl_Information.Text = "Processando"
        Me.Sts_Status_Bars_Tssl_Information.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_Manager
        '
        Me.Pnl_Manager.Controls.Add(Me.Gbx_Ponto_Iluminacao)
        Me.Pnl_Manager.Controls.Add(Me.Gbx_Ponto_Notavel_New)
        Me.Pnl_Manager.Controls.Add(Me.Gbx_Ponto_Notavel_Old)
        Me.Pnl_Manager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Manager.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Manager.Name = "Pnl_Manager"
        Me.Pnl_Manager.Padding = New System.Windows.Forms.Padding(6)
        Me.Pnl_Manager.Size = New System.Drawing.Size(933, 589)
        Me.Pnl_Manager.TabIndex = 1
        '
        'Gbx_Ponto_Iluminacao
        '
        Me.Gbx_Ponto_Iluminacao.Controls.Add(Me.Dwg_Ponto_Iluminacao)
        Me.Gbx_Ponto_Iluminacao.Controls.Add(Me.Tsp_Lighting_Point)
        Me.Gbx_Ponto_Iluminacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbx_Ponto_Iluminacao.Location = New System.Drawing.Point(6, 102)
        Me.Gbx_Ponto_Iluminacao.MinimumSize = New System.Drawing.Size(914, 287)
        Me.Gbx_Ponto_Iluminacao.Name = "Gbx_Ponto_Iluminacao"
        Me.Gbx_Ponto_Iluminacao.Size = New System.Drawing.Size(921, 287)
        Me.Gbx_Ponto_Iluminacao.TabIndex = 1
        Me.Gbx_Ponto_Iluminacao.TabStop = False
        Me.Gbx_Ponto_Iluminacao.Text = "Pontos de Iluminação"
        '
        'Dwg_Ponto_Iluminacao
        '
        Me.Dwg_Ponto_Iluminacao.AllowUserToAddRows = False
        Me.Dwg_Ponto_Iluminacao.AllowUserToDeleteRows = False
        Me.Dwg_Ponto_Iluminacao.AllowUserToOrderColumns = True
        Me.Dwg_Ponto_Iluminacao.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Ponto_Iluminacao.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dwg_Ponto_Iluminacao.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Ponto_Iluminacao.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Dwg_Ponto_Iluminacao.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Ponto_Iluminacao.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dwg_Ponto_Iluminacao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Ponto_Iluminacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Ponto_Iluminacao.EnableHeadersVisualStyles = False
        Me.Dwg_Ponto_Iluminacao.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_Ponto_Iluminacao.Location = New System.Drawing.Point(3, 44)
        Me.Dwg_Ponto_Iluminacao.Margin = New System.Windows.Forms.Padding(0)
        Me.Dwg_Ponto_Iluminacao.Name = "Dwg_Ponto_Iluminacao"
        Me.Dwg_Ponto_Iluminacao.ReadOnly = True
        Me.Dwg_Ponto_Iluminacao.RowHeadersVisible = False
        Me.Dwg_Ponto_Iluminacao.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dwg_Ponto_Iluminacao.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Ponto_Iluminacao.ShowCellToolTips = False
        Me.Dwg_Ponto_Iluminacao.Size = New System.Drawing.Size(915, 240)
        Me.Dwg_Ponto_Iluminacao.TabIndex = 1
        '
        'Tsp_Lighting_Point
        '
        Me.Tsp_Lighting_Point.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Lighting_Point.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Lighting_Point_Select_Mode})
        Me.Tsp_Lighting_Point.Location = New System.Drawing.Point(3, 19)
        Me.Tsp_Lighting_Point.Name = "Tsp_Lighting_Point"
        Me.Tsp_Lighting_Point.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Tsp_Lighting_Point.Size = New System.Drawing.Size(915, 25)
        Me.Tsp_Lighting_Point.TabIndex = 0
        Me.Tsp_Lighting_Point.Text = "Barra de Opções Unidade Consumidor"
        '
        'Tsp_Lighting_Point_Select_Mode
        '
        Me.Tsp_Lighting_Point_Select_Mode.Image = My.Resources.Resources.Checked16x16
        Me.Tsp_Lighting_Point_Select_Mode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Lighting_Point_Select_Mode.Name = "Tsp_Lighting_Point_Select_Mode"
        Me.Tsp_Lighting_Point_Select_Mode.Size = New System.Drawing.Size(81, 22)
        Me.Tsp_Lighting_Point_Select_Mode.Text = "Selecionar"
        '
        'Gbx_Ponto_Notavel_New
        '
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Id_Un_Seccionador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Ds_Un_Seccionador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_In_Un_Seccionador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Id_Un_Transformador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Ds_Un_Transformador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Id_Subestacao)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_In_Un_Transformador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Ds_Subestacao)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Id_Alimentador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Sg_Subestacao)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Ds_Alimentador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Sg_Alimentador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Lbl_Id_Regiao_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Id_Regiao_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Sg_Regiao_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Ds_Regiao_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Sg_Ponto_Notavel_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Lbl_Sg_Ponto_Notavel_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Lbl_Dt_Instalacao_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Dtp_Dt_Instalacao_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Btn_Localiza_Ponto_Notavel_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Ds_Ponto_Notavel_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Lbl_Ds_Ponto_Notavel_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Txt_Id_Ponto_Notavel_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Lbl_Id_Ponto_Notavel_New)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Lbl_Un_Seccionador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Lbl_Un_Transformador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Lbl_Alimentador)
        Me.Gbx_Ponto_Notavel_New.Controls.Add(Me.Lbl_Subestacao)
        Me.Gbx_Ponto_Notavel_New.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Gbx_Ponto_Notavel_New.Location = New System.Drawing.Point(6, 389)
        Me.Gbx_Ponto_Notavel_New.Name = "Gbx_Ponto_Notavel_New"
        Me.Gbx_Ponto_Notavel_New.Size = New System.Drawing.Size(921, 194)
        Me.Gbx_Ponto_Notavel_New.TabIndex = 2
        Me.Gbx_Ponto_Notavel_New.TabStop = False
        Me.Gbx_Ponto_Notavel_New.Text = "Ponto Notável - Destino"
        '
        'Txt_Id_Un_Seccionador
        '
        Me.Txt_Id_Un_Seccionador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Un_Seccionador.Location = New System.Drawing.Point(73, 141)
        Me.Txt_Id_Un_Seccionador.MaxLength = 20
        Me.Txt_Id_Un_Seccionador.Name = "Txt_Id_Un_Seccionador"
        Me.Txt_Id_Un_Seccionador.ReadOnly = True
        Me.Txt_Id_Un_Seccionador.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Un_Seccionador.TabIndex = 22
        Me.Txt_Id_Un_Seccionador.TabStop = False
        Me.Txt_Id_Un_Seccionador.Text = "0"
        Me.Txt_Id_Un_Seccionador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Ds_Un_Seccionador
        '
        Me.Txt_Ds_Un_Seccionador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Un_Seccionador.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Un_Seccionador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Un_Seccionador.Location = New System.Drawing.Point(316, 141)
        Me.Txt_Ds_Un_Seccionador.MaxLength = 255
        Me.Txt_Ds_Un_Seccionador.Name = "Txt_Ds_Un_Seccionador"
        Me.Txt_Ds_Un_Seccionador.ReadOnly = True
        Me.Txt_Ds_Un_Seccionador.Size = New System.Drawing.Size(597, 23)
        Me.Txt_Ds_Un_Seccionador.TabIndex = 24
        Me.Txt_Ds_Un_Seccionador.TabStop = False
        '
        'Txt_In_Un_Seccionador
        '
        Me.Txt_In_Un_Seccionador.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_In_Un_Seccionador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_In_Un_Seccionador.Location = New System.Drawing.Point(209, 141)
        Me.Txt_In_Un_Seccionador.MaxLength = 10
        Me.Txt_In_Un_Seccionador.Name = "Txt_In_Un_Seccionador"
        Me.Txt_In_Un_Seccionador.ReadOnly = True
        Me.Txt_In_Un_Seccionador.Size = New System.Drawing.Size(101, 23)
        Me.Txt_In_Un_Seccionador.TabIndex = 23
        Me.Txt_In_Un_Seccionador.TabStop = False
        Me.Txt_In_Un_Seccionador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Id_Un_Transformador
        '
        Me.Txt_Id_Un_Transformador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Un_Transformador.Location = New System.Drawing.Point(73, 166)
        Me.Txt_Id_Un_Transformador.MaxLength = 20
        Me.Txt_Id_Un_Transformador.Name = "Txt_Id_Un_Transformador"
        Me.Txt_Id_Un_Transformador.ReadOnly = True
        Me.Txt_Id_Un_Transformador.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Un_Transformador.TabIndex = 26
        Me.Txt_Id_Un_Transformador.TabStop = False
        Me.Txt_Id_Un_Transformador.Text = "0"
        Me.Txt_Id_Un_Transformador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Ds_Un_Transformador
        '
        Me.Txt_Ds_Un_Transformador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Un_Transformador.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Un_Transformador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Un_Transformador.Location = New System.Drawing.Point(316, 166)
        Me.Txt_Ds_Un_Transformador.MaxLength = 255
        Me.Txt_Ds_Un_Transformador.Name = "Txt_Ds_Un_Transformador"
        Me.Txt_Ds_Un_Transformador.ReadOnly = True
        Me.Txt_Ds_Un_Transformador.Size = New System.Drawing.Size(597, 23)
        Me.Txt_Ds_Un_Transformador.TabIndex = 28
        Me.Txt_Ds_Un_Transformador.TabStop = False
        '
        'Txt_Id_Subestacao
        '
        Me.Txt_Id_Subestacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Subestacao.Location = New System.Drawing.Point(73, 91)
        Me.Txt_Id_Subestacao.MaxLength = 20
        Me.Txt_Id_Subestacao.Name = "Txt_Id_Subestacao"
        Me.Txt_Id_Subestacao.ReadOnly = True
        Me.Txt_Id_Subestacao.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Subestacao.TabIndex = 14
        Me.Txt_Id_Subestacao.TabStop = False
        Me.Txt_Id_Subestacao.Text = "0"
        Me.Txt_Id_Subestacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_In_Un_Transformador
        '
        Me.Txt_In_Un_Transformador.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_In_Un_Transformador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_In_Un_Transformador.Location = New System.Drawing.Point(209, 166)
        Me.Txt_In_Un_Transformador.MaxLength = 10
        Me.Txt_In_Un_Transformador.Name = "Txt_In_Un_Transformador"
        Me.Txt_In_Un_Transformador.ReadOnly = True
        Me.Txt_In_Un_Transformador.Size = New System.Drawing.Size(101, 23)
        Me.Txt_In_Un_Transformador.TabIndex = 27
        Me.Txt_In_Un_Transformador.TabStop = False
        Me.Txt_In_Un_Transformador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Ds_Subestacao
        '
        Me.Txt_Ds_Subestacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Subestacao.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Subestacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Subestacao.Location = New System.Drawing.Point(316, 91)
        Me.Txt_Ds_Subestacao.MaxLength = 255
        Me.Txt_Ds_Subestacao.Name = "Txt_Ds_Subestacao"
        Me.Txt_Ds_Subestacao.ReadOnly = True
        Me.Txt_Ds_Subestacao.Size = New System.Drawing.Size(597, 23)
        Me.Txt_Ds_Subestacao.TabIndex = 16
        Me.Txt_Ds_Subestacao.TabStop = False
        '
        'Txt_Id_Alimentador
        '
        Me.Txt_Id_Alimentador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Alimentador.Location = New System.Drawing.Point(73, 116)
        Me.Txt_Id_Alimentador.MaxLength = 20
        Me.Txt_Id_Alimentador.Name = "Txt_Id_Alimentador"
        Me.Txt_Id_Alimentador.ReadOnly = True
        Me.Txt_Id_Alimentador.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Alimentador.TabIndex = 18
        Me.Txt_Id_Alimentador.TabStop = False
        Me.Txt_Id_Alimentador.Text = "0"
        Me.Txt_Id_Alimentador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Sg_Subestacao
        '
        Me.Txt_Sg_Subestacao.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Subestacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Subestacao.Location = New System.Drawing.Point(209, 91)
        Me.Txt_Sg_Subestacao.MaxLength = 20
        Me.Txt_Sg_Subestacao.Name = "Txt_Sg_Subestacao"
        Me.Txt_Sg_Subestacao.ReadOnly = True
        Me.Txt_Sg_Subestacao.Size = New System.Drawing.Size(101, 23)
        Me.Txt_Sg_Subestacao.TabIndex = 15
        Me.Txt_Sg_Subestacao.TabStop = False
        Me.Txt_Sg_Subestacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Ds_Alimentador
        '
        Me.Txt_Ds_Alimentador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Alimentador.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Alimentador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Alimentador.Location = New System.Drawing.Point(316, 116)
        Me.Txt_Ds_Alimentador.MaxLength = 255
        Me.Txt_Ds_Alimentador.Name = "Txt_Ds_Alimentador"
        Me.Txt_Ds_Alimentador.ReadOnly = True
        Me.Txt_Ds_Alimentador.Size = New System.Drawing.Size(597, 23)
        Me.Txt_Ds_Alimentador.TabIndex = 20
        Me.Txt_Ds_Alimentador.TabStop = False
        '
        'Txt_Sg_Alimentador
        '
        Me.Txt_Sg_Alimentador.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Alimentador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Alimentador.Location = New System.Drawing.Point(209, 116)
        Me.Txt_Sg_Alimentador.MaxLength = 20
        Me.Txt_Sg_Alimentador.Name = "Txt_Sg_Alimentador"
        Me.Txt_Sg_Alimentador.ReadOnly = True
        Me.Txt_Sg_Alimentador.Size = New System.Drawing.Size(101, 23)
        Me.Txt_Sg_Alimentador.TabIndex = 19
        Me.Txt_Sg_Alimentador.TabStop = False
        Me.Txt_Sg_Alimentador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Id_Regiao_New
        '
        Me.Lbl_Id_Regiao_New.AutoSize = True
        Me.Lbl_Id_Regiao_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Regiao_New.Location = New System.Drawing.Point(6, 70)
        Me.Lbl_Id_Regiao_New.Name = "Lbl_Id_Regiao_New"
        Me.Lbl_Id_Regiao_New.Size = New System.Drawing.Size(46, 15)
        Me.Lbl_Id_Regiao_New.TabIndex = 9
        Me.Lbl_Id_Regiao_New.Text = "Região:"
        Me.Lbl_Id_Regiao_New.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Regiao_New
        '
        Me.Txt_Id_Regiao_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Regiao_New.Location = New System.Drawing.Point(73, 66)
        Me.Txt_Id_Regiao_New.MaxLength = 20
        Me.Txt_Id_Regiao_New.Name = "Txt_Id_Regiao_New"
        Me.Txt_Id_Regiao_New.ReadOnly = True
        Me.Txt_Id_Regiao_New.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Regiao_New.TabIndex = 10
        Me.Txt_Id_Regiao_New.TabStop = False
        Me.Txt_Id_Regiao_New.Text = "0"
        Me.Txt_Id_Regiao_New.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Sg_Regiao_New
        '
        Me.Txt_Sg_Regiao_New.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Regiao_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Regiao_New.Location = New System.Drawing.Point(209, 66)
        Me.Txt_Sg_Regiao_New.MaxLength = 2
        Me.Txt_Sg_Regiao_New.Name = "Txt_Sg_Regiao_New"
        Me.Txt_Sg_Regiao_New.ReadOnly = True
        Me.Txt_Sg_Regiao_New.Size = New System.Drawing.Size(33, 23)
        Me.Txt_Sg_Regiao_New.TabIndex = 11
        Me.Txt_Sg_Regiao_New.TabStop = False
        Me.Txt_Sg_Regiao_New.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Ds_Regiao_New
        '
        Me.Txt_Ds_Regiao_New.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Regiao_New.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Regiao_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Regiao_New.Location = New System.Drawing.Point(248, 66)
        Me.Txt_Ds_Regiao_New.MaxLength = 255
        Me.Txt_Ds_Regiao_New.Name = "Txt_Ds_Regiao_New"
        Me.Txt_Ds_Regiao_New.ReadOnly = True
        Me.Txt_Ds_Regiao_New.Size = New System.Drawing.Size(665, 23)
        Me.Txt_Ds_Regiao_New.TabIndex = 12
        Me.Txt_Ds_Regiao_New.TabStop = False
        '
        'Txt_Sg_Ponto_Notavel_New
        '
        Me.Txt_Sg_Ponto_Notavel_New.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Sg_Ponto_Notavel_New.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Sg_Ponto_Notavel_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Ponto_Notavel_New.Location = New System.Drawing.Point(288, 16)
        Me.Txt_Sg_Ponto_Notavel_New.MaxLength = 30
        Me.Txt_Sg_Ponto_Notavel_New.Name = "Txt_Sg_Ponto_Notavel_New"
        Me.Txt_Sg_Ponto_Notavel_New.ReadOnly = True
        Me.Txt_Sg_Ponto_Notavel_New.Size = New System.Drawing.Size(440, 23)
        Me.Txt_Sg_Ponto_Notavel_New.TabIndex = 4
        Me.Txt_Sg_Ponto_Notavel_New.TabStop = False
        '
        'Lbl_Sg_Ponto_Notavel_New
        '
        Me.Lbl_Sg_Ponto_Notavel_New.AutoSize = True
        Me.Lbl_Sg_Ponto_Notavel_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sg_Ponto_Notavel_New.Location = New System.Drawing.Point(252, 20)
        Me.Lbl_Sg_Ponto_Notavel_New.Name = "Lbl_Sg_Ponto_Notavel_New"
        Me.Lbl_Sg_Ponto_Notavel_New.Size = New System.Drawing.Size(35, 15)
        Me.Lbl_Sg_Ponto_Notavel_New.TabIndex = 3
        Me.Lbl_Sg_Ponto_Notavel_New.Text = "Sigla:"
        Me.Lbl_Sg_Ponto_Notavel_New.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Dt_Instalacao_New
        '
        Me.Lbl_Dt_Instalacao_New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Dt_Instalacao_New.AutoSize = True
        Me.Lbl_Dt_Instalacao_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dt_Instalacao_New.Location = New System.Drawing.Point(734, 20)
        Me.Lbl_Dt_Instalacao_New.Name = "Lbl_Dt_Instalacao_New"
        Me.Lbl_Dt_Instalacao_New.Size = New System.Drawing.Size(78, 15)
        Me.Lbl_Dt_Instalacao_New.TabIndex = 5
        Me.Lbl_Dt_Instalacao_New.Text = "Instalado em:"
        Me.Lbl_Dt_Instalacao_New.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Dtp_Dt_Instalacao_New
        '
        Me.Dtp_Dt_Instalacao_New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dtp_Dt_Instalacao_New.Enabled = False
        Me.Dtp_Dt_Instalacao_New.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Dt_Instalacao_New.Location = New System.Drawing.Point(818, 16)
        Me.Dtp_Dt_Instalacao_New.Name = "Dtp_Dt_Instalacao_New"
        Me.Dtp_Dt_Instalacao_New.Size = New System.Drawing.Size(95, 23)
        Me.Dtp_Dt_Instalacao_New.TabIndex = 6
        '
        'Btn_Localiza_Ponto_Notavel_New
        '
        Me.Btn_Localiza_Ponto_Notavel_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Ponto_Notavel_New.Image = My.Resources.Resources.search16x16
        Me.Btn_Localiza_Ponto_Notavel_New.Location = New System.Drawing.Point(205, 16)
        Me.Btn_Localiza_Ponto_Notavel_New.Name = "Btn_Localiza_Ponto_Notavel_New"
        Me.Btn_Localiza_Ponto_Notavel_New.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Ponto_Notavel_New.TabIndex = 2
        Me.Btn_Localiza_Ponto_Notavel_New.UseVisualStyleBackColor = True
        '
        'Txt_Ds_Ponto_Notavel_New
        '
        Me.Txt_Ds_Ponto_Notavel_New.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Ponto_Notavel_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Ponto_Notavel_New.Location = New System.Drawing.Point(73, 41)
        Me.Txt_Ds_Ponto_Notavel_New.MaxLength = 255
        Me.Txt_Ds_Ponto_Notavel_New.Name = "Txt_Ds_Ponto_Notavel_New"
        Me.Txt_Ds_Ponto_Notavel_New.ReadOnly = True
        Me.Txt_Ds_Ponto_Notavel_New.Size = New System.Drawing.Size(840, 23)
        Me.Txt_Ds_Ponto_Notavel_New.TabIndex = 8
        Me.Txt_Ds_Ponto_Notavel_New.TabStop = False
        '
        'Lbl_Ds_Ponto_Notavel_New
        '
        Me.Lbl_Ds_Ponto_Notavel_New.AutoSize = True
        Me.Lbl_Ds_Ponto_Notavel_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ds_Ponto_Notavel_New.Location = New System.Drawing.Point(6, 45)
        Me.Lbl_Ds_Ponto_Notavel_New.Name = "Lbl_Ds_Ponto_Notavel_New"
        Me.Lbl_Ds_Ponto_Notavel_New.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Ds_Ponto_Notavel_New.TabIndex = 7
        Me.Lbl_Ds_Ponto_Notavel_New.Text = "Descrição:"
        Me.Lbl_Ds_Ponto_Notavel_New.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Ponto_Notavel_New
        '
        Me.Txt_Id_Ponto_Notavel_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Ponto_Notavel_New.Location = New System.Drawing.Point(73, 16)
        Me.Txt_Id_Ponto_Notavel_New.MaxLength = 20
        Me.Txt_Id_Ponto_Notavel_New.Name = "Txt_Id_Ponto_Notavel_New"
        Me.Txt_Id_Ponto_Notavel_New.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Ponto_Notavel_New.TabIndex = 1
        Me.Txt_Id_Ponto_Notavel_New.Text = "0"
        Me.Txt_Id_Ponto_Notavel_New.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Id_Ponto_Notavel_New
        '
        Me.Lbl_Id_Ponto_Notavel_New.AutoSize = True
        Me.Lbl_Id_Ponto_Notavel_New.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Ponto_Notavel_New.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_Id_Ponto_Notavel_New.Name = "Lbl_Id_Ponto_Notavel_New"
        Me.Lbl_Id_Ponto_Notavel_New.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id_Ponto_Notavel_New.TabIndex = 0
        Me.Lbl_Id_Ponto_Notavel_New.Text = "Código:"
        Me.Lbl_Id_Ponto_Notavel_New.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Un_Seccionador
        '
        Me.Lbl_Un_Seccionador.AutoSize = True
        Me.Lbl_Un_Seccionador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Un_Seccionador.Location = New System.Drawing.Point(6, 145)
        Me.Lbl_Un_Seccionador.Name = "Lbl_Un_Seccionador"
        Me.Lbl_Un_Seccionador.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_Un_Seccionador.TabIndex = 21
        Me.Lbl_Un_Seccionador.Text = "Un.Secc.:"
        Me.Lbl_Un_Seccionador.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Un_Transformador
        '
        Me.Lbl_Un_Transformador.AutoSize = True
        Me.Lbl_Un_Transformador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Un_Transformador.Location = New System.Drawing.Point(6, 170)
        Me.Lbl_Un_Transformador.Name = "Lbl_Un_Transformador"
        Me.Lbl_Un_Transformador.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_Un_Transformador.TabIndex = 25
        Me.Lbl_Un_Transformador.Text = "Un.Transf.:"
        Me.Lbl_Un_Transformador.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Alimentador
        '
        Me.Lbl_Alimentador.AutoSize = True
        Me.Lbl_Alimentador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Alimentador.Location = New System.Drawing.Point(6, 120)
        Me.Lbl_Alimentador.Name = "Lbl_Alimentador"
        Me.Lbl_Alimentador.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_Alimentador.TabIndex = 17
        Me.Lbl_Alimentador.Text = "Aliment.:"
        Me.Lbl_Alimentador.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Subestacao
        '
        Me.Lbl_Subestacao.AutoSize = True
        Me.Lbl_Subestacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Subestacao.Location = New System.Drawing.Point(6, 95)
        Me.Lbl_Subestacao.Name = "Lbl_Subestacao"
        Me.Lbl_Subestacao.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_Subestacao.TabIndex = 13
        Me.Lbl_Subestacao.Text = "Subest.:"
        Me.Lbl_Subestacao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Gbx_Ponto_Notavel_Old
        '
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Lbl_Id_Regiao_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Txt_Id_Regiao_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Txt_Sg_Regiao_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Txt_Ds_Regiao_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Txt_Sg_Ponto_Notavel_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Lbl_Sg_Ponto_Notavel_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Lbl_Dt_Instalacao_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Dtp_Dt_Instalacao_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Btn_Localiza_Ponto_Notavel_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Txt_Ds_Ponto_Notavel_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Lbl_Ds_Ponto_Notavel_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Txt_Id_Ponto_Notavel_Old)
        Me.Gbx_Ponto_Notavel_Old.Controls.Add(Me.Lbl_Id_Ponto_Notavel_Old)
        Me.Gbx_Ponto_Notavel_Old.Dock = System.Windows.Forms.DockStyle.Top
        Me.Gbx_Ponto_Notavel_Old.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Ponto_Notavel_Old.Name = "Gbx_Ponto_Notavel_Old"
        Me.Gbx_Ponto_Notavel_Old.Size = New System.Drawing.Size(921, 96)
        Me.Gbx_Ponto_Notavel_Old.TabIndex = 0
        Me.Gbx_Ponto_Notavel_Old.TabStop = False
        Me.Gbx_Ponto_Notavel_Old.Text = "Ponto Notável - Origem"
        '
        'Lbl_Id_Regiao_Old
        '
        Me.Lbl_Id_Regiao_Old.AutoSize = True
        Me.Lbl_Id_Regiao_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Regiao_Old.Location = New System.Drawing.Point(6, 70)
        Me.Lbl_Id_Regiao_Old.Name = "Lbl_Id_Regiao_Old"
        Me.Lbl_Id_Regiao_Old.Size = New System.Drawing.Size(46, 15)
        Me.Lbl_Id_Regiao_Old.TabIndex = 9
        Me.Lbl_Id_Regiao_Old.Text = "Região:"
        Me.Lbl_Id_Regiao_Old.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Regiao_Old
        '
        Me.Txt_Id_Regiao_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Regiao_Old.Location = New System.Drawing.Point(73, 66)
        Me.Txt_Id_Regiao_Old.MaxLength = 20
        Me.Txt_Id_Regiao_Old.Name = "Txt_Id_Regiao_Old"
        Me.Txt_Id_Regiao_Old.ReadOnly = True
        Me.Txt_Id_Regiao_Old.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Regiao_Old.TabIndex = 10
        Me.Txt_Id_Regiao_Old.TabStop = False
        Me.Txt_Id_Regiao_Old.Text = "0"
        Me.Txt_Id_Regiao_Old.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Sg_Regiao_Old
        '
        Me.Txt_Sg_Regiao_Old.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Regiao_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Regiao_Old.Location = New System.Drawing.Point(209, 66)
        Me.Txt_Sg_Regiao_Old.MaxLength = 2
        Me.Txt_Sg_Regiao_Old.Name = "Txt_Sg_Regiao_Old"
        Me.Txt_Sg_Regiao_Old.ReadOnly = True
        Me.Txt_Sg_Regiao_Old.Size = New System.Drawing.Size(33, 23)
        Me.Txt_Sg_Regiao_Old.TabIndex = 11
        Me.Txt_Sg_Regiao_Old.TabStop = False
        Me.Txt_Sg_Regiao_Old.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Ds_Regiao_Old
        '
        Me.Txt_Ds_Regiao_Old.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Regiao_Old.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Regiao_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Regiao_Old.Location = New System.Drawing.Point(248, 66)
        Me.Txt_Ds_Regiao_Old.MaxLength = 255
        Me.Txt_Ds_Regiao_Old.Name = "Txt_Ds_Regiao_Old"
        Me.Txt_Ds_Regiao_Old.ReadOnly = True
        Me.Txt_Ds_Regiao_Old.Size = New System.Drawing.Size(665, 23)
        Me.Txt_Ds_Regiao_Old.TabIndex = 12
        Me.Txt_Ds_Regiao_Old.TabStop = False
        '
        'Txt_Sg_Ponto_Notavel_Old
        '
        Me.Txt_Sg_Ponto_Notavel_Old.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Sg_Ponto_Notavel_Old.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Sg_Ponto_Notavel_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Ponto_Notavel_Old.Location = New System.Drawing.Point(288, 16)
        Me.Txt_Sg_Ponto_Notavel_Old.MaxLength = 30
        Me.Txt_Sg_Ponto_Notavel_Old.Name = "Txt_Sg_Ponto_Notavel_Old"
        Me.Txt_Sg_Ponto_Notavel_Old.ReadOnly = True
        Me.Txt_Sg_Ponto_Notavel_Old.Size = New System.Drawing.Size(440, 23)
        Me.Txt_Sg_Ponto_Notavel_Old.TabIndex = 4
        Me.Txt_Sg_Ponto_Notavel_Old.TabStop = False
        '
        'Lbl_Sg_Ponto_Notavel_Old
        '
        Me.Lbl_Sg_Ponto_Notavel_Old.AutoSize = True
        Me.Lbl_Sg_Ponto_Notavel_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sg_Ponto_Notavel_Old.Location = New System.Drawing.Point(252, 20)
        Me.Lbl_Sg_Ponto_Notavel_Old.Name = "Lbl_Sg_Ponto_Notavel_Old"
        Me.Lbl_Sg_Ponto_Notavel_Old.Size = New System.Drawing.Size(35, 15)
        Me.Lbl_Sg_Ponto_Notavel_Old.TabIndex = 3
        Me.Lbl_Sg_Ponto_Notavel_Old.Text = "Sigla:"
        Me.Lbl_Sg_Ponto_Notavel_Old.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Dt_Instalacao_Old
        '
        Me.Lbl_Dt_Instalacao_Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Dt_Instalacao_Old.AutoSize = True
        Me.Lbl_Dt_Instalacao_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dt_Instalacao_Old.Location = New System.Drawing.Point(734, 20)
        Me.Lbl_Dt_Instalacao_Old.Name = "Lbl_Dt_Instalacao_Old"
        Me.Lbl_Dt_Instalacao_Old.Size = New System.Drawing.Size(78, 15)
        Me.Lbl_Dt_Instalacao_Old.TabIndex = 5
        Me.Lbl_Dt_Instalacao_Old.Text = "Instalado em:"
        Me.Lbl_Dt_Instalacao_Old.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Dtp_Dt_Instalacao_Old
        '
        Me.Dtp_Dt_Instalacao_Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dtp_Dt_Instalacao_Old.Enabled = False
        Me.Dtp_Dt_Instalacao_Old.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Dt_Instalacao_Old.Location = New System.Drawing.Point(818, 16)
        Me.Dtp_Dt_Instalacao_Old.Name = "Dtp_Dt_Instalacao_Old"
        Me.Dtp_Dt_Instalacao_Old.Size = New System.Drawing.Size(95, 23)
        Me.Dtp_Dt_Instalacao_Old.TabIndex = 6
        '
        'Btn_Localiza_Ponto_Notavel_Old
        '
        Me.Btn_Localiza_Ponto_Notavel_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Ponto_Notavel_Old.Image = My.Resources.Resources.search16x16
        Me.Btn_Localiza_Ponto_Notavel_Old.Location = New System.Drawing.Point(205, 16)
        Me.Btn_Localiza_Ponto_Notavel_Old.Name = "Btn_Localiza_Ponto_Notavel_Old"
        Me.Btn_Localiza_Ponto_Notavel_Old.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Ponto_Notavel_Old.TabIndex = 2
        Me.Btn_Localiza_Ponto_Notavel_Old.UseVisualStyleBackColor = True
        '
        'Txt_Ds_Ponto_Notavel_Old
        '
        Me.Txt_Ds_Ponto_Notavel_Old.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Ponto_Notavel_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Ponto_Notavel_Old.Location = New System.Drawing.Point(73, 41)
        Me.Txt_Ds_Ponto_Notavel_Old.MaxLength = 255
        Me.Txt_Ds_Ponto_Notavel_Old.Name = "Txt_Ds_Ponto_Notavel_Old"
        Me.Txt_Ds_Ponto_Notavel_Old.ReadOnly = True
        Me.Txt_Ds_Ponto_Notavel_Old.Size = New System.Drawing.Size(840, 23)
        Me.Txt_Ds_Ponto_Notavel_Old.TabIndex = 8
        Me.Txt_Ds_Ponto_Notavel_Old.TabStop = False
        '
        'Lbl_Ds_Ponto_Notavel_Old
        '
        Me.Lbl_Ds_Ponto_Notavel_Old.AutoSize = True
        Me.Lbl_Ds_Ponto_Notavel_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ds_Ponto_Notavel_Old.Location = New System.Drawing.Point(6, 45)
        Me.Lbl_Ds_Ponto_Notavel_Old.Name = "Lbl_Ds_Ponto_Notavel_Old"
        Me.Lbl_Ds_Ponto_Notavel_Old.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Ds_Ponto_Notavel_Old.TabIndex = 7
        Me.Lbl_Ds_Ponto_Notavel_Old.Text = "Descrição:"
        Me.Lbl_Ds_Ponto_Notavel_Old.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Ponto_Notavel_Old
        '
        Me.Txt_Id_Ponto_Notavel_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Ponto_Notavel_Old.Location = New System.Drawing.Point(73, 16)
        Me.Txt_Id_Ponto_Notavel_Old.MaxLength = 20
        Me.Txt_Id_Ponto_Notavel_Old.Name = "Txt_Id_Ponto_Notavel_Old"
        Me.Txt_Id_Ponto_Notavel_Old.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Ponto_Notavel_Old.TabIndex = 1
        Me.Txt_Id_Ponto_Notavel_Old.TabStop = False
        Me.Txt_Id_Ponto_Notavel_Old.Text = "0"
        Me.Txt_Id_Ponto_Notavel_Old.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Id_Ponto_Notavel_Old
        '
        Me.Lbl_Id_Ponto_Notavel_Old.AutoSize = True
        Me.Lbl_Id_Ponto_Notavel_Old.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Ponto_Notavel_Old.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_Id_Ponto_Notavel_Old.Name = "Lbl_Id_Ponto_Notavel_Old"
        Me.Lbl_Id_Ponto_Notavel_Old.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id_Ponto_Notavel_Old.TabIndex = 0
        Me.Lbl_Id_Ponto_Notavel_Old.Text = "Código:"
        Me.Lbl_Id_Ponto_Notavel_Old.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frm_Trf_Pip_Pnt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(933, 668)
        Me.Controls.Add(Me.Pnl_Manager)
        Me.Controls.Add(Me.Sts_Status_Bars)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(942, 707)
        Me.Name = "Frm_Trf_Pip_Pnt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfere os pontos de iluminação pública - ponto notável"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Sts_Status_Bars.ResumeLayout(False)
        Me.Sts_Status_Bars.PerformLayout()
        Me.Pnl_Manager.ResumeLayout(False)
        Me.Gbx_Ponto_Iluminacao.ResumeLayout(False)
        Me.Gbx_Ponto_Iluminacao.PerformLayout()
        CType(Me.Dwg_Ponto_Iluminacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tsp_Lighting_Point.ResumeLayout(False)
        Me.Tsp_Lighting_Point.PerformLayout()
        Me.Gbx_Ponto_Notavel_New.ResumeLayout(False)
        Me.Gbx_Ponto_Notavel_New.PerformLayout()
        Me.Gbx_Ponto_Notavel_Old.ResumeLayout(False)
        Me.Gbx_Ponto_Notavel_Old.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ttp_Text_Help As System.Windows.Forms.ToolTip
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Process As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sts_Status_Bars As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Status_Bars_Tssp_Progress_Bars As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Sts_Status_Bars_Tssl_Percentage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Status_Bars_Tssl_Information As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Pnl_Manager As System.Windows.Forms.Panel
    Friend WithEvents Gbx_Ponto_Notavel_Old As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Id_Regiao_Old As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Regiao_Old As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sg_Regiao_Old As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Regiao_Old As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sg_Ponto_Notavel_Old As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Sg_Ponto_Notavel_Old As System.Windows.Forms.Label
    Friend WithEvents Lbl_Dt_Instalacao_Old As System.Windows.Forms.Label
    Friend WithEvents Dtp_Dt_Instalacao_Old As System.Windows.Forms.DateTimePicker
    Friend WithEvents Btn_Localiza_Ponto_Notavel_Old As System.Windows.Forms.Button
    Friend WithEvents Txt_Ds_Ponto_Notavel_Old As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Ds_Ponto_Notavel_Old As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Ponto_Notavel_Old As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id_Ponto_Notavel_Old As System.Windows.Forms.Label
    Friend WithEvents Gbx_Ponto_Notavel_New As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Id_Un_Seccionador As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Un_Seccionador As System.Windows.Forms.TextBox
    Friend WithEvents Txt_In_Un_Seccionador As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Un_Transformador As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Un_Transformador As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Subestacao As System.Windows.Forms.TextBox
    Friend WithEvents Txt_In_Un_Transformador As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Subestacao As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Alimentador As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sg_Subestacao As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Alimentador As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sg_Alimentador As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id_Regiao_New As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Regiao_New As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sg_Regiao_New As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Regiao_New As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sg_Ponto_Notavel_New As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Sg_Ponto_Notavel_New As System.Windows.Forms.Label
    Friend WithEvents Lbl_Dt_Instalacao_New As System.Windows.Forms.Label
    Friend WithEvents Dtp_Dt_Instalacao_New As System.Windows.Forms.DateTimePicker
    Friend WithEvents Btn_Localiza_Ponto_Notavel_New As System.Windows.Forms.Button
    Friend WithEvents Txt_Ds_Ponto_Notavel_New As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Ds_Ponto_Notavel_New As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Ponto_Notavel_New As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id_Ponto_Notavel_New As System.Windows.Forms.Label
    Friend WithEvents Lbl_Un_Seccionador As System.Windows.Forms.Label
    Friend WithEvents Lbl_Un_Transformador As System.Windows.Forms.Label
    Friend WithEvents Lbl_Alimentador As System.Windows.Forms.Label
    Friend WithEvents Lbl_Subestacao As System.Windows.Forms.Label
    Friend WithEvents Gbx_Ponto_Iluminacao As System.Windows.Forms.GroupBox
    Friend WithEvents Dwg_Ponto_Iluminacao As System.Windows.Forms.DataGridView
    Friend WithEvents Tsp_Lighting_Point As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Lighting_Point_Select_Mode As System.Windows.Forms.ToolStripButton
End Class
