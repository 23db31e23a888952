<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BD_Restore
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
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Restore = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Close = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Explorer = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsl_Path = New System.Windows.Forms.ToolStripLabel()
        Me.Tsp_Tools_Bars_Tst_Path = New System.Windows.Forms.ToolStripTextBox()
        Me.Ofd_Path_File = New System.Windows.Forms.OpenFileDialog()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Restore, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Tools_Bars_Tsb_Close, Me.Tsp_Tools_Bars_Tsb_Explorer, Me.Tsp_Tools_Bars_Tsl_Path, Me.Tsp_Tools_Bars_Tst_Path})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(784, 54)
        Me.Tsp_Tools_Bars.TabIndex = 0
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Restore
        '
        Me.Tsp_Tools_Bars_Tsb_Restore.Enabled = False
        Me.Tsp_Tools_Bars_Tsb_Restore.Image = My.Resources.Resources.database32x32
        Me.Tsp_Tools_Bars_Tsb_Restore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Restore.Name = "Tsp_Tools_Bars_Tsb_Restore"
        Me.Tsp_Tools_Bars_Tsb_Restore.Size = New System.Drawing.Size(60, 51)
        Me.Tsp_Tools_Bars_Tsb_Restore.Text = "&Restaurar"
        Me.Tsp_Tools_Bars_Tsb_Restore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        'Ofd_Path_File
        '
        Me.Ofd_Path_File.Filter = "Structured Query Language Data|*.sql"
        '
        'Frm_BD_Restore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 58)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_BD_Restore"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restaurar Back-Up do Bando de Dados"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Restore As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Explorer As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsl_Path As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Tsp_Tools_Bars_Tst_Path As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Ofd_Path_File As System.Windows.Forms.OpenFileDialog
End Class
