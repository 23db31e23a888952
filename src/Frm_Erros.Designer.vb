<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Erros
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Erros))
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Search = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Export = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Close = New System.Windows.Forms.ToolStripButton()
        Me.Sts_Status_Bars = New System.Windows.Forms.StatusStrip()
        Me.Sts_Status_Bars_Tssl_Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Spc_Principal = New System.Windows.Forms.SplitContainer()
        Me.Gbx_Filter = New System.Windows.Forms.GroupBox()
        Me.Cmb_Form = New System.Windows.Forms.ComboBox()
        Me.Lnl_Cmb_Form = New System.Windows.Forms.Label()
        Me.Gbx_Parameters = New System.Windows.Forms.GroupBox()
        Me.Dtp_Filter_Finish = New System.Windows.Forms.DateTimePicker()
        Me.Lbl_Dt_Finish = New System.Windows.Forms.Label()
        Me.Dtp_Filter_Start = New System.Windows.Forms.DateTimePicker()
        Me.Lbl_Dt_Start = New System.Windows.Forms.Label()
        Me.Lvs_Erro = New System.Windows.Forms.ListView()
        Me.Lvs_Erro_Chr_Data = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lvs_Erro_Chr_Descricao = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lvs_Erro_Chr_SQL = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lvs_Erro_Chr_Form = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lvs_Erro_Chr_Usuario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lvs_Erro_Chr_Nome_Usuario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lvs_Erro_Chr_Id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lvs_Erro_Chr_Nome_Computador = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lvs_Erro_Chr_Mac_Address = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lvs_Erro_Chr_Versao = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Sts_Status_Bars.SuspendLayout()
        CType(Me.Spc_Principal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Spc_Principal.Panel1.SuspendLayout()
        Me.Spc_Principal.Panel2.SuspendLayout()
        Me.Spc_Principal.SuspendLayout()
        Me.Gbx_Filter.SuspendLayout()
        Me.Gbx_Parameters.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Search, Me.Tsp_Tools_Bars_Tsb_Export, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Tools_Bars_Tsb_Close})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(1001, 54)
        Me.Tsp_Tools_Bars.TabIndex = 1
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Search
        '
        Me.Tsp_Tools_Bars_Tsb_Search.Image = My.Resources.Resources.search32x32
        Me.Tsp_Tools_Bars_Tsb_Search.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Search.Name = "Tsp_Tools_Bars_Tsb_Search"
        Me.Tsp_Tools_Bars_Tsb_Search.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Tools_Bars_Tsb_Search.Text = "&Pesquisar"
        Me.Tsp_Tools_Bars_Tsb_Search.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tsb_Export
        '
        Me.Tsp_Tools_Bars_Tsb_Export.Image = My.Resources.Resources.Excel32x32
        Me.Tsp_Tools_Bars_Tsb_Export.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Export.Name = "Tsp_Tools_Bars_Tsb_Export"
        Me.Tsp_Tools_Bars_Tsb_Export.Size = New System.Drawing.Size(51, 51)
        Me.Tsp_Tools_Bars_Tsb_Export.Text = "&Exporta"
        Me.Tsp_Tools_Bars_Tsb_Export.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tss_Separator1
        '
        Me.Tsp_Tools_Bars_Tss_Separator1.Name = "Tsp_Tools_Bars_Tss_Separator1"
        Me.Tsp_Tools_Bars_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Tools_Bars_Tsb_Close
        '
        Me.Tsp_Tools_Bars_Tsb_Close.Image = My.Resources.Resources.home32x32
        Me.Tsp_Tools_Bars_Tsb_Close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Close.Name = "Tsp_Tools_Bars_Tsb_Close"
        Me.Tsp_Tools_Bars_Tsb_Close.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Tools_Bars_Tsb_Close.Text = "&Fechar"
        Me.Tsp_Tools_Bars_Tsb_Close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Sts_Status_Bars
        '
        Me.Sts_Status_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Status_Bars_Tssl_Status})
        Me.Sts_Status_Bars.Location = New System.Drawing.Point(0, 495)
        Me.Sts_Status_Bars.Name = "Sts_Status_Bars"
        Me.Sts_Status_Bars.Size = New System.Drawing.Size(1001, 22)
        Me.Sts_Status_Bars.TabIndex = 3
        Me.Sts_Status_Bars.Text = "StatusStrip1"
        '
        'Sts_Status_Bars_Tssl_Status
        '
        Me.Sts_Status_Bars_Tssl_Status.Name = "Sts_Status_Bars_Tssl_Status"
        Me.Sts_Status_Bars_Tssl_Status.Size = New System.Drawing.Size(65, 17)
        Me.Sts_Status_Bars_Tssl_Status.Text = "0 Objeto(s)"
        '
        'Spc_Principal
        '
        Me.Spc_Principal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Spc_Principal.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.Spc_Principal.Location = New System.Drawing.Point(0, 54)
        Me.Spc_Principal.Name = "Spc_Principal"
        Me.Spc_Principal.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Spc_Principal.Panel1
        '
        Me.Spc_Principal.Panel1.Controls.Add(Me.Gbx_Filter)
        Me.Spc_Principal.Panel1.Controls.Add(Me.Gbx_Parameters)
        '
        'Spc_Principal.Panel2
        '
        Me.Spc_Principal.Panel2.Controls.Add(Me.Lvs_Erro)
        Me.Spc_Principal.Size = New System.Drawing.Size(1001, 441)
        Me.Spc_Principal.SplitterDistance = 86
        Me.Spc_Principal.TabIndex = 4
        '
        'Gbx_Filter
        '
        Me.Gbx_Filter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Filter.Controls.Add(Me.Cmb_Form)
        Me.Gbx_Filter.Controls.Add(Me.Lnl_Cmb_Form)
        Me.Gbx_Filter.Location = New System.Drawing.Point(194, 3)
        Me.Gbx_Filter.Name = "Gbx_Filter"
        Me.Gbx_Filter.Size = New System.Drawing.Size(795, 75)
        Me.Gbx_Filter.TabIndex = 6
        Me.Gbx_Filter.TabStop = False
        Me.Gbx_Filter.Text = "Filtro"
        '
        'Cmb_Form
        '
        Me.Cmb_Form.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Form.FormattingEnabled = True
        Me.Cmb_Form.Location = New System.Drawing.Point(68, 19)
        Me.Cmb_Form.Name = "Cmb_Form"
        Me.Cmb_Form.Size = New System.Drawing.Size(275, 23)
        Me.Cmb_Form.TabIndex = 1
        '
        'Lnl_Cmb_Form
        '
        Me.Lnl_Cmb_Form.AutoSize = True
        Me.Lnl_Cmb_Form.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lnl_Cmb_Form.Location = New System.Drawing.Point(29, 23)
        Me.Lnl_Cmb_Form.Name = "Lnl_Cmb_Form"
        Me.Lnl_Cmb_Form.Size = New System.Drawing.Size(38, 15)
        Me.Lnl_Cmb_Form.TabIndex = 0
        Me.Lnl_Cmb_Form.Text = "Form:"
        '
        'Gbx_Parameters
        '
        Me.Gbx_Parameters.Controls.Add(Me.Dtp_Filter_Finish)
        Me.Gbx_Parameters.Controls.Add(Me.Lbl_Dt_Finish)
        Me.Gbx_Parameters.Controls.Add(Me.Dtp_Filter_Start)
        Me.Gbx_Parameters.Controls.Add(Me.Lbl_Dt_Start)
        Me.Gbx_Parameters.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Gbx_Parameters.Location = New System.Drawing.Point(12, 3)
        Me.Gbx_Parameters.Name = "Gbx_Parameters"
        Me.Gbx_Parameters.Size = New System.Drawing.Size(176, 75)
        Me.Gbx_Parameters.TabIndex = 5
        Me.Gbx_Parameters.TabStop = False
        Me.Gbx_Parameters.Text = "Parâmetros"
        '
        'Dtp_Filter_Finish
        '
        Me.Dtp_Filter_Finish.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Filter_Finish.Location = New System.Drawing.Point(79, 45)
        Me.Dtp_Filter_Finish.Name = "Dtp_Filter_Finish"
        Me.Dtp_Filter_Finish.Size = New System.Drawing.Size(91, 23)
        Me.Dtp_Filter_Finish.TabIndex = 3
        '
        'Lbl_Dt_Finish
        '
        Me.Lbl_Dt_Finish.AutoSize = True
        Me.Lbl_Dt_Finish.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Dt_Finish.Location = New System.Drawing.Point(15, 49)
        Me.Lbl_Dt_Finish.Name = "Lbl_Dt_Finish"
        Me.Lbl_Dt_Finish.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_Dt_Finish.TabIndex = 2
        Me.Lbl_Dt_Finish.Text = "Data Final:"
        '
        'Dtp_Filter_Start
        '
        Me.Dtp_Filter_Start.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Filter_Start.Location = New System.Drawing.Point(79, 19)
        Me.Dtp_Filter_Start.Name = "Dtp_Filter_Start"
        Me.Dtp_Filter_Start.Size = New System.Drawing.Size(91, 23)
        Me.Dtp_Filter_Start.TabIndex = 1
        '
        'Lbl_Dt_Start
        '
        Me.Lbl_Dt_Start.AutoSize = True
        Me.Lbl_Dt_Start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Dt_Start.Location = New System.Drawing.Point(10, 23)
        Me.Lbl_Dt_Start.Name = "Lbl_Dt_Start"
        Me.Lbl_Dt_Start.Size = New System.Drawing.Size(68, 15)
        Me.Lbl_Dt_Start.TabIndex = 0
        Me.Lbl_Dt_Start.Text = "Data Inicial:"
        '
        'Lvs_Erro
        '
        Me.Lvs_Erro.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lvs_Erro.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Lvs_Erro_Chr_Data, Me.Lvs_Erro_Chr_Descricao, Me.Lvs_Erro_Chr_SQL, Me.Lvs_Erro_Chr_Form, Me.Lvs_Erro_Chr_Usuario, Me.Lvs_Erro_Chr_Nome_Usuario, Me.Lvs_Erro_Chr_Id, Me.Lvs_Erro_Chr_Nome_Computador, Me.Lvs_Erro_Chr_Mac_Address, Me.Lvs_Erro_Chr_Versao})
        Me.Lvs_Erro.FullRowSelect = True
        Me.Lvs_Erro.GridLines = True
        Me.Lvs_Erro.HideSelection = False
        Me.Lvs_Erro.Location = New System.Drawing.Point(3, 3)
        Me.Lvs_Erro.MultiSelect = False
        Me.Lvs_Erro.Name = "Lvs_Erro"
        Me.Lvs_Erro.Size = New System.Drawing.Size(995, 345)
        Me.Lvs_Erro.TabIndex = 10
        Me.Lvs_Erro.UseCompatibleStateImageBehavior = False
        Me.Lvs_Erro.View = System.Windows.Forms.View.Details
        '
        'Lvs_Erro_Chr_Data
        '
        Me.Lvs_Erro_Chr_Data.Text = "Data"
        Me.Lvs_Erro_Chr_Data.Width = 150
        '
        'Lvs_Erro_Chr_Descricao
        '
        Me.Lvs_Erro_Chr_Descricao.Text = "Descrição"
        Me.Lvs_Erro_Chr_Descricao.Width = 400
        '
        'Lvs_Erro_Chr_SQL
        '
        Me.Lvs_Erro_Chr_SQL.Text = "SQL"
        Me.Lvs_Erro_Chr_SQL.Width = 150
        '
        'Lvs_Erro_Chr_Form
        '
        Me.Lvs_Erro_Chr_Form.Text = "Form"
        Me.Lvs_Erro_Chr_Form.Width = 120
        '
        'Lvs_Erro_Chr_Usuario
        '
        Me.Lvs_Erro_Chr_Usuario.Text = "Usuário"
        '
        'Lvs_Erro_Chr_Nome_Usuario
        '
        Me.Lvs_Erro_Chr_Nome_Usuario.Text = "Nome Usuário"
        Me.Lvs_Erro_Chr_Nome_Usuario.Width = 120
        '
        'Lvs_Erro_Chr_Id
        '
        Me.Lvs_Erro_Chr_Id.Text = "id"
        Me.Lvs_Erro_Chr_Id.Width = 0
        '
        'Lvs_Erro_Chr_Nome_Computador
        '
        Me.Lvs_Erro_Chr_Nome_Computador.Text = "Nome do Computador"
        Me.Lvs_Erro_Chr_Nome_Computador.Width = 100
        '
        'Lvs_Erro_Chr_Mac_Address
        '
        Me.Lvs_Erro_Chr_Mac_Address.Text = "MAC-ADDRESS"
        Me.Lvs_Erro_Chr_Mac_Address.Width = 80
        '
        'Lvs_Erro_Chr_Versao
        '
        Me.Lvs_Erro_Chr_Versao.Text = "Versão"
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "01.png")
        Me.imgList.Images.SetKeyName(1, "02.png")
        '
        'Frm_Erros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 517)
        Me.Controls.Add(Me.Spc_Principal)
        Me.Controls.Add(Me.Sts_Status_Bars)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "Frm_Erros"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informações de Erros do Sistema"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Sts_Status_Bars.ResumeLayout(False)
        Me.Sts_Status_Bars.PerformLayout()
        Me.Spc_Principal.Panel1.ResumeLayout(False)
        Me.Spc_Principal.Panel2.ResumeLayout(False)
        CType(Me.Spc_Principal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spc_Principal.ResumeLayout(False)
        Me.Gbx_Filter.ResumeLayout(False)
        Me.Gbx_Filter.PerformLayout()
        Me.Gbx_Parameters.ResumeLayout(False)
        Me.Gbx_Parameters.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Search As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Export As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Sts_Status_Bars As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Status_Bars_Tssl_Status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Spc_Principal As System.Windows.Forms.SplitContainer
    Friend WithEvents Gbx_Filter As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_Form As System.Windows.Forms.ComboBox
    Friend WithEvents Lnl_Cmb_Form As System.Windows.Forms.Label
    Friend WithEvents Gbx_Parameters As System.Windows.Forms.GroupBox
    Friend WithEvents Dtp_Filter_Finish As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lbl_Dt_Finish As System.Windows.Forms.Label
    Friend WithEvents Dtp_Filter_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lbl_Dt_Start As System.Windows.Forms.Label
    Friend WithEvents Lvs_Erro As System.Windows.Forms.ListView
    Friend WithEvents Lvs_Erro_Chr_Data As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lvs_Erro_Chr_Descricao As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lvs_Erro_Chr_SQL As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lvs_Erro_Chr_Form As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lvs_Erro_Chr_Usuario As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lvs_Erro_Chr_Nome_Usuario As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lvs_Erro_Chr_Id As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lvs_Erro_Chr_Nome_Computador As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lvs_Erro_Chr_Mac_Address As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lvs_Erro_Chr_Versao As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
End Class
