<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Segmento_Condutor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Save = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Displacement = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Divide = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Join = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Filter = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Sts_Status_Bars = New System.Windows.Forms.StatusStrip()
        Me.Sts_Status_Bars_Tssl_Information = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Pnl_Manager = New System.Windows.Forms.Panel()
        Me.Txt_Id = New System.Windows.Forms.TextBox()
        Me.Txt_F_Nox = New System.Windows.Forms.TextBox()
        Me.Txt_F_Noy = New System.Windows.Forms.TextBox()
        Me.Txt_S_Nox = New System.Windows.Forms.TextBox()
        Me.Txt_S_Noy = New System.Windows.Forms.TextBox()
        Me.Lbl_Id = New System.Windows.Forms.Label()
        Me.Lbl_Fonte = New System.Windows.Forms.Label()
        Me.Lbl_Carga = New System.Windows.Forms.Label()
        Me.Dwg_Segmento = New System.Windows.Forms.DataGridView()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Sts_Status_Bars.SuspendLayout()
        Me.Pnl_Manager.SuspendLayout()
        CType(Me.Dwg_Segmento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Save, Me.Tsp_Tools_Bars_Tsb_Displacement, Me.Tsp_Tools_Bars_Tsb_Divide, Me.Tsp_Tools_Bars_Tsb_Join, Me.Tsp_Tools_Bars_Tsb_Filter, Me.Tsp_Tools_Bars_Tsb_Closed})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(704, 54)
        Me.Tsp_Tools_Bars.TabIndex = 0
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Save
        '
        Me.Tsp_Tools_Bars_Tsb_Save.Image = My.Resources.Resources.note_edit32x32
        Me.Tsp_Tools_Bars_Tsb_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Save.Name = "Tsp_Tools_Bars_Tsb_Save"
        Me.Tsp_Tools_Bars_Tsb_Save.Size = New System.Drawing.Size(56, 51)
        Me.Tsp_Tools_Bars_Tsb_Save.Text = "&Salvar"
        Me.Tsp_Tools_Bars_Tsb_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Save.ToolTipText = "Grava as coordenadas do segmento"
        '
        'Tsp_Tools_Bars_Tsb_Displacement
        '
        Me.Tsp_Tools_Bars_Tsb_Displacement.Image = My.Resources.Resources.seta_left_right_16x16
        Me.Tsp_Tools_Bars_Tsb_Displacement.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Displacement.Name = "Tsp_Tools_Bars_Tsb_Displacement"
        Me.Tsp_Tools_Bars_Tsb_Displacement.Size = New System.Drawing.Size(56, 51)
        Me.Tsp_Tools_Bars_Tsb_Displacement.Text = "&Deslocar"
        Me.Tsp_Tools_Bars_Tsb_Displacement.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Displacement.ToolTipText = "Desloca as coordenadas do segmento"
        '
        'Tsp_Tools_Bars_Tsb_Divide
        '
        Me.Tsp_Tools_Bars_Tsb_Divide.Image = My.Resources.Resources.remove32x32
        Me.Tsp_Tools_Bars_Tsb_Divide.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Divide.Name = "Tsp_Tools_Bars_Tsb_Divide"
        Me.Tsp_Tools_Bars_Tsb_Divide.Size = New System.Drawing.Size(56, 51)
        Me.Tsp_Tools_Bars_Tsb_Divide.Text = "D&ividir"
        Me.Tsp_Tools_Bars_Tsb_Divide.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Divide.ToolTipText = "Divide o segmento num ponto notável"
        '
        'Tsp_Tools_Bars_Tsb_Join
        '
        Me.Tsp_Tools_Bars_Tsb_Join.Image = My.Resources.Resources.add32x32
        Me.Tsp_Tools_Bars_Tsb_Join.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Join.Name = "Tsp_Tools_Bars_Tsb_Join"
        Me.Tsp_Tools_Bars_Tsb_Join.Size = New System.Drawing.Size(56, 51)
        Me.Tsp_Tools_Bars_Tsb_Join.Text = "&Juntar"
        Me.Tsp_Tools_Bars_Tsb_Join.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Join.ToolTipText = "Junta os segmentos selecionados"
        '
        'Tsp_Tools_Bars_Tsb_Filter
        '
        Me.Tsp_Tools_Bars_Tsb_Filter.Image = My.Resources.Resources.search32x32
        Me.Tsp_Tools_Bars_Tsb_Filter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Filter.Name = "Tsp_Tools_Bars_Tsb_Filter"
        Me.Tsp_Tools_Bars_Tsb_Filter.Size = New System.Drawing.Size(56, 51)
        Me.Tsp_Tools_Bars_Tsb_Filter.Text = "F&iltrar"
        Me.Tsp_Tools_Bars_Tsb_Filter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Filter.ToolTipText = "Filtra os segmentos pelo faseamento"
        '
        'Tsp_Tools_Bars_Tsb_Closed
        '
        Me.Tsp_Tools_Bars_Tsb_Closed.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Tools_Bars_Tsb_Closed.Image = My.Resources.Resources.home32x32
        Me.Tsp_Tools_Bars_Tsb_Closed.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Closed.Name = "Tsp_Tools_Bars_Tsb_Closed"
        Me.Tsp_Tools_Bars_Tsb_Closed.Size = New System.Drawing.Size(56, 51)
        Me.Tsp_Tools_Bars_Tsb_Closed.Text = "&Fechar"
        Me.Tsp_Tools_Bars_Tsb_Closed.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Sts_Status_Bars
        '
        Me.Sts_Status_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Status_Bars_Tssl_Information})
        Me.Sts_Status_Bars.Location = New System.Drawing.Point(0, 419)
        Me.Sts_Status_Bars.Name = "Sts_Status_Bars"
        Me.Sts_Status_Bars.Size = New System.Drawing.Size(704, 22)
        Me.Sts_Status_Bars.TabIndex = 3
        Me.Sts_Status_Bars.Text = "StatusStrip1"
        '
        'Sts_Status_Bars_Tssl_Information
        '
        Me.Sts_Status_Bars_Tssl_Information.Name = "Sts_Status_Bars_Tssl_Information"
        Me.Sts_Status_Bars_Tssl_Information.Size = New System.Drawing.Size(0, 17)
        '
        'Pnl_Manager
        '
        Me.Pnl_Manager.Controls.Add(Me.Lbl_Id)
        Me.Pnl_Manager.Controls.Add(Me.Lbl_Fonte)
        Me.Pnl_Manager.Controls.Add(Me.Lbl_Carga)
        Me.Pnl_Manager.Controls.Add(Me.Txt_Id)
        Me.Pnl_Manager.Controls.Add(Me.Txt_F_Nox)
        Me.Pnl_Manager.Controls.Add(Me.Txt_F_Noy)
        Me.Pnl_Manager.Controls.Add(Me.Txt_S_Nox)
        Me.Pnl_Manager.Controls.Add(Me.Txt_S_Noy)
        Me.Pnl_Manager.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pnl_Manager.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Manager.Name = "Pnl_Manager"
        Me.Pnl_Manager.Size = New System.Drawing.Size(704, 40)
        Me.Pnl_Manager.TabIndex = 1
        '
        'Lbl_Id
        '
        Me.Lbl_Id.AutoSize = True
        Me.Lbl_Id.Location = New System.Drawing.Point(12, 12)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.TabIndex = 0
        Me.Lbl_Id.Text = "Código:"
        '
        'Lbl_Fonte
        '
        Me.Lbl_Fonte.AutoSize = True
        Me.Lbl_Fonte.Location = New System.Drawing.Point(150, 12)
        Me.Lbl_Fonte.Name = "Lbl_Fonte"
        Me.Lbl_Fonte.TabIndex = 1
        Me.Lbl_Fonte.Text = "Fonte(x,y):"
        '
        'Lbl_Carga
        '
        Me.Lbl_Carga.AutoSize = True
        Me.Lbl_Carga.Location = New System.Drawing.Point(420, 12)
        Me.Lbl_Carga.Name = "Lbl_Carga"
        Me.Lbl_Carga.TabIndex = 2
        Me.Lbl_Carga.Text = "Carga(x,y):"
        '
        'Txt_Id
        '
        Me.Txt_Id.Location = New System.Drawing.Point(62, 9)
        Me.Txt_Id.Name = "Txt_Id"
        Me.Txt_Id.ReadOnly = True
        Me.Txt_Id.Size = New System.Drawing.Size(80, 23)
        Me.Txt_Id.TabIndex = 3
        Me.Txt_Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_F_Nox
        '
        Me.Txt_F_Nox.Location = New System.Drawing.Point(222, 9)
        Me.Txt_F_Nox.Name = "Txt_F_Nox"
        Me.Txt_F_Nox.Size = New System.Drawing.Size(95, 23)
        Me.Txt_F_Nox.TabIndex = 4
        Me.Txt_F_Nox.Tag = "14;3"
        Me.Txt_F_Nox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_F_Noy
        '
        Me.Txt_F_Noy.Location = New System.Drawing.Point(322, 9)
        Me.Txt_F_Noy.Name = "Txt_F_Noy"
        Me.Txt_F_Noy.Size = New System.Drawing.Size(95, 23)
        Me.Txt_F_Noy.TabIndex = 5
        Me.Txt_F_Noy.Tag = "14;3"
        Me.Txt_F_Noy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_S_Nox
        '
        Me.Txt_S_Nox.Location = New System.Drawing.Point(492, 9)
        Me.Txt_S_Nox.Name = "Txt_S_Nox"
        Me.Txt_S_Nox.Size = New System.Drawing.Size(95, 23)
        Me.Txt_S_Nox.TabIndex = 6
        Me.Txt_S_Nox.Tag = "14;3"
        Me.Txt_S_Nox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_S_Noy
        '
        Me.Txt_S_Noy.Location = New System.Drawing.Point(592, 9)
        Me.Txt_S_Noy.Name = "Txt_S_Noy"
        Me.Txt_S_Noy.Size = New System.Drawing.Size(95, 23)
        Me.Txt_S_Noy.TabIndex = 7
        Me.Txt_S_Noy.Tag = "14;3"
        Me.Txt_S_Noy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Dwg_Segmento
        '
        Me.Dwg_Segmento.AllowUserToAddRows = False
        Me.Dwg_Segmento.AllowUserToDeleteRows = False
        Me.Dwg_Segmento.AllowUserToResizeRows = False
        Me.Dwg_Segmento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Segmento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Segmento.Location = New System.Drawing.Point(0, 94)
        Me.Dwg_Segmento.Name = "Dwg_Segmento"
        Me.Dwg_Segmento.ReadOnly = True
        Me.Dwg_Segmento.RowHeadersVisible = False
        Me.Dwg_Segmento.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Segmento.Size = New System.Drawing.Size(704, 325)
        Me.Dwg_Segmento.TabIndex = 2
        '
        'Frm_Segmento_Condutor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 441)
        Me.Controls.Add(Me.Dwg_Segmento)
        Me.Controls.Add(Me.Pnl_Manager)
        Me.Controls.Add(Me.Sts_Status_Bars)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Frm_Segmento_Condutor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Segmento Condutor"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Sts_Status_Bars.ResumeLayout(False)
        Me.Sts_Status_Bars.PerformLayout()
        Me.Pnl_Manager.ResumeLayout(False)
        Me.Pnl_Manager.PerformLayout()
        CType(Me.Dwg_Segmento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Displacement As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Divide As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Join As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Filter As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sts_Status_Bars As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Status_Bars_Tssl_Information As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Pnl_Manager As System.Windows.Forms.Panel
    Friend WithEvents Txt_Id As System.Windows.Forms.TextBox
    Friend WithEvents Txt_F_Nox As System.Windows.Forms.TextBox
    Friend WithEvents Txt_F_Noy As System.Windows.Forms.TextBox
    Friend WithEvents Txt_S_Nox As System.Windows.Forms.TextBox
    Friend WithEvents Txt_S_Noy As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id As System.Windows.Forms.Label
    Friend WithEvents Lbl_Fonte As System.Windows.Forms.Label
    Friend WithEvents Lbl_Carga As System.Windows.Forms.Label
    Friend WithEvents Dwg_Segmento As System.Windows.Forms.DataGridView
End Class
