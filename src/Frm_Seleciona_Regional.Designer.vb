<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Seleciona_Regional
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
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Seleciona_Regional))
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Select = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Close = New System.Windows.Forms.ToolStripButton()
        Me.Pnl_Company = New System.Windows.Forms.Panel()
        Me.Gbx_Company = New System.Windows.Forms.GroupBox()
        Me.Lsv_Company = New System.Windows.Forms.ListView()
        Me.imgListEmpresa = New System.Windows.Forms.ImageList(Me.components)
        Me.imgListRegional = New System.Windows.Forms.ImageList(Me.components)
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Pnl_Company.SuspendLayout()
        Me.Gbx_Company.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Select, Me.Tsp_Tools_Bars_Tsb_Close})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(521, 54)
        Me.Tsp_Tools_Bars.TabIndex = 2
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Select
        '
        Me.Tsp_Tools_Bars_Tsb_Select.AccessibleName = ""
        Me.Tsp_Tools_Bars_Tsb_Select.Image = Global.Falcon_Sys.My.Resources.Resources.accept32x32
        Me.Tsp_Tools_Bars_Tsb_Select.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Tsp_Tools_Bars_Tsb_Select.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Tools_Bars_Tsb_Select.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Select.Name = "Tsp_Tools_Bars_Tsb_Select"
        Me.Tsp_Tools_Bars_Tsb_Select.Size = New System.Drawing.Size(65, 51)
        Me.Tsp_Tools_Bars_Tsb_Select.Text = "&Selecionar"
        Me.Tsp_Tools_Bars_Tsb_Select.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tsp_Tools_Bars_Tsb_Select.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tsb_Close
        '
        Me.Tsp_Tools_Bars_Tsb_Close.Image = Global.Falcon_Sys.My.Resources.Resources.remove32x32
        Me.Tsp_Tools_Bars_Tsb_Close.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Tsp_Tools_Bars_Tsb_Close.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Tools_Bars_Tsb_Close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Close.Name = "Tsp_Tools_Bars_Tsb_Close"
        Me.Tsp_Tools_Bars_Tsb_Close.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Tools_Bars_Tsb_Close.Text = "&Fechar"
        Me.Tsp_Tools_Bars_Tsb_Close.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tsp_Tools_Bars_Tsb_Close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Pnl_Company
        '
        Me.Pnl_Company.Controls.Add(Me.Gbx_Company)
        Me.Pnl_Company.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Company.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Company.Name = "Pnl_Company"
        Me.Pnl_Company.Padding = New System.Windows.Forms.Padding(6)
        Me.Pnl_Company.Size = New System.Drawing.Size(521, 214)
        Me.Pnl_Company.TabIndex = 3
        '
        'Gbx_Company
        '
        Me.Gbx_Company.Controls.Add(Me.Lsv_Company)
        Me.Gbx_Company.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbx_Company.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Company.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Company.Name = "Gbx_Company"
        Me.Gbx_Company.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Company.Size = New System.Drawing.Size(509, 202)
        Me.Gbx_Company.TabIndex = 4
        Me.Gbx_Company.TabStop = False
        Me.Gbx_Company.Text = "Empresas"
        '
        'Lsv_Company
        '
        Me.Lsv_Company.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lsv_Company.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lsv_Company.HideSelection = False
        Me.Lsv_Company.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9})
        Me.Lsv_Company.LargeImageList = Me.imgListEmpresa
        Me.Lsv_Company.Location = New System.Drawing.Point(15, 19)
        Me.Lsv_Company.MultiSelect = False
        Me.Lsv_Company.Name = "Lsv_Company"
        Me.Lsv_Company.Size = New System.Drawing.Size(479, 176)
        Me.Lsv_Company.TabIndex = 2
        Me.Lsv_Company.UseCompatibleStateImageBehavior = False
        '
        'imgListEmpresa
        '
        Me.imgListEmpresa.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgListEmpresa.ImageSize = New System.Drawing.Size(48, 48)
        Me.imgListEmpresa.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgListRegional
        '
        Me.imgListRegional.ImageStream = CType(resources.GetObject("imgListRegional.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListRegional.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListRegional.Images.SetKeyName(0, "next.png")
        '
        'Frm_Seleciona_Regional
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 268)
        Me.Controls.Add(Me.Pnl_Company)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Seleciona_Regional"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleção de Empresa"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Pnl_Company.ResumeLayout(False)
        Me.Gbx_Company.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Select As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents Pnl_Company As System.Windows.Forms.Panel
    Friend WithEvents Gbx_Company As System.Windows.Forms.GroupBox
    Friend WithEvents Lsv_Company As System.Windows.Forms.ListView
    Friend WithEvents imgListEmpresa As System.Windows.Forms.ImageList
    Friend WithEvents imgListRegional As System.Windows.Forms.ImageList
End Class
