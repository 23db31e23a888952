<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Valid_Technical_Opinion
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Ttp_Text_Help = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Charge = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Analyze = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Process = New System.Windows.Forms.ToolStripButton()
        Me.Sts_Status_Bars = New System.Windows.Forms.StatusStrip()
        Me.Sts_Status_Bars_Tssp_Progress_Bars = New System.Windows.Forms.ToolStripProgressBar()
        Me.Sts_Status_Bars_Tssl_Percentage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Status_Bars_Tssl_Information = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Dwg_Tables_Dmv = New System.Windows.Forms.DataGridView()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Sts_Status_Bars.SuspendLayout()
        CType(Me.Dwg_Tables_Dmv, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Charge, Me.Tsp_Tools_Bars_Tsb_Closed, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Tools_Bars_Tsb_Analyze, Me.Tsp_Tools_Bars_Tss_Separator2, Me.Tsp_Tools_Bars_Tsb_Process})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(784, 54)
        Me.Tsp_Tools_Bars.TabIndex = 1
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Charge
        '
        Me.Tsp_Tools_Bars_Tsb_Charge.Image = My.Resources.Refresh32x32
        Me.Tsp_Tools_Bars_Tsb_Charge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Charge.Name = "Tsp_Tools_Bars_Tsb_Charge"
        Me.Tsp_Tools_Bars_Tsb_Charge.Size = New System.Drawing.Size(56, 51)
        Me.Tsp_Tools_Bars_Tsb_Charge.Text = "&Carregar"
        Me.Tsp_Tools_Bars_Tsb_Charge.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tsb_Closed
        '
        Me.Tsp_Tools_Bars_Tsb_Closed.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Tools_Bars_Tsb_Closed.Image = My.Resources.home32x32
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
        Me.Tsp_Tools_Bars_Tsb_Analyze.Image = My.Resources.search32x32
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
        Me.Tsp_Tools_Bars_Tsb_Process.Image = My.Resources.process32x32
        Me.Tsp_Tools_Bars_Tsb_Process.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Process.Name = "Tsp_Tools_Bars_Tsb_Process"
        Me.Tsp_Tools_Bars_Tsb_Process.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Tools_Bars_Tsb_Process.Text = "&Processar"
        Me.Tsp_Tools_Bars_Tsb_Process.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Sts_Status_Bars
        '
        Me.Sts_Status_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Status_Bars_Tssp_Progress_Bars, Me.Sts_Status_Bars_Tssl_Percentage, Me.Sts_Status_Bars_Tssl_Information})
        Me.Sts_Status_Bars.Location = New System.Drawing.Point(0, 536)
        Me.Sts_Status_Bars.Name = "Sts_Status_Bars"
        Me.Sts_Status_Bars.Size = New System.Drawing.Size(784, 25)
        Me.Sts_Status_Bars.TabIndex = 3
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
        Me.Sts_Status_Bars_Tssl_Information.Size = New System.Drawing.Size(255, 20)
        Me.Sts_Status_Bars_Tssl_Information.Spring = True
        Me.Sts_Status_Bars_Tssl_Information.Text = "Processando"
        Me.Sts_Status_Bars_Tssl_Information.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Dwg_Tables_Dmv
        '
        Me.Dwg_Tables_Dmv.AllowUserToAddRows = False
        Me.Dwg_Tables_Dmv.AllowUserToDeleteRows = False
        Me.Dwg_Tables_Dmv.AllowUserToOrderColumns = True
        Me.Dwg_Tables_Dmv.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Tables_Dmv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dwg_Tables_Dmv.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Dwg_Tables_Dmv.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Tables_Dmv.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Tables_Dmv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dwg_Tables_Dmv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Tables_Dmv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Tables_Dmv.EnableHeadersVisualStyles = False
        Me.Dwg_Tables_Dmv.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_Tables_Dmv.Location = New System.Drawing.Point(0, 54)
        Me.Dwg_Tables_Dmv.Margin = New System.Windows.Forms.Padding(0)
        Me.Dwg_Tables_Dmv.Name = "Dwg_Tables_Dmv"
        Me.Dwg_Tables_Dmv.ReadOnly = True
        Me.Dwg_Tables_Dmv.RowHeadersVisible = False
        Me.Dwg_Tables_Dmv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dwg_Tables_Dmv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dwg_Tables_Dmv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Tables_Dmv.ShowCellErrors = False
        Me.Dwg_Tables_Dmv.ShowEditingIcon = False
        Me.Dwg_Tables_Dmv.ShowRowErrors = False
        Me.Dwg_Tables_Dmv.Size = New System.Drawing.Size(784, 482)
        Me.Dwg_Tables_Dmv.TabIndex = 4
        '
        'Frm_Valid_Technical_Opinion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Dwg_Tables_Dmv)
        Me.Controls.Add(Me.Sts_Status_Bars)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "Frm_Valid_Technical_Opinion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Validação do Laudo Técnico"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Sts_Status_Bars.ResumeLayout(False)
        Me.Sts_Status_Bars.PerformLayout()
        CType(Me.Dwg_Tables_Dmv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ttp_Text_Help As System.Windows.Forms.ToolTip
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Charge As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Analyze As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Process As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sts_Status_Bars As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Status_Bars_Tssp_Progress_Bars As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Sts_Status_Bars_Tssl_Percentage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Status_Bars_Tssl_Information As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Dwg_Tables_Dmv As System.Windows.Forms.DataGridView
End Class
