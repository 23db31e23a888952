<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Displacement_Notable_Point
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
        Me.Ttp_Text_Help = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Confirm = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Sts_Status_Bars = New System.Windows.Forms.StatusStrip()
        Me.Pnl_Manager = New System.Windows.Forms.Panel()
        Me.Btn_Sub = New System.Windows.Forms.Button()
        Me.Btn_Add = New System.Windows.Forms.Button()
        Me.Txt_R_Noy_2 = New System.Windows.Forms.TextBox()
        Me.Txt_R_Nox_2 = New System.Windows.Forms.TextBox()
        Me.Nud_Value = New System.Windows.Forms.NumericUpDown()
        Me.Txt_R_Noy_1 = New System.Windows.Forms.TextBox()
        Me.Txt_R_Nox_1 = New System.Windows.Forms.TextBox()
        Me.Lbl_Real_2 = New System.Windows.Forms.Label()
        Me.Lbl_Real_1 = New System.Windows.Forms.Label()
        Me.Lbl_Ponto_Notavel_2 = New System.Windows.Forms.Label()
        Me.Txt_Ds_Ponto_Notavel_2 = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Ponto_Notavel_2 = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Ponto_Notavel_1 = New System.Windows.Forms.TextBox()
        Me.Lbl_Ponto_Notavel_1 = New System.Windows.Forms.Label()
        Me.Txt_Ds_Ponto_Notavel_1 = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Ponto_Notavel_1 = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Ponto_Notavel_2 = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Ponto_Notavel_1 = New System.Windows.Forms.Button()
        Me.Btn_Localiza_Ponto_Notavel_2 = New System.Windows.Forms.Button()
        Me.Txt_D_Noy_1 = New System.Windows.Forms.TextBox()
        Me.Txt_D_Nox_1 = New System.Windows.Forms.TextBox()
        Me.Txt_D_Noy_2 = New System.Windows.Forms.TextBox()
        Me.Txt_D_Nox_2 = New System.Windows.Forms.TextBox()
        Me.Lbl_Desenho_1 = New System.Windows.Forms.Label()
        Me.Lbl_Desenho_2 = New System.Windows.Forms.Label()
        Me.Gbx_Ponto_Notavel_A = New System.Windows.Forms.GroupBox()
        Me.Gbx_Ponto_Notavel_B = New System.Windows.Forms.GroupBox()
        Me.Gbx_Displacement = New System.Windows.Forms.GroupBox()
        Me.Rbt_Point_A = New System.Windows.Forms.RadioButton()
        Me.Rbt_Point_B = New System.Windows.Forms.RadioButton()
        Me.Chk_Real = New System.Windows.Forms.CheckBox()
        Me.Chk_Desenho = New System.Windows.Forms.CheckBox()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Pnl_Manager.SuspendLayout()
        CType(Me.Nud_Value, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbx_Ponto_Notavel_A.SuspendLayout()
        Me.Gbx_Ponto_Notavel_B.SuspendLayout()
        Me.Gbx_Displacement.SuspendLayout()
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
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Confirm, Me.Tsp_Tools_Bars_Tsb_Closed})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(746, 54)
        Me.Tsp_Tools_Bars.TabIndex = 1
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Confirm
        '
        Me.Tsp_Tools_Bars_Tsb_Confirm.Image = My.Resources.Resources.accept32x32
        Me.Tsp_Tools_Bars_Tsb_Confirm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Confirm.Name = "Tsp_Tools_Bars_Tsb_Confirm"
        Me.Tsp_Tools_Bars_Tsb_Confirm.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Tools_Bars_Tsb_Confirm.Text = "&Confirma"
        Me.Tsp_Tools_Bars_Tsb_Confirm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Confirm.ToolTipText = "Salvar Comando"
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
        Me.Sts_Status_Bars.Location = New System.Drawing.Point(0, 305)
        Me.Sts_Status_Bars.Name = "Sts_Status_Bars"
        Me.Sts_Status_Bars.Size = New System.Drawing.Size(746, 22)
        Me.Sts_Status_Bars.TabIndex = 3
        Me.Sts_Status_Bars.Text = "StatusStrip1"
        '
        'Pnl_Manager
        '
        Me.Pnl_Manager.Controls.Add(Me.Gbx_Displacement)
        Me.Pnl_Manager.Controls.Add(Me.Gbx_Ponto_Notavel_B)
        Me.Pnl_Manager.Controls.Add(Me.Gbx_Ponto_Notavel_A)
        Me.Pnl_Manager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Manager.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Manager.Name = "Pnl_Manager"
        Me.Pnl_Manager.Padding = New System.Windows.Forms.Padding(6)
        Me.Pnl_Manager.Size = New System.Drawing.Size(746, 251)
        Me.Pnl_Manager.TabIndex = 4
        '
        'Btn_Sub
        '
        Me.Btn_Sub.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Sub.AutoSize = True
        Me.Btn_Sub.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Sub.Image = My.Resources.Resources.minus16x16
        Me.Btn_Sub.Location = New System.Drawing.Point(574, 20)
        Me.Btn_Sub.Name = "Btn_Sub"
        Me.Btn_Sub.Size = New System.Drawing.Size(22, 22)
        Me.Btn_Sub.TabIndex = 8
        Me.Btn_Sub.UseVisualStyleBackColor = True
        '
        'Btn_Add
        '
        Me.Btn_Add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Add.AutoSize = True
        Me.Btn_Add.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Add.Image = My.Resources.Resources.more16x16
        Me.Btn_Add.Location = New System.Drawing.Point(699, 20)
        Me.Btn_Add.Name = "Btn_Add"
        Me.Btn_Add.Size = New System.Drawing.Size(22, 22)
        Me.Btn_Add.TabIndex = 7
        Me.Btn_Add.UseVisualStyleBackColor = True
        '
        'Txt_R_Noy_2
        '
        Me.Txt_R_Noy_2.Location = New System.Drawing.Point(206, 40)
        Me.Txt_R_Noy_2.Name = "Txt_R_Noy_2"
        Me.Txt_R_Noy_2.Size = New System.Drawing.Size(111, 23)
        Me.Txt_R_Noy_2.TabIndex = 5
        Me.Txt_R_Noy_2.Tag = "14;3"
        Me.Txt_R_Noy_2.Text = "0,000"
        Me.Txt_R_Noy_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_R_Nox_2
        '
        Me.Txt_R_Nox_2.Location = New System.Drawing.Point(94, 40)
        Me.Txt_R_Nox_2.Name = "Txt_R_Nox_2"
        Me.Txt_R_Nox_2.Size = New System.Drawing.Size(111, 23)
        Me.Txt_R_Nox_2.TabIndex = 4
        Me.Txt_R_Nox_2.Tag = "14;3"
        Me.Txt_R_Nox_2.Text = "0,000"
        Me.Txt_R_Nox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Nud_Value
        '
        Me.Nud_Value.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Nud_Value.DecimalPlaces = 3
        Me.Nud_Value.Increment = New Decimal(New Integer() {10, 0, 0, 196608})
        Me.Nud_Value.Location = New System.Drawing.Point(598, 20)
        Me.Nud_Value.Name = "Nud_Value"
        Me.Nud_Value.Size = New System.Drawing.Size(99, 23)
        Me.Nud_Value.TabIndex = 6
        Me.Nud_Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Nud_Value.ThousandsSeparator = True
        Me.Nud_Value.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.Nud_Value.Value = New Decimal(New Integer() {50, 0, 0, 196608})
        '
        'Txt_R_Noy_1
        '
        Me.Txt_R_Noy_1.Location = New System.Drawing.Point(206, 40)
        Me.Txt_R_Noy_1.Name = "Txt_R_Noy_1"
        Me.Txt_R_Noy_1.Size = New System.Drawing.Size(111, 23)
        Me.Txt_R_Noy_1.TabIndex = 2
        Me.Txt_R_Noy_1.Tag = "14;3"
        Me.Txt_R_Noy_1.Text = "0,000"
        Me.Txt_R_Noy_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_R_Nox_1
        '
        Me.Txt_R_Nox_1.Location = New System.Drawing.Point(94, 40)
        Me.Txt_R_Nox_1.Name = "Txt_R_Nox_1"
        Me.Txt_R_Nox_1.Size = New System.Drawing.Size(111, 23)
        Me.Txt_R_Nox_1.TabIndex = 1
        Me.Txt_R_Nox_1.Tag = "14;3"
        Me.Txt_R_Nox_1.Text = "0,000"
        Me.Txt_R_Nox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Real_2
        '
        Me.Lbl_Real_2.AutoSize = True
        Me.Lbl_Real_2.Location = New System.Drawing.Point(6, 44)
        Me.Lbl_Real_2.Name = "Lbl_Real_2"
        Me.Lbl_Real_2.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_Real_2.TabIndex = 3
        Me.Lbl_Real_2.Text = "Real (x,y):"
        '
        'Lbl_Real_1
        '
        Me.Lbl_Real_1.AutoSize = True
        Me.Lbl_Real_1.Location = New System.Drawing.Point(6, 44)
        Me.Lbl_Real_1.Name = "Lbl_Real_1"
        Me.Lbl_Real_1.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_Real_1.TabIndex = 0
        Me.Lbl_Real_1.Text = "Real (x,y):"
        '
        'Lbl_Ponto_Notavel_2
        '
        Me.Lbl_Ponto_Notavel_2.AutoSize = True
        Me.Lbl_Ponto_Notavel_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ponto_Notavel_2.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_Ponto_Notavel_2.Name = "Lbl_Ponto_Notavel_2"
        Me.Lbl_Ponto_Notavel_2.Size = New System.Drawing.Size(86, 15)
        Me.Lbl_Ponto_Notavel_2.TabIndex = 26
        Me.Lbl_Ponto_Notavel_2.Text = "Ponto Notável:"
        Me.Lbl_Ponto_Notavel_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Ponto_Notavel_2
        '
        Me.Txt_Ds_Ponto_Notavel_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Ponto_Notavel_2.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Ponto_Notavel_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Ponto_Notavel_2.Location = New System.Drawing.Point(318, 40)
        Me.Txt_Ds_Ponto_Notavel_2.MaxLength = 255
        Me.Txt_Ds_Ponto_Notavel_2.Multiline = True
        Me.Txt_Ds_Ponto_Notavel_2.Name = "Txt_Ds_Ponto_Notavel_2"
        Me.Txt_Ds_Ponto_Notavel_2.ReadOnly = True
        Me.Txt_Ds_Ponto_Notavel_2.Size = New System.Drawing.Size(406, 47)
        Me.Txt_Ds_Ponto_Notavel_2.TabIndex = 28
        Me.Txt_Ds_Ponto_Notavel_2.TabStop = False
        '
        'Txt_Id_Ponto_Notavel_2
        '
        Me.Txt_Id_Ponto_Notavel_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Ponto_Notavel_2.Location = New System.Drawing.Point(94, 16)
        Me.Txt_Id_Ponto_Notavel_2.MaxLength = 20
        Me.Txt_Id_Ponto_Notavel_2.Name = "Txt_Id_Ponto_Notavel_2"
        Me.Txt_Id_Ponto_Notavel_2.Size = New System.Drawing.Size(111, 23)
        Me.Txt_Id_Ponto_Notavel_2.TabIndex = 27
        Me.Txt_Id_Ponto_Notavel_2.Text = "0"
        Me.Txt_Id_Ponto_Notavel_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Sg_Ponto_Notavel_1
        '
        Me.Txt_Sg_Ponto_Notavel_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Sg_Ponto_Notavel_1.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Ponto_Notavel_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Ponto_Notavel_1.Location = New System.Drawing.Point(228, 16)
        Me.Txt_Sg_Ponto_Notavel_1.MaxLength = 20
        Me.Txt_Sg_Ponto_Notavel_1.Name = "Txt_Sg_Ponto_Notavel_1"
        Me.Txt_Sg_Ponto_Notavel_1.ReadOnly = True
        Me.Txt_Sg_Ponto_Notavel_1.Size = New System.Drawing.Size(496, 23)
        Me.Txt_Sg_Ponto_Notavel_1.TabIndex = 24
        Me.Txt_Sg_Ponto_Notavel_1.TabStop = False
        Me.Txt_Sg_Ponto_Notavel_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Ponto_Notavel_1
        '
        Me.Lbl_Ponto_Notavel_1.AutoSize = True
        Me.Lbl_Ponto_Notavel_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ponto_Notavel_1.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_Ponto_Notavel_1.Name = "Lbl_Ponto_Notavel_1"
        Me.Lbl_Ponto_Notavel_1.Size = New System.Drawing.Size(86, 15)
        Me.Lbl_Ponto_Notavel_1.TabIndex = 22
        Me.Lbl_Ponto_Notavel_1.Text = "Ponto Notável:"
        Me.Lbl_Ponto_Notavel_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Ponto_Notavel_1
        '
        Me.Txt_Ds_Ponto_Notavel_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Ponto_Notavel_1.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Ponto_Notavel_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Ponto_Notavel_1.Location = New System.Drawing.Point(318, 40)
        Me.Txt_Ds_Ponto_Notavel_1.MaxLength = 255
        Me.Txt_Ds_Ponto_Notavel_1.Multiline = True
        Me.Txt_Ds_Ponto_Notavel_1.Name = "Txt_Ds_Ponto_Notavel_1"
        Me.Txt_Ds_Ponto_Notavel_1.ReadOnly = True
        Me.Txt_Ds_Ponto_Notavel_1.Size = New System.Drawing.Size(406, 47)
        Me.Txt_Ds_Ponto_Notavel_1.TabIndex = 25
        Me.Txt_Ds_Ponto_Notavel_1.TabStop = False
        '
        'Txt_Id_Ponto_Notavel_1
        '
        Me.Txt_Id_Ponto_Notavel_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Ponto_Notavel_1.Location = New System.Drawing.Point(94, 16)
        Me.Txt_Id_Ponto_Notavel_1.MaxLength = 20
        Me.Txt_Id_Ponto_Notavel_1.Name = "Txt_Id_Ponto_Notavel_1"
        Me.Txt_Id_Ponto_Notavel_1.Size = New System.Drawing.Size(111, 23)
        Me.Txt_Id_Ponto_Notavel_1.TabIndex = 23
        Me.Txt_Id_Ponto_Notavel_1.Text = "0"
        Me.Txt_Id_Ponto_Notavel_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Sg_Ponto_Notavel_2
        '
        Me.Txt_Sg_Ponto_Notavel_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Sg_Ponto_Notavel_2.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Ponto_Notavel_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Ponto_Notavel_2.Location = New System.Drawing.Point(228, 16)
        Me.Txt_Sg_Ponto_Notavel_2.MaxLength = 20
        Me.Txt_Sg_Ponto_Notavel_2.Name = "Txt_Sg_Ponto_Notavel_2"
        Me.Txt_Sg_Ponto_Notavel_2.ReadOnly = True
        Me.Txt_Sg_Ponto_Notavel_2.Size = New System.Drawing.Size(496, 23)
        Me.Txt_Sg_Ponto_Notavel_2.TabIndex = 29
        Me.Txt_Sg_Ponto_Notavel_2.TabStop = False
        Me.Txt_Sg_Ponto_Notavel_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Btn_Localiza_Ponto_Notavel_1
        '
        Me.Btn_Localiza_Ponto_Notavel_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Ponto_Notavel_1.Image = My.Resources.Resources.search16x16
        Me.Btn_Localiza_Ponto_Notavel_1.Location = New System.Drawing.Point(205, 16)
        Me.Btn_Localiza_Ponto_Notavel_1.Name = "Btn_Localiza_Ponto_Notavel_1"
        Me.Btn_Localiza_Ponto_Notavel_1.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Ponto_Notavel_1.TabIndex = 30
        Me.Btn_Localiza_Ponto_Notavel_1.TabStop = False
        Me.Btn_Localiza_Ponto_Notavel_1.UseVisualStyleBackColor = True
        '
        'Btn_Localiza_Ponto_Notavel_2
        '
        Me.Btn_Localiza_Ponto_Notavel_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Ponto_Notavel_2.Image = My.Resources.Resources.search16x16
        Me.Btn_Localiza_Ponto_Notavel_2.Location = New System.Drawing.Point(205, 16)
        Me.Btn_Localiza_Ponto_Notavel_2.Name = "Btn_Localiza_Ponto_Notavel_2"
        Me.Btn_Localiza_Ponto_Notavel_2.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Ponto_Notavel_2.TabIndex = 31
        Me.Btn_Localiza_Ponto_Notavel_2.TabStop = False
        Me.Btn_Localiza_Ponto_Notavel_2.UseVisualStyleBackColor = True
        '
        'Txt_D_Noy_1
        '
        Me.Txt_D_Noy_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_D_Noy_1.Location = New System.Drawing.Point(206, 64)
        Me.Txt_D_Noy_1.MaxLength = 20
        Me.Txt_D_Noy_1.Name = "Txt_D_Noy_1"
        Me.Txt_D_Noy_1.Size = New System.Drawing.Size(111, 23)
        Me.Txt_D_Noy_1.TabIndex = 33
        Me.Txt_D_Noy_1.Text = "0,000"
        Me.Txt_D_Noy_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_D_Nox_1
        '
        Me.Txt_D_Nox_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_D_Nox_1.Location = New System.Drawing.Point(94, 64)
        Me.Txt_D_Nox_1.MaxLength = 20
        Me.Txt_D_Nox_1.Name = "Txt_D_Nox_1"
        Me.Txt_D_Nox_1.Size = New System.Drawing.Size(111, 23)
        Me.Txt_D_Nox_1.TabIndex = 32
        Me.Txt_D_Nox_1.Text = "0,000"
        Me.Txt_D_Nox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_D_Noy_2
        '
        Me.Txt_D_Noy_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_D_Noy_2.Location = New System.Drawing.Point(206, 64)
        Me.Txt_D_Noy_2.MaxLength = 20
        Me.Txt_D_Noy_2.Name = "Txt_D_Noy_2"
        Me.Txt_D_Noy_2.Size = New System.Drawing.Size(111, 23)
        Me.Txt_D_Noy_2.TabIndex = 35
        Me.Txt_D_Noy_2.Text = "0,000"
        Me.Txt_D_Noy_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_D_Nox_2
        '
        Me.Txt_D_Nox_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_D_Nox_2.Location = New System.Drawing.Point(94, 64)
        Me.Txt_D_Nox_2.MaxLength = 20
        Me.Txt_D_Nox_2.Name = "Txt_D_Nox_2"
        Me.Txt_D_Nox_2.Size = New System.Drawing.Size(111, 23)
        Me.Txt_D_Nox_2.TabIndex = 34
        Me.Txt_D_Nox_2.Text = "0,000"
        Me.Txt_D_Nox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Desenho_1
        '
        Me.Lbl_Desenho_1.AutoSize = True
        Me.Lbl_Desenho_1.Location = New System.Drawing.Point(6, 68)
        Me.Lbl_Desenho_1.Name = "Lbl_Desenho_1"
        Me.Lbl_Desenho_1.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_Desenho_1.TabIndex = 36
        Me.Lbl_Desenho_1.Text = "Desenho (x,y):"
        '
        'Lbl_Desenho_2
        '
        Me.Lbl_Desenho_2.AutoSize = True
        Me.Lbl_Desenho_2.Location = New System.Drawing.Point(6, 68)
        Me.Lbl_Desenho_2.Name = "Lbl_Desenho_2"
        Me.Lbl_Desenho_2.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_Desenho_2.TabIndex = 37
        Me.Lbl_Desenho_2.Text = "Desenho (x,y):"
        '
        'Gbx_Ponto_Notavel_A
        '
        Me.Gbx_Ponto_Notavel_A.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Txt_Id_Ponto_Notavel_1)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Txt_R_Nox_1)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Txt_R_Noy_1)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Txt_Ds_Ponto_Notavel_1)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Txt_D_Noy_1)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Txt_Sg_Ponto_Notavel_1)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Txt_D_Nox_1)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Btn_Localiza_Ponto_Notavel_1)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Lbl_Real_1)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Lbl_Desenho_1)
        Me.Gbx_Ponto_Notavel_A.Controls.Add(Me.Lbl_Ponto_Notavel_1)
        Me.Gbx_Ponto_Notavel_A.Location = New System.Drawing.Point(9, 9)
        Me.Gbx_Ponto_Notavel_A.MinimumSize = New System.Drawing.Size(728, 94)
        Me.Gbx_Ponto_Notavel_A.Name = "Gbx_Ponto_Notavel_A"
        Me.Gbx_Ponto_Notavel_A.Padding = New System.Windows.Forms.Padding(0)
        Me.Gbx_Ponto_Notavel_A.Size = New System.Drawing.Size(728, 94)
        Me.Gbx_Ponto_Notavel_A.TabIndex = 38
        Me.Gbx_Ponto_Notavel_A.TabStop = False
        Me.Gbx_Ponto_Notavel_A.Text = "Ponto Notável ( A )"
        '
        'Gbx_Ponto_Notavel_B
        '
        Me.Gbx_Ponto_Notavel_B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Txt_Id_Ponto_Notavel_2)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Txt_R_Nox_2)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Txt_D_Noy_2)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Txt_R_Noy_2)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Txt_D_Nox_2)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Txt_Ds_Ponto_Notavel_2)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Btn_Localiza_Ponto_Notavel_2)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Txt_Sg_Ponto_Notavel_2)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Lbl_Real_2)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Lbl_Desenho_2)
        Me.Gbx_Ponto_Notavel_B.Controls.Add(Me.Lbl_Ponto_Notavel_2)
        Me.Gbx_Ponto_Notavel_B.Location = New System.Drawing.Point(9, 103)
        Me.Gbx_Ponto_Notavel_B.MinimumSize = New System.Drawing.Size(728, 94)
        Me.Gbx_Ponto_Notavel_B.Name = "Gbx_Ponto_Notavel_B"
        Me.Gbx_Ponto_Notavel_B.Padding = New System.Windows.Forms.Padding(0)
        Me.Gbx_Ponto_Notavel_B.Size = New System.Drawing.Size(728, 94)
        Me.Gbx_Ponto_Notavel_B.TabIndex = 39
        Me.Gbx_Ponto_Notavel_B.TabStop = False
        Me.Gbx_Ponto_Notavel_B.Text = "Ponto Notável ( B )"
        '
        'Gbx_Displacement
        '
        Me.Gbx_Displacement.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Displacement.Controls.Add(Me.Rbt_Point_B)
        Me.Gbx_Displacement.Controls.Add(Me.Chk_Desenho)
        Me.Gbx_Displacement.Controls.Add(Me.Rbt_Point_A)
        Me.Gbx_Displacement.Controls.Add(Me.Btn_Add)
        Me.Gbx_Displacement.Controls.Add(Me.Btn_Sub)
        Me.Gbx_Displacement.Controls.Add(Me.Chk_Real)
        Me.Gbx_Displacement.Controls.Add(Me.Nud_Value)
        Me.Gbx_Displacement.Location = New System.Drawing.Point(9, 197)
        Me.Gbx_Displacement.Name = "Gbx_Displacement"
        Me.Gbx_Displacement.Size = New System.Drawing.Size(728, 49)
        Me.Gbx_Displacement.TabIndex = 40
        Me.Gbx_Displacement.TabStop = False
        Me.Gbx_Displacement.Text = "Deslocamento"
        '
        'Rbt_Point_A
        '
        Me.Rbt_Point_A.AutoSize = True
        Me.Rbt_Point_A.Location = New System.Drawing.Point(9, 22)
        Me.Rbt_Point_A.Name = "Rbt_Point_A"
        Me.Rbt_Point_A.Size = New System.Drawing.Size(47, 19)
        Me.Rbt_Point_A.TabIndex = 41
        Me.Rbt_Point_A.Text = "( A )"
        Me.Rbt_Point_A.UseVisualStyleBackColor = True
        '
        'Rbt_Point_B
        '
        Me.Rbt_Point_B.AutoSize = True
        Me.Rbt_Point_B.Checked = True
        Me.Rbt_Point_B.Location = New System.Drawing.Point(65, 22)
        Me.Rbt_Point_B.Name = "Rbt_Point_B"
        Me.Rbt_Point_B.Size = New System.Drawing.Size(46, 19)
        Me.Rbt_Point_B.TabIndex = 42
        Me.Rbt_Point_B.TabStop = True
        Me.Rbt_Point_B.Text = "( B )"
        Me.Rbt_Point_B.UseVisualStyleBackColor = True
        '
        'Chk_Real
        '
        Me.Chk_Real.AutoSize = True
        Me.Chk_Real.Checked = True
        Me.Chk_Real.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Real.Location = New System.Drawing.Point(117, 22)
        Me.Chk_Real.Name = "Chk_Real"
        Me.Chk_Real.Size = New System.Drawing.Size(116, 19)
        Me.Chk_Real.TabIndex = 1
        Me.Chk_Real.Text = "Coordenada Real"
        Me.Chk_Real.UseVisualStyleBackColor = True
        '
        'Chk_Desenho
        '
        Me.Chk_Desenho.AutoSize = True
        Me.Chk_Desenho.Location = New System.Drawing.Point(239, 22)
        Me.Chk_Desenho.Name = "Chk_Desenho"
        Me.Chk_Desenho.Size = New System.Drawing.Size(140, 19)
        Me.Chk_Desenho.TabIndex = 2
        Me.Chk_Desenho.Text = "Coordenada Desenho"
        Me.Chk_Desenho.UseVisualStyleBackColor = True
        '
        'Frm_Displacement_Notable_Point
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 327)
        Me.Controls.Add(Me.Pnl_Manager)
        Me.Controls.Add(Me.Sts_Status_Bars)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(762, 366)
        Me.Name = "Frm_Displacement_Notable_Point"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deslocamento de Ponto Notável"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Pnl_Manager.ResumeLayout(False)
        CType(Me.Nud_Value, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbx_Ponto_Notavel_A.ResumeLayout(False)
        Me.Gbx_Ponto_Notavel_A.PerformLayout()
        Me.Gbx_Ponto_Notavel_B.ResumeLayout(False)
        Me.Gbx_Ponto_Notavel_B.PerformLayout()
        Me.Gbx_Displacement.ResumeLayout(False)
        Me.Gbx_Displacement.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ttp_Text_Help As System.Windows.Forms.ToolTip
    Friend WithEvents Tsp_Tools_Bars As ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Confirm As ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As ToolStripButton
    Friend WithEvents Sts_Status_Bars As StatusStrip
    Friend WithEvents Pnl_Manager As Panel
    Friend WithEvents Btn_Sub As Button
    Friend WithEvents Btn_Add As Button
    Friend WithEvents Txt_R_Noy_2 As TextBox
    Friend WithEvents Txt_R_Nox_2 As TextBox
    Friend WithEvents Nud_Value As NumericUpDown
    Friend WithEvents Txt_R_Noy_1 As TextBox
    Friend WithEvents Txt_R_Nox_1 As TextBox
    Friend WithEvents Lbl_Real_2 As Label
    Friend WithEvents Lbl_Real_1 As Label
    Friend WithEvents Lbl_Ponto_Notavel_2 As Label
    Friend WithEvents Txt_Ds_Ponto_Notavel_2 As TextBox
    Friend WithEvents Txt_Id_Ponto_Notavel_2 As TextBox
    Friend WithEvents Txt_Sg_Ponto_Notavel_1 As TextBox
    Friend WithEvents Lbl_Ponto_Notavel_1 As Label
    Friend WithEvents Txt_Ds_Ponto_Notavel_1 As TextBox
    Friend WithEvents Txt_Id_Ponto_Notavel_1 As TextBox
    Friend WithEvents Txt_Sg_Ponto_Notavel_2 As TextBox
    Friend WithEvents Btn_Localiza_Ponto_Notavel_1 As Button
    Friend WithEvents Btn_Localiza_Ponto_Notavel_2 As Button
    Friend WithEvents Txt_D_Noy_2 As TextBox
    Friend WithEvents Txt_D_Nox_2 As TextBox
    Friend WithEvents Txt_D_Noy_1 As TextBox
    Friend WithEvents Txt_D_Nox_1 As TextBox
    Friend WithEvents Lbl_Desenho_1 As Label
    Friend WithEvents Gbx_Ponto_Notavel_B As GroupBox
    Friend WithEvents Lbl_Desenho_2 As Label
    Friend WithEvents Gbx_Ponto_Notavel_A As GroupBox
    Friend WithEvents Gbx_Displacement As GroupBox
    Friend WithEvents Rbt_Point_B As RadioButton
    Friend WithEvents Chk_Desenho As CheckBox
    Friend WithEvents Rbt_Point_A As RadioButton
    Friend WithEvents Chk_Real As CheckBox
End Class
