Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Seleciona_Saida_Almox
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
        Me.Btn_Accept = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Gbx_Dados = New System.Windows.Forms.GroupBox()
        Me.Chk_Sem_Saida = New System.Windows.Forms.CheckBox()
        Me.Lbl_Saida = New System.Windows.Forms.Label()
        Me.Txt_Ds_Saida_Almox = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Saida_Almox = New System.Windows.Forms.TextBox()
        Me.Gbx_Saida_Almox = New System.Windows.Forms.GroupBox()
        Me.Dwg_Saida_Det_Almox = New System.Windows.Forms.DataGridView()
        Me.Txt_Id_Ordem_Saida_Almox = New System.Windows.Forms.TextBox()
        Me.Lbl_Tipo_Ordem_Saida_Almox = New System.Windows.Forms.Label()
        Me.Lbl_Sub_Ordem_Saida_Almox = New System.Windows.Forms.Label()
        Me.Lbl_Ordem_Saida_Almox = New System.Windows.Forms.Label()
        Me.Txt_Sub_Ordem_Saida_Almox = New System.Windows.Forms.TextBox()
        Me.Txt_Tipo_Ordem_Saida_Almox = New System.Windows.Forms.TextBox()
        Me.Txt_Ordem_Saida_Almox = New System.Windows.Forms.TextBox()
        Me.Txt_Data_Saida_Almox = New System.Windows.Forms.TextBox()
        Me.Lbl_Data_Saida_Almox = New System.Windows.Forms.Label()
        Me.Txt_Data_Requisicao_Almox = New System.Windows.Forms.TextBox()
        Me.Lbl_Data_Requisicao_Almox = New System.Windows.Forms.Label()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip()
        Me.Lbl_Warning = New System.Windows.Forms.Label()
        Me.Gbx_Dados.SuspendLayout()
        Me.Gbx_Saida_Almox.SuspendLayout()
        CType(Me.Dwg_Saida_Det_Almox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_Accept
        '
        Me.Btn_Accept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Accept.Image = My.Resources.Resources.accept32x32
        Me.Btn_Accept.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Accept.Location = New System.Drawing.Point(3, 2)
        Me.Btn_Accept.Name = "Btn_Accept"
        Me.Btn_Accept.Size = New System.Drawing.Size(65, 57)
        Me.Btn_Accept.TabIndex = 10
        Me.Btn_Accept.Text = "&Ok"
        Me.Btn_Accept.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Accept.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Btn_Accept.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Cancel.Image = My.Resources.Resources.remove32x32
        Me.Btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Cancel.Location = New System.Drawing.Point(849, 2)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(65, 57)
        Me.Btn_Cancel.TabIndex = 9
        Me.Btn_Cancel.Text = "&Cancelar"
        Me.Btn_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Gbx_Dados
        '
        Me.Gbx_Dados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Dados.Controls.Add(Me.Chk_Sem_Saida)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Saida)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Saida_Almox)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Saida_Almox)
        Me.Gbx_Dados.Location = New System.Drawing.Point(3, 65)
        Me.Gbx_Dados.Name = "Gbx_Dados"
        Me.Gbx_Dados.Size = New System.Drawing.Size(911, 48)
        Me.Gbx_Dados.TabIndex = 11
        Me.Gbx_Dados.TabStop = False
        '
        'Chk_Sem_Saida
        '
        Me.Chk_Sem_Saida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_Sem_Saida.AutoSize = True
        Me.Chk_Sem_Saida.Location = New System.Drawing.Point(796, 19)
        Me.Chk_Sem_Saida.Name = "Chk_Sem_Saida"
        Me.Chk_Sem_Saida.Size = New System.Drawing.Size(109, 19)
        Me.Chk_Sem_Saida.TabIndex = 14
        Me.Chk_Sem_Saida.Text = "Sem Requisição"
        Me.Chk_Sem_Saida.UseVisualStyleBackColor = True
        '
        'Lbl_Saida
        '
        Me.Lbl_Saida.AutoSize = True
        Me.Lbl_Saida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Saida.Location = New System.Drawing.Point(11, 19)
        Me.Lbl_Saida.Name = "Lbl_Saida"
        Me.Lbl_Saida.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_Saida.TabIndex = 21
        Me.Lbl_Saida.Text = "Requisição:"
        Me.Lbl_Saida.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Saida_Almox
        '
        Me.Txt_Ds_Saida_Almox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Saida_Almox.Location = New System.Drawing.Point(214, 15)
        Me.Txt_Ds_Saida_Almox.MaxLength = 255
        Me.Txt_Ds_Saida_Almox.Name = "Txt_Ds_Saida_Almox"
        Me.Txt_Ds_Saida_Almox.ReadOnly = True
        Me.Txt_Ds_Saida_Almox.Size = New System.Drawing.Size(576, 23)
        Me.Txt_Ds_Saida_Almox.TabIndex = 23
        Me.Txt_Ds_Saida_Almox.TabStop = False
        '
        'Txt_Id_Saida_Almox
        '
        Me.Txt_Id_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Saida_Almox.Location = New System.Drawing.Point(78, 15)
        Me.Txt_Id_Saida_Almox.MaxLength = 20
        Me.Txt_Id_Saida_Almox.Name = "Txt_Id_Saida_Almox"
        Me.Txt_Id_Saida_Almox.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Saida_Almox.TabIndex = 22
        Me.Txt_Id_Saida_Almox.Text = "0"
        Me.Txt_Id_Saida_Almox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gbx_Saida_Almox
        '
        Me.Gbx_Saida_Almox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Saida_Almox.BackColor = System.Drawing.SystemColors.Control
        Me.Gbx_Saida_Almox.Controls.Add(Me.Dwg_Saida_Det_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Txt_Id_Ordem_Saida_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Lbl_Tipo_Ordem_Saida_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Lbl_Sub_Ordem_Saida_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Lbl_Ordem_Saida_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Txt_Sub_Ordem_Saida_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Txt_Tipo_Ordem_Saida_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Txt_Ordem_Saida_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Txt_Data_Saida_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Lbl_Data_Saida_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Txt_Data_Requisicao_Almox)
        Me.Gbx_Saida_Almox.Controls.Add(Me.Lbl_Data_Requisicao_Almox)
        Me.Gbx_Saida_Almox.ForeColor = System.Drawing.Color.Blue
        Me.Gbx_Saida_Almox.Location = New System.Drawing.Point(3, 119)
        Me.Gbx_Saida_Almox.Name = "Gbx_Saida_Almox"
        Me.Gbx_Saida_Almox.Size = New System.Drawing.Size(911, 165)
        Me.Gbx_Saida_Almox.TabIndex = 12
        Me.Gbx_Saida_Almox.TabStop = False
        Me.Gbx_Saida_Almox.Text = "Requisição"
        '
        'Dwg_Saida_Det_Almox
        '
        Me.Dwg_Saida_Det_Almox.AllowUserToAddRows = False
        Me.Dwg_Saida_Det_Almox.AllowUserToDeleteRows = False
        Me.Dwg_Saida_Det_Almox.AllowUserToOrderColumns = True
        Me.Dwg_Saida_Det_Almox.AllowUserToResizeRows = False
        Me.Dwg_Saida_Det_Almox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dwg_Saida_Det_Almox.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Saida_Det_Almox.EnableHeadersVisualStyles = False
        Me.Dwg_Saida_Det_Almox.Location = New System.Drawing.Point(9, 45)
        Me.Dwg_Saida_Det_Almox.MultiSelect = False
        Me.Dwg_Saida_Det_Almox.Name = "Dwg_Saida_Det_Almox"
        Me.Dwg_Saida_Det_Almox.ReadOnly = True
        Me.Dwg_Saida_Det_Almox.RowHeadersVisible = False
        Me.Dwg_Saida_Det_Almox.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Saida_Det_Almox.ShowCellErrors = False
        Me.Dwg_Saida_Det_Almox.ShowCellToolTips = False
        Me.Dwg_Saida_Det_Almox.ShowEditingIcon = False
        Me.Dwg_Saida_Det_Almox.ShowRowErrors = False
        Me.Dwg_Saida_Det_Almox.Size = New System.Drawing.Size(896, 114)
        Me.Dwg_Saida_Det_Almox.TabIndex = 23
        '
        'Txt_Id_Ordem_Saida_Almox
        '
        Me.Txt_Id_Ordem_Saida_Almox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Id_Ordem_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Ordem_Saida_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txt_Id_Ordem_Saida_Almox.Location = New System.Drawing.Point(878, 16)
        Me.Txt_Id_Ordem_Saida_Almox.MaxLength = 20
        Me.Txt_Id_Ordem_Saida_Almox.Name = "Txt_Id_Ordem_Saida_Almox"
        Me.Txt_Id_Ordem_Saida_Almox.ReadOnly = True
        Me.Txt_Id_Ordem_Saida_Almox.Size = New System.Drawing.Size(27, 23)
        Me.Txt_Id_Ordem_Saida_Almox.TabIndex = 22
        Me.Txt_Id_Ordem_Saida_Almox.TabStop = False
        Me.Txt_Id_Ordem_Saida_Almox.Text = "0"
        Me.Txt_Id_Ordem_Saida_Almox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Id_Ordem_Saida_Almox.Visible = False
        '
        'Lbl_Tipo_Ordem_Saida_Almox
        '
        Me.Lbl_Tipo_Ordem_Saida_Almox.AutoSize = True
        Me.Lbl_Tipo_Ordem_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo_Ordem_Saida_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Tipo_Ordem_Saida_Almox.Location = New System.Drawing.Point(677, 20)
        Me.Lbl_Tipo_Ordem_Saida_Almox.Name = "Lbl_Tipo_Ordem_Saida_Almox"
        Me.Lbl_Tipo_Ordem_Saida_Almox.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_Tipo_Ordem_Saida_Almox.TabIndex = 21
        Me.Lbl_Tipo_Ordem_Saida_Almox.Text = "Tipo:"
        Me.Lbl_Tipo_Ordem_Saida_Almox.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Sub_Ordem_Saida_Almox
        '
        Me.Lbl_Sub_Ordem_Saida_Almox.AutoSize = True
        Me.Lbl_Sub_Ordem_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sub_Ordem_Saida_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Sub_Ordem_Saida_Almox.Location = New System.Drawing.Point(457, 20)
        Me.Lbl_Sub_Ordem_Saida_Almox.Name = "Lbl_Sub_Ordem_Saida_Almox"
        Me.Lbl_Sub_Ordem_Saida_Almox.Size = New System.Drawing.Size(72, 15)
        Me.Lbl_Sub_Ordem_Saida_Almox.TabIndex = 20
        Me.Lbl_Sub_Ordem_Saida_Almox.Text = "Sub-Ordem:"
        Me.Lbl_Sub_Ordem_Saida_Almox.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Ordem_Saida_Almox
        '
        Me.Lbl_Ordem_Saida_Almox.AutoSize = True
        Me.Lbl_Ordem_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ordem_Saida_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ordem_Saida_Almox.Location = New System.Drawing.Point(262, 20)
        Me.Lbl_Ordem_Saida_Almox.Name = "Lbl_Ordem_Saida_Almox"
        Me.Lbl_Ordem_Saida_Almox.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Ordem_Saida_Almox.TabIndex = 19
        Me.Lbl_Ordem_Saida_Almox.Text = "Ordem:"
        Me.Lbl_Ordem_Saida_Almox.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Sub_Ordem_Saida_Almox
        '
        Me.Txt_Sub_Ordem_Saida_Almox.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sub_Ordem_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sub_Ordem_Saida_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txt_Sub_Ordem_Saida_Almox.Location = New System.Drawing.Point(535, 16)
        Me.Txt_Sub_Ordem_Saida_Almox.MaxLength = 255
        Me.Txt_Sub_Ordem_Saida_Almox.Name = "Txt_Sub_Ordem_Saida_Almox"
        Me.Txt_Sub_Ordem_Saida_Almox.ReadOnly = True
        Me.Txt_Sub_Ordem_Saida_Almox.Size = New System.Drawing.Size(136, 23)
        Me.Txt_Sub_Ordem_Saida_Almox.TabIndex = 18
        Me.Txt_Sub_Ordem_Saida_Almox.TabStop = False
        '
        'Txt_Tipo_Ordem_Saida_Almox
        '
        Me.Txt_Tipo_Ordem_Saida_Almox.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Tipo_Ordem_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Tipo_Ordem_Saida_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txt_Tipo_Ordem_Saida_Almox.Location = New System.Drawing.Point(716, 16)
        Me.Txt_Tipo_Ordem_Saida_Almox.MaxLength = 10
        Me.Txt_Tipo_Ordem_Saida_Almox.Name = "Txt_Tipo_Ordem_Saida_Almox"
        Me.Txt_Tipo_Ordem_Saida_Almox.ReadOnly = True
        Me.Txt_Tipo_Ordem_Saida_Almox.Size = New System.Drawing.Size(41, 23)
        Me.Txt_Tipo_Ordem_Saida_Almox.TabIndex = 16
        Me.Txt_Tipo_Ordem_Saida_Almox.TabStop = False
        Me.Txt_Tipo_Ordem_Saida_Almox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Ordem_Saida_Almox
        '
        Me.Txt_Ordem_Saida_Almox.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ordem_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ordem_Saida_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txt_Ordem_Saida_Almox.Location = New System.Drawing.Point(315, 16)
        Me.Txt_Ordem_Saida_Almox.MaxLength = 255
        Me.Txt_Ordem_Saida_Almox.Name = "Txt_Ordem_Saida_Almox"
        Me.Txt_Ordem_Saida_Almox.ReadOnly = True
        Me.Txt_Ordem_Saida_Almox.Size = New System.Drawing.Size(136, 23)
        Me.Txt_Ordem_Saida_Almox.TabIndex = 17
        Me.Txt_Ordem_Saida_Almox.TabStop = False
        '
        'Txt_Data_Saida_Almox
        '
        Me.Txt_Data_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Data_Saida_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txt_Data_Saida_Almox.Location = New System.Drawing.Point(184, 16)
        Me.Txt_Data_Saida_Almox.MaxLength = 255
        Me.Txt_Data_Saida_Almox.Name = "Txt_Data_Saida_Almox"
        Me.Txt_Data_Saida_Almox.ReadOnly = True
        Me.Txt_Data_Saida_Almox.Size = New System.Drawing.Size(72, 23)
        Me.Txt_Data_Saida_Almox.TabIndex = 10
        Me.Txt_Data_Saida_Almox.TabStop = False
        Me.Txt_Data_Saida_Almox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Data_Saida_Almox
        '
        Me.Lbl_Data_Saida_Almox.AutoSize = True
        Me.Lbl_Data_Saida_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Saida_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Data_Saida_Almox.Location = New System.Drawing.Point(132, 20)
        Me.Lbl_Data_Saida_Almox.Name = "Lbl_Data_Saida_Almox"
        Me.Lbl_Data_Saida_Almox.Size = New System.Drawing.Size(38, 15)
        Me.Lbl_Data_Saida_Almox.TabIndex = 9
        Me.Lbl_Data_Saida_Almox.Text = "Saída:"
        Me.Lbl_Data_Saida_Almox.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Data_Requisicao_Almox
        '
        Me.Txt_Data_Requisicao_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Data_Requisicao_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txt_Data_Requisicao_Almox.Location = New System.Drawing.Point(54, 16)
        Me.Txt_Data_Requisicao_Almox.MaxLength = 255
        Me.Txt_Data_Requisicao_Almox.Name = "Txt_Data_Requisicao_Almox"
        Me.Txt_Data_Requisicao_Almox.ReadOnly = True
        Me.Txt_Data_Requisicao_Almox.Size = New System.Drawing.Size(72, 23)
        Me.Txt_Data_Requisicao_Almox.TabIndex = 8
        Me.Txt_Data_Requisicao_Almox.TabStop = False
        Me.Txt_Data_Requisicao_Almox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Data_Requisicao_Almox
        '
        Me.Lbl_Data_Requisicao_Almox.AutoSize = True
        Me.Lbl_Data_Requisicao_Almox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Requisicao_Almox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Data_Requisicao_Almox.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_Data_Requisicao_Almox.Name = "Lbl_Data_Requisicao_Almox"
        Me.Lbl_Data_Requisicao_Almox.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_Data_Requisicao_Almox.TabIndex = 7
        Me.Lbl_Data_Requisicao_Almox.Text = "Req.:"
        Me.Lbl_Data_Requisicao_Almox.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 288)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(921, 22)
        Me.Sts_Barra_Situacao.TabIndex = 13
        Me.Sts_Barra_Situacao.Text = "StatusStrip1"
        '
        'Lbl_Warning
        '
        Me.Lbl_Warning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Warning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Warning.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Lbl_Warning.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Warning.Location = New System.Drawing.Point(74, 2)
        Me.Lbl_Warning.Name = "Lbl_Warning"
        Me.Lbl_Warning.Size = New System.Drawing.Size(769, 57)
        Me.Lbl_Warning.TabIndex = 14
        Me.Lbl_Warning.Text = "ATENÇÃO! Confirme ou informe a requisição do almoxarifado"
        Me.Lbl_Warning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Seleciona_Saida_Almox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(921, 310)
        Me.Controls.Add(Me.Lbl_Warning)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Gbx_Saida_Almox)
        Me.Controls.Add(Me.Gbx_Dados)
        Me.Controls.Add(Me.Btn_Accept)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Seleciona_Saida_Almox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleciona Requisição Almoxarifado"
        Me.Gbx_Dados.ResumeLayout(False)
        Me.Gbx_Dados.PerformLayout()
        Me.Gbx_Saida_Almox.ResumeLayout(False)
        Me.Gbx_Saida_Almox.PerformLayout()
        CType(Me.Dwg_Saida_Det_Almox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Accept As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Gbx_Dados As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Saida As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Saida_Almox As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Saida_Almox As System.Windows.Forms.TextBox
    Friend WithEvents Gbx_Saida_Almox As System.Windows.Forms.GroupBox
    Friend WithEvents Dwg_Saida_Det_Almox As System.Windows.Forms.DataGridView
    Friend WithEvents Txt_Id_Ordem_Saida_Almox As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Tipo_Ordem_Saida_Almox As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sub_Ordem_Saida_Almox As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ordem_Saida_Almox As System.Windows.Forms.Label
    Friend WithEvents Txt_Sub_Ordem_Saida_Almox As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Tipo_Ordem_Saida_Almox As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ordem_Saida_Almox As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Data_Saida_Almox As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Data_Saida_Almox As System.Windows.Forms.Label
    Friend WithEvents Txt_Data_Requisicao_Almox As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Data_Requisicao_Almox As System.Windows.Forms.Label
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Sts_Barra_Situacao As System.Windows.Forms.StatusStrip
    Friend WithEvents Chk_Sem_Saida As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_Warning As System.Windows.Forms.Label
End Class
