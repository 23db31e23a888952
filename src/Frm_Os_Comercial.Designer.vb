<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Os_Comercial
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Search = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Material_Requisition = New System.Windows.Forms.ToolStripButton()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Cms_Filtros = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Sts_Status_Bars = New System.Windows.Forms.StatusStrip()
        Me.Sts_Status_Bars_Tssl_Row_Find = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Status_Bars_Tssl_Rows_Count = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Dwg_Os_Fatd = New System.Windows.Forms.DataGridView()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Sts_Status_Bars.SuspendLayout()
        CType(Me.Dwg_Os_Fatd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Search, Me.Tsp_Tools_Bars_Tsb_Closed, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Tools_Bars_Tsb_Material_Requisition})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(933, 54)
        Me.Tsp_Tools_Bars.TabIndex = 0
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
        Me.Tsp_Tools_Bars_Tsb_Search.ToolTipText = "Pesquissar (Alt + P ou F9)"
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
        'Tsp_Tools_Bars_Tsb_Material_Requisition
        '
        Me.Tsp_Tools_Bars_Tsb_Material_Requisition.Image = My.Resources.Resources.note_edit32x32
        Me.Tsp_Tools_Bars_Tsb_Material_Requisition.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Material_Requisition.Name = "Tsp_Tools_Bars_Tsb_Material_Requisition"
        Me.Tsp_Tools_Bars_Tsb_Material_Requisition.Size = New System.Drawing.Size(79, 51)
        Me.Tsp_Tools_Bars_Tsb_Material_Requisition.Text = "&Req.Materais"
        Me.Tsp_Tools_Bars_Tsb_Material_Requisition.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Material_Requisition.ToolTipText = "Pesquissar (Alt + P ou F9)"
        '
        'Ttp_TextoAjuda
        '
        Me.Ttp_TextoAjuda.AutoPopDelay = 5000
        Me.Ttp_TextoAjuda.InitialDelay = 1000
        Me.Ttp_TextoAjuda.ReshowDelay = 500
        Me.Ttp_TextoAjuda.ShowAlways = True
        '
        'Cms_Filtros
        '
        Me.Cms_Filtros.Name = "Cms_Filtros"
        Me.Cms_Filtros.ShowImageMargin = False
        Me.Cms_Filtros.Size = New System.Drawing.Size(36, 4)
        Me.Cms_Filtros.Text = "Filtros"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cms_Filtros, "Filtros")
        '
        'Sts_Status_Bars
        '
        Me.Sts_Status_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Status_Bars_Tssl_Row_Find, Me.Sts_Status_Bars_Tssl_Rows_Count})
        Me.Sts_Status_Bars.Location = New System.Drawing.Point(0, 482)
        Me.Sts_Status_Bars.Name = "Sts_Status_Bars"
        Me.Sts_Status_Bars.Size = New System.Drawing.Size(933, 22)
        Me.Sts_Status_Bars.TabIndex = 2
        Me.Sts_Status_Bars.Text = "StatusStrip1"
        '
        'Sts_Status_Bars_Tssl_Row_Find
        '
        Me.Sts_Status_Bars_Tssl_Row_Find.Name = "Sts_Status_Bars_Tssl_Row_Find"
        Me.Sts_Status_Bars_Tssl_Row_Find.Size = New System.Drawing.Size(127, 17)
        Me.Sts_Status_Bars_Tssl_Row_Find.Text = "Registros Encontrados:"
        '
        'Sts_Status_Bars_Tssl_Rows_Count
        '
        Me.Sts_Status_Bars_Tssl_Rows_Count.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Status_Bars_Tssl_Rows_Count.Name = "Sts_Status_Bars_Tssl_Rows_Count"
        Me.Sts_Status_Bars_Tssl_Rows_Count.Size = New System.Drawing.Size(0, 17)
        '
        'Dwg_Os_Fatd
        '
        Me.Dwg_Os_Fatd.AllowUserToAddRows = False
        Me.Dwg_Os_Fatd.AllowUserToDeleteRows = False
        Me.Dwg_Os_Fatd.AllowUserToOrderColumns = True
        Me.Dwg_Os_Fatd.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Os_Fatd.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.Dwg_Os_Fatd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dwg_Os_Fatd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Dwg_Os_Fatd.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Os_Fatd.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Dwg_Os_Fatd.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Os_Fatd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Dwg_Os_Fatd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Os_Fatd.EnableHeadersVisualStyles = False
        Me.Dwg_Os_Fatd.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_Os_Fatd.Location = New System.Drawing.Point(9, 54)
        Me.Dwg_Os_Fatd.Margin = New System.Windows.Forms.Padding(0)
        Me.Dwg_Os_Fatd.Name = "Dwg_Os_Fatd"
        Me.Dwg_Os_Fatd.ReadOnly = True
        Me.Dwg_Os_Fatd.RowHeadersVisible = False
        Me.Dwg_Os_Fatd.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dwg_Os_Fatd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dwg_Os_Fatd.ShowCellToolTips = False
        Me.Dwg_Os_Fatd.Size = New System.Drawing.Size(915, 428)
        Me.Dwg_Os_Fatd.TabIndex = 0
        '
        'Frm_Os_Comercial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(933, 504)
        Me.Controls.Add(Me.Dwg_Os_Fatd)
        Me.Controls.Add(Me.Sts_Status_Bars)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "Frm_Os_Comercial"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "O.S. Comercial"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Sts_Status_Bars.ResumeLayout(False)
        Me.Sts_Status_Bars.PerformLayout()
        CType(Me.Dwg_Os_Fatd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Search As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Sts_Status_Bars As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Status_Bars_Tssl_Row_Find As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Status_Bars_Tssl_Rows_Count As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents Dwg_Os_Fatd As System.Windows.Forms.DataGridView
    Friend WithEvents Cms_Filtros As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Material_Requisition As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
End Class
