<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Filters_Result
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
        Me.Pnl_Dadoss = New System.Windows.Forms.Panel()
        Me.Dwg_Filtres = New System.Windows.Forms.DataGridView()
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Confirm = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Cancel = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Select = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Select_Tsb_All_Checked = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Eq_Regulador_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked = New System.Windows.Forms.ToolStripButton()
        Me.Pnl_Dadoss.SuspendLayout()
        CType(Me.Dwg_Filtres, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Tsp_Tools_Bars_Select.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pnl_Dadoss
        '
        Me.Pnl_Dadoss.Controls.Add(Me.Dwg_Filtres)
        Me.Pnl_Dadoss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Dadoss.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Dadoss.Name = "Pnl_Dadoss"
        Me.Pnl_Dadoss.Padding = New System.Windows.Forms.Padding(3)
        Me.Pnl_Dadoss.Size = New System.Drawing.Size(629, 386)
        Me.Pnl_Dadoss.TabIndex = 0
        '
        'Dwg_Filtres
        '
        Me.Dwg_Filtres.AllowUserToAddRows = False
        Me.Dwg_Filtres.AllowUserToDeleteRows = False
        Me.Dwg_Filtres.AllowUserToResizeRows = False
        Me.Dwg_Filtres.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Filtres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Filtres.EnableHeadersVisualStyles = False
        Me.Dwg_Filtres.Location = New System.Drawing.Point(3, 3)
        Me.Dwg_Filtres.Name = "Dwg_Filtres"
        Me.Dwg_Filtres.ReadOnly = True
        Me.Dwg_Filtres.RowHeadersVisible = False
        Me.Dwg_Filtres.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Filtres.ShowCellErrors = False
        Me.Dwg_Filtres.ShowCellToolTips = False
        Me.Dwg_Filtres.ShowEditingIcon = False
        Me.Dwg_Filtres.ShowRowErrors = False
        Me.Dwg_Filtres.Size = New System.Drawing.Size(623, 380)
        Me.Dwg_Filtres.TabIndex = 2
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Confirm, Me.Tsp_Tools_Bars_Tsb_Cancel})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(629, 54)
        Me.Tsp_Tools_Bars.TabIndex = 2
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Confirm
        '
        Me.Tsp_Tools_Bars_Tsb_Confirm.Image = My.Resources.Resources.accept32x32
        Me.Tsp_Tools_Bars_Tsb_Confirm.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Tools_Bars_Tsb_Confirm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Confirm.Name = "Tsp_Tools_Bars_Tsb_Confirm"
        Me.Tsp_Tools_Bars_Tsb_Confirm.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Tools_Bars_Tsb_Confirm.Text = "C&onfirma"
        Me.Tsp_Tools_Bars_Tsb_Confirm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tsb_Cancel
        '
        Me.Tsp_Tools_Bars_Tsb_Cancel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Tools_Bars_Tsb_Cancel.Image = My.Resources.Resources.remove32x32
        Me.Tsp_Tools_Bars_Tsb_Cancel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Tools_Bars_Tsb_Cancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Cancel.Name = "Tsp_Tools_Bars_Tsb_Cancel"
        Me.Tsp_Tools_Bars_Tsb_Cancel.Size = New System.Drawing.Size(57, 51)
        Me.Tsp_Tools_Bars_Tsb_Cancel.Text = "&Cancelar"
        Me.Tsp_Tools_Bars_Tsb_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Select
        '
        Me.Tsp_Tools_Bars_Select.BackColor = System.Drawing.SystemColors.Control
        Me.Tsp_Tools_Bars_Select.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Tsp_Tools_Bars_Select.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars_Select.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Select_Tsb_All_Checked, Me.Tsp_Eq_Regulador_Tss_Separator2, Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked})
        Me.Tsp_Tools_Bars_Select.Location = New System.Drawing.Point(0, 440)
        Me.Tsp_Tools_Bars_Select.Name = "Tsp_Tools_Bars_Select"
        Me.Tsp_Tools_Bars_Select.Size = New System.Drawing.Size(629, 25)
        Me.Tsp_Tools_Bars_Select.TabIndex = 3
        Me.Tsp_Tools_Bars_Select.Text = "Barra de Opções Unidade Transformador"
        '
        'Tsp_Tools_Bars_Select_Tsb_All_Checked
        '
        Me.Tsp_Tools_Bars_Select_Tsb_All_Checked.Image = My.Resources.Resources.Checked16x16
        Me.Tsp_Tools_Bars_Select_Tsb_All_Checked.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Tsp_Tools_Bars_Select_Tsb_All_Checked.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Tools_Bars_Select_Tsb_All_Checked.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Select_Tsb_All_Checked.Name = "Tsp_Tools_Bars_Select_Tsb_All_Checked"
        Me.Tsp_Tools_Bars_Select_Tsb_All_Checked.Size = New System.Drawing.Size(110, 22)
        Me.Tsp_Tools_Bars_Select_Tsb_All_Checked.Text = "Selecionar todos"
        Me.Tsp_Tools_Bars_Select_Tsb_All_Checked.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Tsp_Tools_Bars_Select_Tsb_All_Checked.ToolTipText = "Urbanos"
        '
        'Tsp_Eq_Regulador_Tss_Separator2
        '
        Me.Tsp_Eq_Regulador_Tss_Separator2.Name = "Tsp_Eq_Regulador_Tss_Separator2"
        Me.Tsp_Eq_Regulador_Tss_Separator2.Size = New System.Drawing.Size(6, 25)
        '
        'Tsp_Tools_Bars_Select_Tsb_All_Unchecked
        '
        Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked.Image = My.Resources.Resources.Unchecked16x16
        Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked.Name = "Tsp_Tools_Bars_Select_Tsb_All_Unchecked"
        Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked.Size = New System.Drawing.Size(128, 22)
        Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked.Text = "Desselecionar todos"
        Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Tsp_Tools_Bars_Select_Tsb_All_Unchecked.ToolTipText = "Distribuidora"
        '
        'Frm_Filters_Result
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 465)
        Me.Controls.Add(Me.Pnl_Dadoss)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Controls.Add(Me.Tsp_Tools_Bars_Select)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Frm_Filters_Result"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filtros"
        Me.Pnl_Dadoss.ResumeLayout(False)
        CType(Me.Dwg_Filtres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Tsp_Tools_Bars_Select.ResumeLayout(False)
        Me.Tsp_Tools_Bars_Select.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pnl_Dadoss As System.Windows.Forms.Panel
    Friend WithEvents Dwg_Filtres As System.Windows.Forms.DataGridView
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Confirm As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Cancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Select As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Select_Tsb_All_Checked As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Eq_Regulador_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Select_Tsb_All_Unchecked As System.Windows.Forms.ToolStripButton
End Class
