Imports Falcon_Sup
Imports Falcon_Sup.Mod_Head

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Settings_Parameters_Edit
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
        Me.Tsp_Barra_Opcoes = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Barra_Opcoes_Tsb_Fechar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Salvar = New System.Windows.Forms.ToolStripButton()
        Me.Gbx_Parameter = New System.Windows.Forms.GroupBox()
        Me.Txt_Parameter_Name = New System.Windows.Forms.TextBox()
        Me.Txt_Description = New System.Windows.Forms.TextBox()
        Me.Gbx_Description = New System.Windows.Forms.GroupBox()
        Me.Rbt_Value_True = New System.Windows.Forms.RadioButton()
        Me.Rbt_Value_False = New System.Windows.Forms.RadioButton()
        Me.Rbt_Default_False = New System.Windows.Forms.RadioButton()
        Me.Rbt_Default_True = New System.Windows.Forms.RadioButton()
        Me.Lbl_Value_Boolean = New System.Windows.Forms.Label()
        Me.Lbl_Default_Boolean = New System.Windows.Forms.Label()
        Me.Dtp_Value_Date = New System.Windows.Forms.DateTimePicker()
        Me.Gbx_Date = New System.Windows.Forms.GroupBox()
        Me.Pnl_Default_String = New System.Windows.Forms.Panel()
        Me.Txt_Default_String = New System.Windows.Forms.TextBox()
        Me.Lbl_Default_String = New System.Windows.Forms.Label()
        Me.Pnl_Value_String = New System.Windows.Forms.Panel()
        Me.Txt_Value_String = New System.Windows.Forms.TextBox()
        Me.Lbl_Value_String = New System.Windows.Forms.Label()
        Me.Pnl_Default_Integer = New System.Windows.Forms.Panel()
        Me.Txt_Default_Integer = New System.Windows.Forms.TextBox()
        Me.Lbl_Default_Integer = New System.Windows.Forms.Label()
        Me.Pnl_Value_Integer = New System.Windows.Forms.Panel()
        Me.Txt_Value_Integer = New System.Windows.Forms.TextBox()
        Me.Lbl_Value_Integer = New System.Windows.Forms.Label()
        Me.Pnl_Default_Decimal = New System.Windows.Forms.Panel()
        Me.Txt_Default_Decimal = New System.Windows.Forms.TextBox()
        Me.Lbl_Default_Decimal = New System.Windows.Forms.Label()
        Me.Pnl_Value_Decimal = New System.Windows.Forms.Panel()
        Me.Txt_Value_Decimal = New System.Windows.Forms.TextBox()
        Me.Lbl_Value_Decimal = New System.Windows.Forms.Label()
        Me.Pnl_Default_Date = New System.Windows.Forms.Panel()
        Me.Lbl_Default_Date = New System.Windows.Forms.Label()
        Me.Dtp_Default_Date = New System.Windows.Forms.DateTimePicker()
        Me.Pnl_Value_Date = New System.Windows.Forms.Panel()
        Me.Lbl_Value_Date = New System.Windows.Forms.Label()
        Me.Pnl_Default_Boolean = New System.Windows.Forms.Panel()
        Me.Pnl_Value_Boolean = New System.Windows.Forms.Panel()
        Me.Chk_Access_Level = New System.Windows.Forms.CheckBox()
        Me.Tsp_Barra_Opcoes.SuspendLayout()
        Me.Gbx_Parameter.SuspendLayout()
        Me.Gbx_Description.SuspendLayout()
        Me.Gbx_Date.SuspendLayout()
        Me.Pnl_Default_String.SuspendLayout()
        Me.Pnl_Value_String.SuspendLayout()
        Me.Pnl_Default_Integer.SuspendLayout()
        Me.Pnl_Value_Integer.SuspendLayout()
        Me.Pnl_Default_Decimal.SuspendLayout()
        Me.Pnl_Value_Decimal.SuspendLayout()
        Me.Pnl_Default_Date.SuspendLayout()
        Me.Pnl_Value_Date.SuspendLayout()
        Me.Pnl_Default_Boolean.SuspendLayout()
        Me.Pnl_Value_Boolean.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Barra_Opcoes
        '
        Me.Tsp_Barra_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcoes.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Fechar, Me.Tsp_Barra_Opcoes_Tsb_Salvar})
        Me.Tsp_Barra_Opcoes.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcoes.Name = "Tsp_Barra_Opcoes"
        Me.Tsp_Barra_Opcoes.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Tsp_Barra_Opcoes.Size = New System.Drawing.Size(660, 54)
        Me.Tsp_Barra_Opcoes.TabIndex = 0
        Me.Tsp_Barra_Opcoes.Text = "ToolStrip1"
        '
        'Tsp_Barra_Opcoes_Tsb_Fechar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Image = My.Resources.Resources.home32x32
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Name = "Tsp_Barra_Opcoes_Tsb_Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Salvar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Image = My.Resources.Resources.accept32x32
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Name = "Tsp_Barra_Opcoes_Tsb_Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Text = "&Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Gbx_Parameter
        '
        Me.Gbx_Parameter.Controls.Add(Me.Txt_Parameter_Name)
        Me.Gbx_Parameter.Location = New System.Drawing.Point(12, 57)
        Me.Gbx_Parameter.Name = "Gbx_Parameter"
        Me.Gbx_Parameter.Padding = New System.Windows.Forms.Padding(6)
        Me.Gbx_Parameter.Size = New System.Drawing.Size(637, 92)
        Me.Gbx_Parameter.TabIndex = 1
        Me.Gbx_Parameter.TabStop = False
        Me.Gbx_Parameter.Text = "Parâmetro"
        '
        'Txt_Parameter_Name
        '
        Me.Txt_Parameter_Name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txt_Parameter_Name.Location = New System.Drawing.Point(6, 22)
        Me.Txt_Parameter_Name.MaxLength = 255
        Me.Txt_Parameter_Name.Multiline = True
        Me.Txt_Parameter_Name.Name = "Txt_Parameter_Name"
        Me.Txt_Parameter_Name.Size = New System.Drawing.Size(625, 64)
        Me.Txt_Parameter_Name.TabIndex = 0
        '
        'Txt_Description
        '
        Me.Txt_Description.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txt_Description.Location = New System.Drawing.Point(6, 22)
        Me.Txt_Description.MaxLength = 255
        Me.Txt_Description.Multiline = True
        Me.Txt_Description.Name = "Txt_Description"
        Me.Txt_Description.Size = New System.Drawing.Size(625, 64)
        Me.Txt_Description.TabIndex = 0
        '
        'Gbx_Description
        '
        Me.Gbx_Description.Controls.Add(Me.Txt_Description)
        Me.Gbx_Description.Location = New System.Drawing.Point(12, 258)
        Me.Gbx_Description.Name = "Gbx_Description"
        Me.Gbx_Description.Padding = New System.Windows.Forms.Padding(6)
        Me.Gbx_Description.Size = New System.Drawing.Size(637, 92)
        Me.Gbx_Description.TabIndex = 3
        Me.Gbx_Description.TabStop = False
        Me.Gbx_Description.Text = "Descrição"
        '
        'Rbt_Value_True
        '
        Me.Rbt_Value_True.AutoSize = True
        Me.Rbt_Value_True.Checked = True
        Me.Rbt_Value_True.Location = New System.Drawing.Point(56, 5)
        Me.Rbt_Value_True.Name = "Rbt_Value_True"
        Me.Rbt_Value_True.Size = New System.Drawing.Size(45, 19)
        Me.Rbt_Value_True.TabIndex = 1
        Me.Rbt_Value_True.TabStop = True
        Me.Rbt_Value_True.Text = "Sim"
        Me.Rbt_Value_True.UseVisualStyleBackColor = True
        '
        'Rbt_Value_False
        '
        Me.Rbt_Value_False.AutoSize = True
        Me.Rbt_Value_False.Location = New System.Drawing.Point(107, 5)
        Me.Rbt_Value_False.Name = "Rbt_Value_False"
        Me.Rbt_Value_False.Size = New System.Drawing.Size(47, 19)
        Me.Rbt_Value_False.TabIndex = 2
        Me.Rbt_Value_False.Text = "Não"
        Me.Rbt_Value_False.UseVisualStyleBackColor = True
        '
        'Rbt_Default_False
        '
        Me.Rbt_Default_False.AutoSize = True
        Me.Rbt_Default_False.Location = New System.Drawing.Point(107, 5)
        Me.Rbt_Default_False.Name = "Rbt_Default_False"
        Me.Rbt_Default_False.Size = New System.Drawing.Size(47, 19)
        Me.Rbt_Default_False.TabIndex = 2
        Me.Rbt_Default_False.Text = "Não"
        Me.Rbt_Default_False.UseVisualStyleBackColor = True
        '
        'Rbt_Default_True
        '
        Me.Rbt_Default_True.AutoSize = True
        Me.Rbt_Default_True.Checked = True
        Me.Rbt_Default_True.Location = New System.Drawing.Point(56, 5)
        Me.Rbt_Default_True.Name = "Rbt_Default_True"
        Me.Rbt_Default_True.Size = New System.Drawing.Size(45, 19)
        Me.Rbt_Default_True.TabIndex = 1
        Me.Rbt_Default_True.TabStop = True
        Me.Rbt_Default_True.Text = "Sim"
        Me.Rbt_Default_True.UseVisualStyleBackColor = True
        '
        'Lbl_Value_Boolean
        '
        Me.Lbl_Value_Boolean.AutoSize = True
        Me.Lbl_Value_Boolean.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Value_Boolean.Name = "Lbl_Value_Boolean"
        Me.Lbl_Value_Boolean.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_Value_Boolean.TabIndex = 0
        Me.Lbl_Value_Boolean.Text = "Valor:"
        '
        'Lbl_Default_Boolean
        '
        Me.Lbl_Default_Boolean.AutoSize = True
        Me.Lbl_Default_Boolean.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Default_Boolean.Name = "Lbl_Default_Boolean"
        Me.Lbl_Default_Boolean.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Default_Boolean.TabIndex = 0
        Me.Lbl_Default_Boolean.Text = "Padrão:"
        '
        'Dtp_Value_Date
        '
        Me.Dtp_Value_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Value_Date.Location = New System.Drawing.Point(56, 3)
        Me.Dtp_Value_Date.Name = "Dtp_Value_Date"
        Me.Dtp_Value_Date.Size = New System.Drawing.Size(95, 23)
        Me.Dtp_Value_Date.TabIndex = 1
        '
        'Gbx_Date
        '
        Me.Gbx_Date.Controls.Add(Me.Pnl_Default_String)
        Me.Gbx_Date.Controls.Add(Me.Pnl_Value_String)
        Me.Gbx_Date.Controls.Add(Me.Pnl_Default_Integer)
        Me.Gbx_Date.Controls.Add(Me.Pnl_Value_Integer)
        Me.Gbx_Date.Controls.Add(Me.Pnl_Default_Decimal)
        Me.Gbx_Date.Controls.Add(Me.Pnl_Value_Decimal)
        Me.Gbx_Date.Controls.Add(Me.Pnl_Default_Date)
        Me.Gbx_Date.Controls.Add(Me.Pnl_Value_Date)
        Me.Gbx_Date.Controls.Add(Me.Pnl_Default_Boolean)
        Me.Gbx_Date.Controls.Add(Me.Pnl_Value_Boolean)
        Me.Gbx_Date.Location = New System.Drawing.Point(12, 155)
        Me.Gbx_Date.Name = "Gbx_Date"
        Me.Gbx_Date.Size = New System.Drawing.Size(637, 97)
        Me.Gbx_Date.TabIndex = 2
        Me.Gbx_Date.TabStop = False
        Me.Gbx_Date.Text = "Valores"
        '
        'Pnl_Default_String
        '
        Me.Pnl_Default_String.Controls.Add(Me.Txt_Default_String)
        Me.Pnl_Default_String.Controls.Add(Me.Lbl_Default_String)
        Me.Pnl_Default_String.Location = New System.Drawing.Point(6, 59)
        Me.Pnl_Default_String.Name = "Pnl_Default_String"
        Me.Pnl_Default_String.Size = New System.Drawing.Size(625, 31)
        Me.Pnl_Default_String.TabIndex = 1
        Me.Pnl_Default_String.Visible = False
        '
        'Txt_Default_String
        '
        Me.Txt_Default_String.Location = New System.Drawing.Point(56, 3)
        Me.Txt_Default_String.MaxLength = 255
        Me.Txt_Default_String.Name = "Txt_Default_String"
        Me.Txt_Default_String.Size = New System.Drawing.Size(566, 23)
        Me.Txt_Default_String.TabIndex = 1
        '
        'Lbl_Default_String
        '
        Me.Lbl_Default_String.AutoSize = True
        Me.Lbl_Default_String.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Default_String.Name = "Lbl_Default_String"
        Me.Lbl_Default_String.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Default_String.TabIndex = 0
        Me.Lbl_Default_String.Text = "Padrão:"
        '
        'Pnl_Value_String
        '
        Me.Pnl_Value_String.Controls.Add(Me.Txt_Value_String)
        Me.Pnl_Value_String.Controls.Add(Me.Lbl_Value_String)
        Me.Pnl_Value_String.Location = New System.Drawing.Point(6, 22)
        Me.Pnl_Value_String.Name = "Pnl_Value_String"
        Me.Pnl_Value_String.Size = New System.Drawing.Size(625, 31)
        Me.Pnl_Value_String.TabIndex = 0
        Me.Pnl_Value_String.Visible = False
        '
        'Txt_Value_String
        '
        Me.Txt_Value_String.Location = New System.Drawing.Point(56, 4)
        Me.Txt_Value_String.MaxLength = 255
        Me.Txt_Value_String.Name = "Txt_Value_String"
        Me.Txt_Value_String.Size = New System.Drawing.Size(566, 23)
        Me.Txt_Value_String.TabIndex = 1
        '
        'Lbl_Value_String
        '
        Me.Lbl_Value_String.AutoSize = True
        Me.Lbl_Value_String.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Value_String.Name = "Lbl_Value_String"
        Me.Lbl_Value_String.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_Value_String.TabIndex = 0
        Me.Lbl_Value_String.Text = "Valor:"
        '
        'Pnl_Default_Integer
        '
        Me.Pnl_Default_Integer.Controls.Add(Me.Txt_Default_Integer)
        Me.Pnl_Default_Integer.Controls.Add(Me.Lbl_Default_Integer)
        Me.Pnl_Default_Integer.Location = New System.Drawing.Point(6, 59)
        Me.Pnl_Default_Integer.Name = "Pnl_Default_Integer"
        Me.Pnl_Default_Integer.Size = New System.Drawing.Size(625, 31)
        Me.Pnl_Default_Integer.TabIndex = 3
        Me.Pnl_Default_Integer.Visible = False
        '
        'Txt_Default_Integer
        '
        Me.Txt_Default_Integer.Location = New System.Drawing.Point(56, 3)
        Me.Txt_Default_Integer.MaxLength = 255
        Me.Txt_Default_Integer.Name = "Txt_Default_Integer"
        Me.Txt_Default_Integer.Size = New System.Drawing.Size(566, 23)
        Me.Txt_Default_Integer.TabIndex = 1
        '
        'Lbl_Default_Integer
        '
        Me.Lbl_Default_Integer.AutoSize = True
        Me.Lbl_Default_Integer.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Default_Integer.Name = "Lbl_Default_Integer"
        Me.Lbl_Default_Integer.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Default_Integer.TabIndex = 0
        Me.Lbl_Default_Integer.Text = "Padrão:"
        '
        'Pnl_Value_Integer
        '
        Me.Pnl_Value_Integer.Controls.Add(Me.Txt_Value_Integer)
        Me.Pnl_Value_Integer.Controls.Add(Me.Lbl_Value_Integer)
        Me.Pnl_Value_Integer.Location = New System.Drawing.Point(6, 22)
        Me.Pnl_Value_Integer.Name = "Pnl_Value_Integer"
        Me.Pnl_Value_Integer.Size = New System.Drawing.Size(625, 31)
        Me.Pnl_Value_Integer.TabIndex = 2
        Me.Pnl_Value_Integer.Visible = False
        '
        'Txt_Value_Integer
        '
        Me.Txt_Value_Integer.Location = New System.Drawing.Point(56, 4)
        Me.Txt_Value_Integer.MaxLength = 255
        Me.Txt_Value_Integer.Name = "Txt_Value_Integer"
        Me.Txt_Value_Integer.Size = New System.Drawing.Size(566, 23)
        Me.Txt_Value_Integer.TabIndex = 1
        '
        'Lbl_Value_Integer
        '
        Me.Lbl_Value_Integer.AutoSize = True
        Me.Lbl_Value_Integer.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Value_Integer.Name = "Lbl_Value_Integer"
        Me.Lbl_Value_Integer.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_Value_Integer.TabIndex = 0
        Me.Lbl_Value_Integer.Text = "Valor:"
        '
        'Pnl_Default_Decimal
        '
        Me.Pnl_Default_Decimal.Controls.Add(Me.Txt_Default_Decimal)
        Me.Pnl_Default_Decimal.Controls.Add(Me.Lbl_Default_Decimal)
        Me.Pnl_Default_Decimal.Location = New System.Drawing.Point(6, 59)
        Me.Pnl_Default_Decimal.Name = "Pnl_Default_Decimal"
        Me.Pnl_Default_Decimal.Size = New System.Drawing.Size(625, 31)
        Me.Pnl_Default_Decimal.TabIndex = 5
        Me.Pnl_Default_Decimal.Visible = False
        '
        'Txt_Default_Decimal
        '
        Me.Txt_Default_Decimal.Location = New System.Drawing.Point(56, 3)
        Me.Txt_Default_Decimal.MaxLength = 255
        Me.Txt_Default_Decimal.Name = "Txt_Default_Decimal"
        Me.Txt_Default_Decimal.Size = New System.Drawing.Size(566, 23)
        Me.Txt_Default_Decimal.TabIndex = 1
        '
        'Lbl_Default_Decimal
        '
        Me.Lbl_Default_Decimal.AutoSize = True
        Me.Lbl_Default_Decimal.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Default_Decimal.Name = "Lbl_Default_Decimal"
        Me.Lbl_Default_Decimal.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Default_Decimal.TabIndex = 0
        Me.Lbl_Default_Decimal.Text = "Padrão:"
        '
        'Pnl_Value_Decimal
        '
        Me.Pnl_Value_Decimal.Controls.Add(Me.Txt_Value_Decimal)
        Me.Pnl_Value_Decimal.Controls.Add(Me.Lbl_Value_Decimal)
        Me.Pnl_Value_Decimal.Location = New System.Drawing.Point(6, 22)
        Me.Pnl_Value_Decimal.Name = "Pnl_Value_Decimal"
        Me.Pnl_Value_Decimal.Size = New System.Drawing.Size(625, 31)
        Me.Pnl_Value_Decimal.TabIndex = 4
        Me.Pnl_Value_Decimal.Visible = False
        '
        'Txt_Value_Decimal
        '
        Me.Txt_Value_Decimal.Location = New System.Drawing.Point(56, 4)
        Me.Txt_Value_Decimal.MaxLength = 255
        Me.Txt_Value_Decimal.Name = "Txt_Value_Decimal"
        Me.Txt_Value_Decimal.Size = New System.Drawing.Size(566, 23)
        Me.Txt_Value_Decimal.TabIndex = 1
        '
        'Lbl_Value_Decimal
        '
        Me.Lbl_Value_Decimal.AutoSize = True
        Me.Lbl_Value_Decimal.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Value_Decimal.Name = "Lbl_Value_Decimal"
        Me.Lbl_Value_Decimal.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_Value_Decimal.TabIndex = 0
        Me.Lbl_Value_Decimal.Text = "Valor:"
        '
        'Pnl_Default_Date
        '
        Me.Pnl_Default_Date.Controls.Add(Me.Lbl_Default_Date)
        Me.Pnl_Default_Date.Controls.Add(Me.Dtp_Default_Date)
        Me.Pnl_Default_Date.Location = New System.Drawing.Point(6, 59)
        Me.Pnl_Default_Date.Name = "Pnl_Default_Date"
        Me.Pnl_Default_Date.Size = New System.Drawing.Size(625, 31)
        Me.Pnl_Default_Date.TabIndex = 7
        Me.Pnl_Default_Date.Visible = False
        '
        'Lbl_Default_Date
        '
        Me.Lbl_Default_Date.AutoSize = True
        Me.Lbl_Default_Date.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Default_Date.Name = "Lbl_Default_Date"
        Me.Lbl_Default_Date.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Default_Date.TabIndex = 0
        Me.Lbl_Default_Date.Text = "Padrão:"
        '
        'Dtp_Default_Date
        '
        Me.Dtp_Default_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Default_Date.Location = New System.Drawing.Point(56, 3)
        Me.Dtp_Default_Date.Name = "Dtp_Default_Date"
        Me.Dtp_Default_Date.Size = New System.Drawing.Size(95, 23)
        Me.Dtp_Default_Date.TabIndex = 1
        '
        'Pnl_Value_Date
        '
        Me.Pnl_Value_Date.Controls.Add(Me.Lbl_Value_Date)
        Me.Pnl_Value_Date.Controls.Add(Me.Dtp_Value_Date)
        Me.Pnl_Value_Date.Location = New System.Drawing.Point(6, 22)
        Me.Pnl_Value_Date.Name = "Pnl_Value_Date"
        Me.Pnl_Value_Date.Size = New System.Drawing.Size(625, 31)
        Me.Pnl_Value_Date.TabIndex = 6
        Me.Pnl_Value_Date.Visible = False
        '
        'Lbl_Value_Date
        '
        Me.Lbl_Value_Date.AutoSize = True
        Me.Lbl_Value_Date.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Value_Date.Name = "Lbl_Value_Date"
        Me.Lbl_Value_Date.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_Value_Date.TabIndex = 0
        Me.Lbl_Value_Date.Text = "Valor:"
        '
        'Pnl_Default_Boolean
        '
        Me.Pnl_Default_Boolean.Controls.Add(Me.Lbl_Default_Boolean)
        Me.Pnl_Default_Boolean.Controls.Add(Me.Rbt_Default_True)
        Me.Pnl_Default_Boolean.Controls.Add(Me.Rbt_Default_False)
        Me.Pnl_Default_Boolean.Location = New System.Drawing.Point(6, 59)
        Me.Pnl_Default_Boolean.Name = "Pnl_Default_Boolean"
        Me.Pnl_Default_Boolean.Size = New System.Drawing.Size(625, 31)
        Me.Pnl_Default_Boolean.TabIndex = 9
        Me.Pnl_Default_Boolean.Visible = False
        '
        'Pnl_Value_Boolean
        '
        Me.Pnl_Value_Boolean.Controls.Add(Me.Rbt_Value_True)
        Me.Pnl_Value_Boolean.Controls.Add(Me.Rbt_Value_False)
        Me.Pnl_Value_Boolean.Controls.Add(Me.Lbl_Value_Boolean)
        Me.Pnl_Value_Boolean.Location = New System.Drawing.Point(6, 22)
        Me.Pnl_Value_Boolean.Name = "Pnl_Value_Boolean"
        Me.Pnl_Value_Boolean.Size = New System.Drawing.Size(625, 31)
        Me.Pnl_Value_Boolean.TabIndex = 8
        Me.Pnl_Value_Boolean.Visible = False
        '
        'Chk_Access_Level
        '
        Me.Chk_Access_Level.AutoSize = True
        Me.Chk_Access_Level.Location = New System.Drawing.Point(494, 19)
        Me.Chk_Access_Level.Name = "Chk_Access_Level"
        Me.Chk_Access_Level.Size = New System.Drawing.Size(94, 19)
        Me.Chk_Access_Level.TabIndex = 4
        Me.Chk_Access_Level.TabStop = False
        Me.Chk_Access_Level.Text = "Access_Level"
        Me.Chk_Access_Level.UseVisualStyleBackColor = True
        Me.Chk_Access_Level.Visible = False
        '
        'Frm_Settings_Parameters_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 359)
        Me.Controls.Add(Me.Chk_Access_Level)
        Me.Controls.Add(Me.Gbx_Date)
        Me.Controls.Add(Me.Gbx_Description)
        Me.Controls.Add(Me.Gbx_Parameter)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(676, 398)
        Me.Name = "Frm_Settings_Parameters_Edit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parâmetros de Configuração - Editor"
        Me.Tsp_Barra_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Opcoes.PerformLayout()
        Me.Gbx_Parameter.ResumeLayout(False)
        Me.Gbx_Parameter.PerformLayout()
        Me.Gbx_Description.ResumeLayout(False)
        Me.Gbx_Description.PerformLayout()
        Me.Gbx_Date.ResumeLayout(False)
        Me.Pnl_Default_String.ResumeLayout(False)
        Me.Pnl_Default_String.PerformLayout()
        Me.Pnl_Value_String.ResumeLayout(False)
        Me.Pnl_Value_String.PerformLayout()
        Me.Pnl_Default_Integer.ResumeLayout(False)
        Me.Pnl_Default_Integer.PerformLayout()
        Me.Pnl_Value_Integer.ResumeLayout(False)
        Me.Pnl_Value_Integer.PerformLayout()
        Me.Pnl_Default_Decimal.ResumeLayout(False)
        Me.Pnl_Default_Decimal.PerformLayout()
        Me.Pnl_Value_Decimal.ResumeLayout(False)
        Me.Pnl_Value_Decimal.PerformLayout()
        Me.Pnl_Default_Date.ResumeLayout(False)
        Me.Pnl_Default_Date.PerformLayout()
        Me.Pnl_Value_Date.ResumeLayout(False)
        Me.Pnl_Value_Date.PerformLayout()
        Me.Pnl_Default_Boolean.ResumeLayout(False)
        Me.Pnl_Default_Boolean.PerformLayout()
        Me.Pnl_Value_Boolean.ResumeLayout(False)
        Me.Pnl_Value_Boolean.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Barra_Opcoes As ToolStrip
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Fechar As ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Salvar As ToolStripButton
    Friend WithEvents Gbx_Parameter As GroupBox
    Friend WithEvents Txt_Parameter_Name As TextBox
    Friend WithEvents Txt_Description As TextBox
    Friend WithEvents Gbx_Description As GroupBox
    Friend WithEvents Rbt_Value_False As RadioButton
    Friend WithEvents Rbt_Value_True As RadioButton
    Friend WithEvents Lbl_Default_Boolean As Label
    Friend WithEvents Lbl_Value_Boolean As Label
    Friend WithEvents Rbt_Default_False As RadioButton
    Friend WithEvents Rbt_Default_True As RadioButton
    Friend WithEvents Dtp_Value_Date As DateTimePicker
    Friend WithEvents Gbx_Date As GroupBox
    Friend WithEvents Lbl_Value_Date As Label
    Friend WithEvents Lbl_Default_Date As Label
    Friend WithEvents Dtp_Default_Date As DateTimePicker
    Friend WithEvents Pnl_Default_Boolean As Panel
    Friend WithEvents Pnl_Value_Boolean As Panel
    Friend WithEvents Pnl_Value_Date As Panel
    Friend WithEvents Pnl_Default_Date As Panel
    Friend WithEvents Pnl_Default_Integer As Panel
    Friend WithEvents Txt_Default_Integer As TextBox
    Friend WithEvents Lbl_Default_Integer As Label
    Friend WithEvents Pnl_Value_Integer As Panel
    Friend WithEvents Txt_Value_Integer As TextBox
    Friend WithEvents Lbl_Value_Integer As Label
    Friend WithEvents Pnl_Default_Decimal As Panel
    Friend WithEvents Txt_Default_Decimal As TextBox
    Friend WithEvents Lbl_Default_Decimal As Label
    Friend WithEvents Pnl_Value_Decimal As Panel
    Friend WithEvents Txt_Value_Decimal As TextBox
    Friend WithEvents Lbl_Value_Decimal As Label
    Friend WithEvents Pnl_Default_String As Panel
    Friend WithEvents Txt_Default_String As TextBox
    Friend WithEvents Lbl_Default_String As Label
    Friend WithEvents Pnl_Value_String As Panel
    Friend WithEvents Txt_Value_String As TextBox
    Friend WithEvents Lbl_Value_String As Label
    Friend WithEvents Chk_Access_Level As CheckBox
End Class
