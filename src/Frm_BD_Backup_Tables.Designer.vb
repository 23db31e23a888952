<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BD_Backup_Tables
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
        Me.Lst_Tables = New System.Windows.Forms.ListView()
        Me.Lst_Tables_Coh_Table = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lst_Tables_Coh_Description = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Pnl_Tables = New System.Windows.Forms.Panel()
        Me.Fbd_Explorar = New System.Windows.Forms.FolderBrowserDialog()
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_BackUp = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Close = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Explorer = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsl_Path = New System.Windows.Forms.ToolStripLabel()
        Me.Tsp_Tools_Bars_Tst_Path = New System.Windows.Forms.ToolStripTextBox()
        Me.Pnl_Tables.SuspendLayout
        Me.Tsp_Tools_Bars.SuspendLayout
        Me.SuspendLayout
        '
        'Lst_Tables
        '
        Me.Lst_Tables.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.Lst_Tables.CheckBoxes = true
        Me.Lst_Tables.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Lst_Tables_Coh_Table, Me.Lst_Tables_Coh_Description})
        Me.Lst_Tables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lst_Tables.FullRowSelect = true
        Me.Lst_Tables.GridLines = true
        Me.Lst_Tables.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.Lst_Tables.HideSelection = false
        Me.Lst_Tables.LabelWrap = false
        Me.Lst_Tables.Location = New System.Drawing.Point(4, 4)
        Me.Lst_Tables.Name = "Lst_Tables"
        Me.Lst_Tables.ShowGroups = false
        Me.Lst_Tables.Size = New System.Drawing.Size(776, 499)
        Me.Lst_Tables.TabIndex = 2
        Me.Lst_Tables.UseCompatibleStateImageBehavior = false
        Me.Lst_Tables.View = System.Windows.Forms.View.Details
        '
        'Lst_Tables_Coh_Table
        '
        Me.Lst_Tables_Coh_Table.Text = "Tabela"
        Me.Lst_Tables_Coh_Table.Width = 250
        '
        'Lst_Tables_Coh_Description
        '
        Me.Lst_Tables_Coh_Description.Text = "Descritivo"
        Me.Lst_Tables_Coh_Description.Width = 800
        '
        'Pnl_Tables
        '
        Me.Pnl_Tables.Controls.Add(Me.Lst_Tables)
        Me.Pnl_Tables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Tables.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Tables.Name = "Pnl_Tables"
        Me.Pnl_Tables.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl_Tables.Size = New System.Drawing.Size(784, 507)
        Me.Pnl_Tables.TabIndex = 3
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_BackUp, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Tools_Bars_Tsb_Close, Me.Tsp_Tools_Bars_Tsb_Explorer, Me.Tsp_Tools_Bars_Tsl_Path, Me.Tsp_Tools_Bars_Tst_Path})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(784, 54)
        Me.Tsp_Tools_Bars.TabIndex = 4
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_BackUp
        '
        Me.Tsp_Tools_Bars_Tsb_BackUp.Enabled = false
        Me.Tsp_Tools_Bars_Tsb_BackUp.Image = My.Resources.Resources.database32x32
        Me.Tsp_Tools_Bars_Tsb_BackUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_BackUp.Name = "Tsp_Tools_Bars_Tsb_BackUp"
        Me.Tsp_Tools_Bars_Tsb_BackUp.Size = New System.Drawing.Size(56, 51)
        Me.Tsp_Tools_Bars_Tsb_BackUp.Text = "&Back-Up"
        Me.Tsp_Tools_Bars_Tsb_BackUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tss_Separator1
        '
        Me.Tsp_Tools_Bars_Tss_Separator1.Name = "Tsp_Tools_Bars_Tss_Separator1"
        Me.Tsp_Tools_Bars_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Tools_Bars_Tsb_Close
        '
        Me.Tsp_Tools_Bars_Tsb_Close.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Tools_Bars_Tsb_Close.Image = My.Resources.Resources.home32x32
        Me.Tsp_Tools_Bars_Tsb_Close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Close.Name = "Tsp_Tools_Bars_Tsb_Close"
        Me.Tsp_Tools_Bars_Tsb_Close.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Tools_Bars_Tsb_Close.Text = "&Fechar"
        Me.Tsp_Tools_Bars_Tsb_Close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tsb_Explorer
        '
        Me.Tsp_Tools_Bars_Tsb_Explorer.Image = My.Resources.Resources.folder32x32
        Me.Tsp_Tools_Bars_Tsb_Explorer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Explorer.Name = "Tsp_Tools_Bars_Tsb_Explorer"
        Me.Tsp_Tools_Bars_Tsb_Explorer.Size = New System.Drawing.Size(54, 51)
        Me.Tsp_Tools_Bars_Tsb_Explorer.Text = "&Explorar"
        Me.Tsp_Tools_Bars_Tsb_Explorer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tsl_Path
        '
        Me.Tsp_Tools_Bars_Tsl_Path.Name = "Tsp_Tools_Bars_Tsl_Path"
        Me.Tsp_Tools_Bars_Tsl_Path.Size = New System.Drawing.Size(118, 51)
        Me.Tsp_Tools_Bars_Tsl_Path.Text = "Caminho do Backup:"
        '
        'Tsp_Tools_Bars_Tst_Path
        '
        Me.Tsp_Tools_Bars_Tst_Path.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tsp_Tools_Bars_Tst_Path.Name = "Tsp_Tools_Bars_Tst_Path"
        Me.Tsp_Tools_Bars_Tst_Path.Size = New System.Drawing.Size(470, 54)
        '
        'Frm_BD_Backup_Tables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Pnl_Tables)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "Frm_BD_Backup_Tables"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup-Up das Tabelas"
        Me.Pnl_Tables.ResumeLayout(false)
        Me.Tsp_Tools_Bars.ResumeLayout(false)
        Me.Tsp_Tools_Bars.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Lst_Tables As System.Windows.Forms.ListView
    Friend WithEvents Lst_Tables_Coh_Table As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lst_Tables_Coh_Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents Pnl_Tables As System.Windows.Forms.Panel
    Friend WithEvents Fbd_Explorar As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_BackUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Explorer As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsl_Path As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Tsp_Tools_Bars_Tst_Path As System.Windows.Forms.ToolStripTextBox
End Class
