<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_DePara_Un_Transformador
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
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Charge = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Analyze = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Process = New System.Windows.Forms.ToolStripButton()
        Me.Pnl_From_To = New System.Windows.Forms.Panel()
        Me.Dwg_From_To = New System.Windows.Forms.DataGridView()
        Me.Pnl_Filter_Unit_Transformer = New System.Windows.Forms.Panel()
        Me.Txt_Filter_To_Cod_Installer = New System.Windows.Forms.TextBox()
        Me.Txt_Filter_Cod_Installer = New System.Windows.Forms.TextBox()
        Me.Pnl_Filter_Unit_Transformer_Labels = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Sts_Status_Bars = New System.Windows.Forms.StatusStrip()
        Me.Sts_Status_Bars_Tssp_Progress_Bars = New System.Windows.Forms.ToolStripProgressBar()
        Me.Sts_Status_Bars_Tssl_Percentage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Status_Bars_Tssl_Information = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Pnl_From_To.SuspendLayout()
        CType(Me.Dwg_From_To, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Filter_Unit_Transformer.SuspendLayout()
        Me.Pnl_Filter_Unit_Transformer_Labels.SuspendLayout()
        Me.Sts_Status_Bars.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ttp_TextoAjuda
        '
        Me.Ttp_TextoAjuda.AutoPopDelay = 5000
        Me.Ttp_TextoAjuda.InitialDelay = 1000
        Me.Ttp_TextoAjuda.ReshowDelay = 500
        Me.Ttp_TextoAjuda.ShowAlways = True
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Charge, Me.Tsp_Tools_Bars_Tsb_Closed, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Tools_Bars_Tsb_Analyze, Me.Tsp_Tools_Bars_Tss_Separator2, Me.Tsp_Tools_Bars_Tsb_Process})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(1018, 54)
        Me.Tsp_Tools_Bars.TabIndex = 0
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Charge
        '
        Me.Tsp_Tools_Bars_Tsb_Charge.Image = My.Resources.Resources.Refresh32x32
        Me.Tsp_Tools_Bars_Tsb_Charge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Charge.Name = "Tsp_Tools_Bars_Tsb_Charge"
        Me.Tsp_Tools_Bars_Tsb_Charge.Size = New System.Drawing.Size(56, 51)
        Me.Tsp_Tools_Bars_Tsb_Charge.Text = "&Carregar"
        Me.Tsp_Tools_Bars_Tsb_Charge.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        'Tsp_Tools_Bars_Tss_Separator1
        '
        Me.Tsp_Tools_Bars_Tss_Separator1.Name = "Tsp_Tools_Bars_Tss_Separator1"
        Me.Tsp_Tools_Bars_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Tools_Bars_Tsb_Analyze
        '
        Me.Tsp_Tools_Bars_Tsb_Analyze.Enabled = False
        Me.Tsp_Tools_Bars_Tsb_Analyze.Image = My.Resources.Resources.search32x32
        Me.Tsp_Tools_Bars_Tsb_Analyze.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Analyze.Name = "Tsp_Tools_Bars_Tsb_Analyze"
        Me.Tsp_Tools_Bars_Tsb_Analyze.Size = New System.Drawing.Size(53, 51)
        Me.Tsp_Tools_Bars_Tsb_Analyze.Text = "&Analisar"
        Me.Tsp_Tools_Bars_Tsb_Analyze.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tss_Separator2
        '
        Me.Tsp_Tools_Bars_Tss_Separator2.Name = "Tsp_Tools_Bars_Tss_Separator2"
        Me.Tsp_Tools_Bars_Tss_Separator2.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Tools_Bars_Tsb_Process
        '
        Me.Tsp_Tools_Bars_Tsb_Process.Enabled = False
        Me.Tsp_Tools_Bars_Tsb_Process.Image = My.Resources.Resources.process32x32
        Me.Tsp_Tools_Bars_Tsb_Process.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Process.Name = "Tsp_Tools_Bars_Tsb_Process"
        Me.Tsp_Tools_Bars_Tsb_Process.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Tools_Bars_Tsb_Process.Text = "&Processar"
        Me.Tsp_Tools_Bars_Tsb_Process.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Pnl_From_To
        '
        Me.Pnl_From_To.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl_From_To.Controls.Add(Me.Dwg_From_To)
        Me.Pnl_From_To.Controls.Add(Me.Pnl_Filter_Unit_Transformer)
        Me.Pnl_From_To.Location = New System.Drawing.Point(2, 57)
        Me.Pnl_From_To.Name = "Pnl_From_To"
        Me.Pnl_From_To.Padding = New System.Windows.Forms.Padding(6)
        Me.Pnl_From_To.Size = New System.Drawing.Size(1012, 479)
        Me.Pnl_From_To.TabIndex = 1
        '
        'Dwg_From_To
        '
        Me.Dwg_From_To.AllowUserToAddRows = False
        Me.Dwg_From_To.AllowUserToDeleteRows = False
        Me.Dwg_From_To.AllowUserToOrderColumns = True
        Me.Dwg_From_To.AllowUserToResizeRows = False
        Me.Dwg_From_To.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Dwg_From_To.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_From_To.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_From_To.EnableHeadersVisualStyles = False
        Me.Dwg_From_To.Location = New System.Drawing.Point(223, 6)
        Me.Dwg_From_To.MultiSelect = False
        Me.Dwg_From_To.Name = "Dwg_From_To"
        Me.Dwg_From_To.RowHeadersVisible = False
        Me.Dwg_From_To.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dwg_From_To.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dwg_From_To.ShowCellErrors = False
        Me.Dwg_From_To.ShowEditingIcon = False
        Me.Dwg_From_To.ShowRowErrors = False
        Me.Dwg_From_To.Size = New System.Drawing.Size(783, 467)
        Me.Dwg_From_To.TabIndex = 0
        '
        'Pnl_Filter_Unit_Transformer
        '
        Me.Pnl_Filter_Unit_Transformer.Controls.Add(Me.Txt_Filter_To_Cod_Installer)
        Me.Pnl_Filter_Unit_Transformer.Controls.Add(Me.Txt_Filter_Cod_Installer)
        Me.Pnl_Filter_Unit_Transformer.Controls.Add(Me.Pnl_Filter_Unit_Transformer_Labels)
        Me.Pnl_Filter_Unit_Transformer.Dock = System.Windows.Forms.DockStyle.Left
        Me.Pnl_Filter_Unit_Transformer.Location = New System.Drawing.Point(6, 6)
        Me.Pnl_Filter_Unit_Transformer.Name = "Pnl_Filter_Unit_Transformer"
        Me.Pnl_Filter_Unit_Transformer.Padding = New System.Windows.Forms.Padding(3)
        Me.Pnl_Filter_Unit_Transformer.Size = New System.Drawing.Size(217, 467)
        Me.Pnl_Filter_Unit_Transformer.TabIndex = 0
        '
        'Txt_Filter_To_Cod_Installer
        '
        Me.Txt_Filter_To_Cod_Installer.AcceptsReturn = True
        Me.Txt_Filter_To_Cod_Installer.Dock = System.Windows.Forms.DockStyle.Right
        Me.Txt_Filter_To_Cod_Installer.Location = New System.Drawing.Point(109, 22)
        Me.Txt_Filter_To_Cod_Installer.Multiline = True
        Me.Txt_Filter_To_Cod_Installer.Name = "Txt_Filter_To_Cod_Installer"
        Me.Txt_Filter_To_Cod_Installer.Size = New System.Drawing.Size(105, 442)
        Me.Txt_Filter_To_Cod_Installer.TabIndex = 2
        '
        'Txt_Filter_Cod_Installer
        '
        Me.Txt_Filter_Cod_Installer.AcceptsReturn = True
        Me.Txt_Filter_Cod_Installer.Dock = System.Windows.Forms.DockStyle.Left
        Me.Txt_Filter_Cod_Installer.Location = New System.Drawing.Point(3, 22)
        Me.Txt_Filter_Cod_Installer.Multiline = True
        Me.Txt_Filter_Cod_Installer.Name = "Txt_Filter_Cod_Installer"
        Me.Txt_Filter_Cod_Installer.Size = New System.Drawing.Size(105, 442)
        Me.Txt_Filter_Cod_Installer.TabIndex = 1
        '
        'Pnl_Filter_Unit_Transformer_Labels
        '
        Me.Pnl_Filter_Unit_Transformer_Labels.Controls.Add(Me.Label2)
        Me.Pnl_Filter_Unit_Transformer_Labels.Controls.Add(Me.Label1)
        Me.Pnl_Filter_Unit_Transformer_Labels.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pnl_Filter_Unit_Transformer_Labels.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_Filter_Unit_Transformer_Labels.Margin = New System.Windows.Forms.Padding(0)
        Me.Pnl_Filter_Unit_Transformer_Labels.Name = "Pnl_Filter_Unit_Transformer_Labels"
        Me.Pnl_Filter_Unit_Transformer_Labels.Size = New System.Drawing.Size(211, 19)
        Me.Pnl_Filter_Unit_Transformer_Labels.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(106, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Para:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "De:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sts_Status_Bars
        '
        Me.Sts_Status_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Status_Bars_Tssp_Progress_Bars, Me.Sts_Status_Bars_Tssl_Percentage, Me.Sts_Status_Bars_Tssl_Information})
        Me.Sts_Status_Bars.Location = New System.Drawing.Point(0, 536)
        Me.Sts_Status_Bars.Name = "Sts_Status_Bars"
        Me.Sts_Status_Bars.Size = New System.Drawing.Size(1018, 25)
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
        Me.Sts_Status_Bars_Tssl_Percentage.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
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
        Me.Sts_Status_Bars_Tssl_Information.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.Sts_Status_Bars_Tssl_Information.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Sts_Status_Bars_Tssl_Information.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Sts_Status_Bars_Tssl_Information.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.Sts_Status_Bars_Tssl_Information.Name = "Sts_Status_Bars_Tssl_Information"
        Me.Sts_Status_Bars_Tssl_Information.Size = New System.Drawing.Size(489, 20)
        Me.Sts_Status_Bars_Tssl_Information.Spring = True
        Me.Sts_Status_Bars_Tssl_Information.Text = "Processando"
        Me.Sts_Status_Bars_Tssl_Information.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_DePara_Un_Transformador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 561)
        Me.Controls.Add(Me.Sts_Status_Bars)
        Me.Controls.Add(Me.Pnl_From_To)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "Frm_DePara_Un_Transformador"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "De Para Unidade Transformador"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Pnl_From_To.ResumeLayout(False)
        CType(Me.Dwg_From_To, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Filter_Unit_Transformer.ResumeLayout(False)
        Me.Pnl_Filter_Unit_Transformer.PerformLayout()
        Me.Pnl_Filter_Unit_Transformer_Labels.ResumeLayout(False)
        Me.Sts_Status_Bars.ResumeLayout(False)
        Me.Sts_Status_Bars.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Charge As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Analyze As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Process As System.Windows.Forms.ToolStripButton
    Friend WithEvents Pnl_From_To As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Filter_Unit_Transformer As System.Windows.Forms.Panel
    Friend WithEvents Txt_Filter_Cod_Installer As System.Windows.Forms.TextBox
    Friend WithEvents Dwg_From_To As System.Windows.Forms.DataGridView
    Friend WithEvents Sts_Status_Bars As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Status_Bars_Tssp_Progress_Bars As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Sts_Status_Bars_Tssl_Percentage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Status_Bars_Tssl_Information As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Txt_Filter_To_Cod_Installer As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_Filter_Unit_Transformer_Labels As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
End Class
