<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Empresa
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
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Saved As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As System.Windows.Forms.ToolStripButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Saved = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Pnl_Dados = New System.Windows.Forms.Panel()
        Me.Gbx_Dados = New System.Windows.Forms.GroupBox()
        Me.Txt_Cep = New System.Windows.Forms.TextBox()
        Me.Lbl_Cep = New System.Windows.Forms.Label()
        Me.Pbx_Logotipo_Vertical = New System.Windows.Forms.PictureBox()
        Me.Pbx_Logotipo = New System.Windows.Forms.PictureBox()
        Me.Lbl_Logotipo = New System.Windows.Forms.Label()
        Me.Txt_Endereco_Web = New System.Windows.Forms.TextBox()
        Me.Lbl_Endereco_Web = New System.Windows.Forms.Label()
        Me.Txt_Fax = New System.Windows.Forms.TextBox()
        Me.Lbl_Fax = New System.Windows.Forms.Label()
        Me.Txt_Fone = New System.Windows.Forms.TextBox()
        Me.Lbl_Fone = New System.Windows.Forms.Label()
        Me.Lbl_Cep_Bairro = New System.Windows.Forms.Label()
        Me.Txt_Bairro = New System.Windows.Forms.TextBox()
        Me.Lbl_Cep_Cidade = New System.Windows.Forms.Label()
        Me.Txt_Cidade = New System.Windows.Forms.TextBox()
        Me.Lbl_Cep_Uf = New System.Windows.Forms.Label()
        Me.Txt_Uf = New System.Windows.Forms.TextBox()
        Me.Txt_Complemento = New System.Windows.Forms.TextBox()
        Me.Lbl_Complemento = New System.Windows.Forms.Label()
        Me.Txt_Numero = New System.Windows.Forms.TextBox()
        Me.Lbl_Numero = New System.Windows.Forms.Label()
        Me.Txt_Endereco = New System.Windows.Forms.TextBox()
        Me.Lbl_Endereco = New System.Windows.Forms.Label()
        Me.Txt_Inscricao_Municipal = New System.Windows.Forms.TextBox()
        Me.Lbl_Inscricao_Municipal = New System.Windows.Forms.Label()
        Me.Txt_Inscricao_Estadual = New System.Windows.Forms.TextBox()
        Me.Lbl_Inscricao_Estadual = New System.Windows.Forms.Label()
        Me.Txt_Cnpj = New System.Windows.Forms.TextBox()
        Me.Lbl_Cnpj = New System.Windows.Forms.Label()
        Me.Txt_Razao_Social = New System.Windows.Forms.TextBox()
        Me.Lbl_Razao_Social = New System.Windows.Forms.Label()
        Me.Txt_Sigla = New System.Windows.Forms.TextBox()
        Me.Lbl_Sigla = New System.Windows.Forms.Label()
        Me.Txt_Id_Empresa = New System.Windows.Forms.TextBox()
        Me.Lbl_Id_Empresa = New System.Windows.Forms.Label()
        Me.Ofd_Pictures = New System.Windows.Forms.OpenFileDialog()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Pnl_Dados.SuspendLayout()
        Me.Gbx_Dados.SuspendLayout()
        CType(Me.Pbx_Logotipo_Vertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Logotipo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Saved, Me.Tsp_Tools_Bars_Tsb_Closed})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(856, 54)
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
        'Pnl_Dados
        '
        Me.Pnl_Dados.Controls.Add(Me.Gbx_Dados)
        Me.Pnl_Dados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Dados.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Dados.Name = "Pnl_Dados"
        Me.Pnl_Dados.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl_Dados.Size = New System.Drawing.Size(856, 312)
        Me.Pnl_Dados.TabIndex = 1
        '
        'Gbx_Dados
        '
        Me.Gbx_Dados.Controls.Add(Me.Txt_Cep)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Cep)
        Me.Gbx_Dados.Controls.Add(Me.Pbx_Logotipo_Vertical)
        Me.Gbx_Dados.Controls.Add(Me.Pbx_Logotipo)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Logotipo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Endereco_Web)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Endereco_Web)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Fax)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Fax)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Fone)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Fone)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Cep_Bairro)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Bairro)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Cep_Cidade)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Cidade)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Cep_Uf)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Uf)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Complemento)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Complemento)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Numero)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Numero)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Endereco)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Endereco)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Inscricao_Municipal)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Inscricao_Municipal)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Inscricao_Estadual)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Inscricao_Estadual)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Cnpj)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Cnpj)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Razao_Social)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Razao_Social)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Sigla)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Sigla)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Empresa)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Id_Empresa)
        Me.Gbx_Dados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbx_Dados.Location = New System.Drawing.Point(4, 4)
        Me.Gbx_Dados.Name = "Gbx_Dados"
        Me.Gbx_Dados.Size = New System.Drawing.Size(848, 304)
        Me.Gbx_Dados.TabIndex = 0
        Me.Gbx_Dados.TabStop = False
        Me.Gbx_Dados.Text = "Dados da Empresa"
        '
        'Txt_Cep
        '
        Me.Txt_Cep.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cep.Location = New System.Drawing.Point(73, 123)
        Me.Txt_Cep.MaxLength = 11
        Me.Txt_Cep.Name = "Txt_Cep"
        Me.Txt_Cep.Size = New System.Drawing.Size(71, 23)
        Me.Txt_Cep.TabIndex = 17
        Me.Txt_Cep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Cep
        '
        Me.Lbl_Cep.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Cep.AutoSize = True
        Me.Lbl_Cep.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cep.Location = New System.Drawing.Point(6, 127)
        Me.Lbl_Cep.Name = "Lbl_Cep"
        Me.Lbl_Cep.Size = New System.Drawing.Size(40, 15)
        Me.Lbl_Cep.TabIndex = 16
        Me.Lbl_Cep.Text = "C.E.P.:"
        Me.Lbl_Cep.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Pbx_Logotipo_Vertical
        '
        Me.Pbx_Logotipo_Vertical.BackColor = System.Drawing.SystemColors.Window
        Me.Pbx_Logotipo_Vertical.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pbx_Logotipo_Vertical.Location = New System.Drawing.Point(710, 136)
        Me.Pbx_Logotipo_Vertical.Name = "Pbx_Logotipo_Vertical"
        Me.Pbx_Logotipo_Vertical.Size = New System.Drawing.Size(130, 159)
        Me.Pbx_Logotipo_Vertical.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pbx_Logotipo_Vertical.TabIndex = 68
        Me.Pbx_Logotipo_Vertical.TabStop = False
        '
        'Pbx_Logotipo
        '
        Me.Pbx_Logotipo.BackColor = System.Drawing.SystemColors.Window
        Me.Pbx_Logotipo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pbx_Logotipo.Location = New System.Drawing.Point(710, 39)
        Me.Pbx_Logotipo.Name = "Pbx_Logotipo"
        Me.Pbx_Logotipo.Size = New System.Drawing.Size(130, 98)
        Me.Pbx_Logotipo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pbx_Logotipo.TabIndex = 67
        Me.Pbx_Logotipo.TabStop = False
        '
        'Lbl_Logotipo
        '
        Me.Lbl_Logotipo.BackColor = System.Drawing.SystemColors.Info
        Me.Lbl_Logotipo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Logotipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Logotipo.Location = New System.Drawing.Point(710, 19)
        Me.Lbl_Logotipo.Name = "Lbl_Logotipo"
        Me.Lbl_Logotipo.Size = New System.Drawing.Size(130, 21)
        Me.Lbl_Logotipo.TabIndex = 32
        Me.Lbl_Logotipo.Text = "Logotipo"
        Me.Lbl_Logotipo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_Endereco_Web
        '
        Me.Txt_Endereco_Web.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Endereco_Web.Location = New System.Drawing.Point(73, 256)
        Me.Txt_Endereco_Web.MaxLength = 255
        Me.Txt_Endereco_Web.Multiline = True
        Me.Txt_Endereco_Web.Name = "Txt_Endereco_Web"
        Me.Txt_Endereco_Web.Size = New System.Drawing.Size(631, 39)
        Me.Txt_Endereco_Web.TabIndex = 31
        '
        'Lbl_Endereco_Web
        '
        Me.Lbl_Endereco_Web.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Endereco_Web.AutoSize = True
        Me.Lbl_Endereco_Web.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Endereco_Web.Location = New System.Drawing.Point(5, 260)
        Me.Lbl_Endereco_Web.Name = "Lbl_Endereco_Web"
        Me.Lbl_Endereco_Web.Size = New System.Drawing.Size(29, 15)
        Me.Lbl_Endereco_Web.TabIndex = 30
        Me.Lbl_Endereco_Web.Text = "Site:"
        Me.Lbl_Endereco_Web.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Fax
        '
        Me.Txt_Fax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Fax.Location = New System.Drawing.Point(610, 20)
        Me.Txt_Fax.MaxLength = 15
        Me.Txt_Fax.Name = "Txt_Fax"
        Me.Txt_Fax.Size = New System.Drawing.Size(94, 23)
        Me.Txt_Fax.TabIndex = 7
        Me.Txt_Fax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Fax
        '
        Me.Lbl_Fax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Fax.AutoSize = True
        Me.Lbl_Fax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Fax.Location = New System.Drawing.Point(576, 24)
        Me.Lbl_Fax.Name = "Lbl_Fax"
        Me.Lbl_Fax.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_Fax.TabIndex = 6
        Me.Lbl_Fax.Text = "Fax:"
        Me.Lbl_Fax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Fone
        '
        Me.Txt_Fone.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Fone.Location = New System.Drawing.Point(476, 20)
        Me.Txt_Fone.MaxLength = 15
        Me.Txt_Fone.Name = "Txt_Fone"
        Me.Txt_Fone.Size = New System.Drawing.Size(94, 23)
        Me.Txt_Fone.TabIndex = 5
        Me.Txt_Fone.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Fone
        '
        Me.Lbl_Fone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Fone.AutoSize = True
        Me.Lbl_Fone.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Fone.Location = New System.Drawing.Point(434, 24)
        Me.Lbl_Fone.Name = "Lbl_Fone"
        Me.Lbl_Fone.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_Fone.TabIndex = 4
        Me.Lbl_Fone.Text = "Fone:"
        Me.Lbl_Fone.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Cep_Bairro
        '
        Me.Lbl_Cep_Bairro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Cep_Bairro.AutoSize = True
        Me.Lbl_Cep_Bairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cep_Bairro.Location = New System.Drawing.Point(6, 156)
        Me.Lbl_Cep_Bairro.Name = "Lbl_Cep_Bairro"
        Me.Lbl_Cep_Bairro.Size = New System.Drawing.Size(41, 15)
        Me.Lbl_Cep_Bairro.TabIndex = 22
        Me.Lbl_Cep_Bairro.Text = "Bairro:"
        Me.Lbl_Cep_Bairro.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Bairro
        '
        Me.Txt_Bairro.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_Bairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Bairro.Location = New System.Drawing.Point(73, 152)
        Me.Txt_Bairro.MaxLength = 255
        Me.Txt_Bairro.Name = "Txt_Bairro"
        Me.Txt_Bairro.Size = New System.Drawing.Size(631, 23)
        Me.Txt_Bairro.TabIndex = 23
        '
        'Lbl_Cep_Cidade
        '
        Me.Lbl_Cep_Cidade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Cep_Cidade.AutoSize = True
        Me.Lbl_Cep_Cidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cep_Cidade.Location = New System.Drawing.Point(225, 127)
        Me.Lbl_Cep_Cidade.Name = "Lbl_Cep_Cidade"
        Me.Lbl_Cep_Cidade.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Cep_Cidade.TabIndex = 20
        Me.Lbl_Cep_Cidade.Text = "Cidade:"
        Me.Lbl_Cep_Cidade.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Cidade
        '
        Me.Txt_Cidade.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_Cidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cidade.Location = New System.Drawing.Point(278, 123)
        Me.Txt_Cidade.MaxLength = 255
        Me.Txt_Cidade.Name = "Txt_Cidade"
        Me.Txt_Cidade.Size = New System.Drawing.Size(426, 23)
        Me.Txt_Cidade.TabIndex = 21
        '
        'Lbl_Cep_Uf
        '
        Me.Lbl_Cep_Uf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Cep_Uf.AutoSize = True
        Me.Lbl_Cep_Uf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cep_Uf.Location = New System.Drawing.Point(150, 127)
        Me.Lbl_Cep_Uf.Name = "Lbl_Cep_Uf"
        Me.Lbl_Cep_Uf.Size = New System.Drawing.Size(30, 15)
        Me.Lbl_Cep_Uf.TabIndex = 18
        Me.Lbl_Cep_Uf.Text = "U.F.:"
        Me.Lbl_Cep_Uf.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Uf
        '
        Me.Txt_Uf.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_Uf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Uf.Location = New System.Drawing.Point(186, 123)
        Me.Txt_Uf.MaxLength = 2
        Me.Txt_Uf.Name = "Txt_Uf"
        Me.Txt_Uf.Size = New System.Drawing.Size(33, 23)
        Me.Txt_Uf.TabIndex = 19
        Me.Txt_Uf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Complemento
        '
        Me.Txt_Complemento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Complemento.Location = New System.Drawing.Point(302, 182)
        Me.Txt_Complemento.MaxLength = 100
        Me.Txt_Complemento.Name = "Txt_Complemento"
        Me.Txt_Complemento.Size = New System.Drawing.Size(402, 23)
        Me.Txt_Complemento.TabIndex = 27
        '
        'Lbl_Complemento
        '
        Me.Lbl_Complemento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Complemento.AutoSize = True
        Me.Lbl_Complemento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Complemento.Location = New System.Drawing.Point(209, 186)
        Me.Lbl_Complemento.Name = "Lbl_Complemento"
        Me.Lbl_Complemento.Size = New System.Drawing.Size(87, 15)
        Me.Lbl_Complemento.TabIndex = 26
        Me.Lbl_Complemento.Text = "Complemento:"
        Me.Lbl_Complemento.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Numero
        '
        Me.Txt_Numero.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Numero.Location = New System.Drawing.Point(73, 181)
        Me.Txt_Numero.MaxLength = 20
        Me.Txt_Numero.Name = "Txt_Numero"
        Me.Txt_Numero.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Numero.TabIndex = 25
        '
        'Lbl_Numero
        '
        Me.Lbl_Numero.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Numero.AutoSize = True
        Me.Lbl_Numero.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Numero.Location = New System.Drawing.Point(6, 185)
        Me.Lbl_Numero.Name = "Lbl_Numero"
        Me.Lbl_Numero.Size = New System.Drawing.Size(54, 15)
        Me.Lbl_Numero.TabIndex = 24
        Me.Lbl_Numero.Text = "Número:"
        Me.Lbl_Numero.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Endereco
        '
        Me.Txt_Endereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Endereco.Location = New System.Drawing.Point(73, 211)
        Me.Txt_Endereco.MaxLength = 255
        Me.Txt_Endereco.Multiline = True
        Me.Txt_Endereco.Name = "Txt_Endereco"
        Me.Txt_Endereco.Size = New System.Drawing.Size(631, 39)
        Me.Txt_Endereco.TabIndex = 29
        '
        'Lbl_Endereco
        '
        Me.Lbl_Endereco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Endereco.AutoSize = True
        Me.Lbl_Endereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Endereco.Location = New System.Drawing.Point(6, 215)
        Me.Lbl_Endereco.Name = "Lbl_Endereco"
        Me.Lbl_Endereco.Size = New System.Drawing.Size(59, 15)
        Me.Lbl_Endereco.TabIndex = 28
        Me.Lbl_Endereco.Text = "Endereço:"
        Me.Lbl_Endereco.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Inscricao_Municipal
        '
        Me.Txt_Inscricao_Municipal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Inscricao_Municipal.Location = New System.Drawing.Point(574, 94)
        Me.Txt_Inscricao_Municipal.MaxLength = 20
        Me.Txt_Inscricao_Municipal.Name = "Txt_Inscricao_Municipal"
        Me.Txt_Inscricao_Municipal.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Inscricao_Municipal.TabIndex = 15
        Me.Txt_Inscricao_Municipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Inscricao_Municipal
        '
        Me.Lbl_Inscricao_Municipal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Inscricao_Municipal.AutoSize = True
        Me.Lbl_Inscricao_Municipal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Inscricao_Municipal.Location = New System.Drawing.Point(455, 98)
        Me.Lbl_Inscricao_Municipal.Name = "Lbl_Inscricao_Municipal"
        Me.Lbl_Inscricao_Municipal.Size = New System.Drawing.Size(113, 15)
        Me.Lbl_Inscricao_Municipal.TabIndex = 14
        Me.Lbl_Inscricao_Municipal.Text = "Inscrição Municipal:"
        Me.Lbl_Inscricao_Municipal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Inscricao_Estadual
        '
        Me.Txt_Inscricao_Estadual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Inscricao_Estadual.Location = New System.Drawing.Point(319, 94)
        Me.Txt_Inscricao_Estadual.MaxLength = 20
        Me.Txt_Inscricao_Estadual.Name = "Txt_Inscricao_Estadual"
        Me.Txt_Inscricao_Estadual.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Inscricao_Estadual.TabIndex = 13
        Me.Txt_Inscricao_Estadual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Inscricao_Estadual
        '
        Me.Lbl_Inscricao_Estadual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Inscricao_Estadual.AutoSize = True
        Me.Lbl_Inscricao_Estadual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Inscricao_Estadual.Location = New System.Drawing.Point(209, 98)
        Me.Lbl_Inscricao_Estadual.Name = "Lbl_Inscricao_Estadual"
        Me.Lbl_Inscricao_Estadual.Size = New System.Drawing.Size(104, 15)
        Me.Lbl_Inscricao_Estadual.TabIndex = 12
        Me.Lbl_Inscricao_Estadual.Text = "Inscrição Estadual:"
        Me.Lbl_Inscricao_Estadual.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Cnpj
        '
        Me.Txt_Cnpj.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cnpj.Location = New System.Drawing.Point(73, 94)
        Me.Txt_Cnpj.MaxLength = 20
        Me.Txt_Cnpj.Name = "Txt_Cnpj"
        Me.Txt_Cnpj.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Cnpj.TabIndex = 11
        Me.Txt_Cnpj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Cnpj
        '
        Me.Lbl_Cnpj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Cnpj.AutoSize = True
        Me.Lbl_Cnpj.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cnpj.Location = New System.Drawing.Point(6, 98)
        Me.Lbl_Cnpj.Name = "Lbl_Cnpj"
        Me.Lbl_Cnpj.Size = New System.Drawing.Size(50, 15)
        Me.Lbl_Cnpj.TabIndex = 10
        Me.Lbl_Cnpj.Text = "C.N.P.J.:"
        Me.Lbl_Cnpj.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Razao_Social
        '
        Me.Txt_Razao_Social.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Razao_Social.Location = New System.Drawing.Point(73, 49)
        Me.Txt_Razao_Social.MaxLength = 255
        Me.Txt_Razao_Social.Multiline = True
        Me.Txt_Razao_Social.Name = "Txt_Razao_Social"
        Me.Txt_Razao_Social.Size = New System.Drawing.Size(631, 39)
        Me.Txt_Razao_Social.TabIndex = 9
        '
        'Lbl_Razao_Social
        '
        Me.Lbl_Razao_Social.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Razao_Social.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Razao_Social.Location = New System.Drawing.Point(6, 53)
        Me.Lbl_Razao_Social.Name = "Lbl_Razao_Social"
        Me.Lbl_Razao_Social.Size = New System.Drawing.Size(61, 35)
        Me.Lbl_Razao_Social.TabIndex = 8
        Me.Lbl_Razao_Social.Text = "Razão Social:"
        '
        'Txt_Sigla
        '
        Me.Txt_Sigla.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Sigla.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sigla.Location = New System.Drawing.Point(252, 20)
        Me.Txt_Sigla.MaxLength = 255
        Me.Txt_Sigla.Name = "Txt_Sigla"
        Me.Txt_Sigla.Size = New System.Drawing.Size(176, 23)
        Me.Txt_Sigla.TabIndex = 3
        '
        'Lbl_Sigla
        '
        Me.Lbl_Sigla.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Sigla.AutoSize = True
        Me.Lbl_Sigla.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sigla.Location = New System.Drawing.Point(211, 24)
        Me.Lbl_Sigla.Name = "Lbl_Sigla"
        Me.Lbl_Sigla.Size = New System.Drawing.Size(35, 15)
        Me.Lbl_Sigla.TabIndex = 2
        Me.Lbl_Sigla.Text = "Sigla:"
        Me.Lbl_Sigla.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Empresa
        '
        Me.Txt_Id_Empresa.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Id_Empresa.Enabled = False
        Me.Txt_Id_Empresa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Empresa.Location = New System.Drawing.Point(73, 20)
        Me.Txt_Id_Empresa.MaxLength = 20
        Me.Txt_Id_Empresa.Name = "Txt_Id_Empresa"
        Me.Txt_Id_Empresa.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Empresa.TabIndex = 1
        Me.Txt_Id_Empresa.Text = "0"
        Me.Txt_Id_Empresa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Id_Empresa
        '
        Me.Lbl_Id_Empresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Id_Empresa.AutoSize = True
        Me.Lbl_Id_Empresa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Empresa.Location = New System.Drawing.Point(6, 24)
        Me.Lbl_Id_Empresa.Name = "Lbl_Id_Empresa"
        Me.Lbl_Id_Empresa.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id_Empresa.TabIndex = 0
        Me.Lbl_Id_Empresa.Text = "Código:"
        Me.Lbl_Id_Empresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Ofd_Pictures
        '
        Me.Ofd_Pictures.FileName = "OpenFileDialog_Imagens"
        '
        'Frm_Empresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(856, 366)
        Me.Controls.Add(Me.Pnl_Dados)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Empresa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Empresa"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Pnl_Dados.ResumeLayout(False)
        Me.Gbx_Dados.ResumeLayout(False)
        Me.Gbx_Dados.PerformLayout()
        CType(Me.Pbx_Logotipo_Vertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Logotipo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pnl_Dados As System.Windows.Forms.Panel
    Friend WithEvents Gbx_Dados As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Id_Empresa As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id_Empresa As System.Windows.Forms.Label
    Friend WithEvents Txt_Sigla As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Sigla As System.Windows.Forms.Label
    Friend WithEvents Txt_Razao_Social As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Razao_Social As System.Windows.Forms.Label
    Friend WithEvents Txt_Cnpj As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cnpj As System.Windows.Forms.Label
    Friend WithEvents Txt_Inscricao_Estadual As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Inscricao_Estadual As System.Windows.Forms.Label
    Friend WithEvents Txt_Inscricao_Municipal As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Inscricao_Municipal As System.Windows.Forms.Label
    Friend WithEvents Txt_Endereco As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Endereco As System.Windows.Forms.Label
    Friend WithEvents Txt_Numero As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Numero As System.Windows.Forms.Label
    Friend WithEvents Txt_Complemento As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Complemento As System.Windows.Forms.Label
    Friend WithEvents Lbl_Cep_Uf As System.Windows.Forms.Label
    Friend WithEvents Txt_Uf As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cep_Cidade As System.Windows.Forms.Label
    Friend WithEvents Txt_Cidade As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cep_Bairro As System.Windows.Forms.Label
    Friend WithEvents Txt_Bairro As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Fax As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Fax As System.Windows.Forms.Label
    Friend WithEvents Txt_Fone As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Fone As System.Windows.Forms.Label
    Friend WithEvents Txt_Endereco_Web As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Endereco_Web As System.Windows.Forms.Label
    Friend WithEvents Pbx_Logotipo As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_Logotipo As System.Windows.Forms.Label
    Friend WithEvents Pbx_Logotipo_Vertical As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_Cep As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cep As System.Windows.Forms.Label
    Friend WithEvents Ofd_Pictures As System.Windows.Forms.OpenFileDialog
End Class
