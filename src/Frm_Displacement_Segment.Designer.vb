<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Displacement_Segment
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
        Me.components = New System.ComponentModel.Container()
        Me.Ttp_Text_Help = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Confirm = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Sts_Status_Bars = New System.Windows.Forms.StatusStrip()
        Me.Pnl_Manager = New System.Windows.Forms.Panel()
        Me.Btn_Sub = New System.Windows.Forms.Button()
        Me.Btn_Add = New System.Windows.Forms.Button()
        Me.Txt_S_Noy = New System.Windows.Forms.TextBox()
        Me.Txt_S_Nox = New System.Windows.Forms.TextBox()
        Me.Nud_Value = New System.Windows.Forms.NumericUpDown()
        Me.Txt_F_Noy = New System.Windows.Forms.TextBox()
        Me.Txt_F_Nox = New System.Windows.Forms.TextBox()
        Me.Lbl_Carga = New System.Windows.Forms.Label()
        Me.Lbl_Fonte = New System.Windows.Forms.Label()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Pnl_Manager.SuspendLayout()
        CType(Me.Nud_Value, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Confirm, Me.Tsp_Tools_Bars_Tsb_Closed})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(423, 54)
        Me.Tsp_Tools_Bars.TabIndex = 0
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Confirm
        '
        Me.Tsp_Tools_Bars_Tsb_Confirm.Image = My.Resources.Resources.accept32x32
        Me.Tsp_Tools_Bars_Tsb_Confirm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Confirm.Name = "Tsp_Tools_Bars_Tsb_Confirm"
        Me.Tsp_Tools_Bars_Tsb_Confirm.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Tools_Bars_Tsb_Confirm.Text = "&Confirma"
        Me.Tsp_Tools_Bars_Tsb_Confirm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Confirm.ToolTipText = "Salvar Comando"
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
        'Sts_Status_Bars
        '
        Me.Sts_Status_Bars.Location = New System.Drawing.Point(0, 127)
        Me.Sts_Status_Bars.Name = "Sts_Status_Bars"
        Me.Sts_Status_Bars.Size = New System.Drawing.Size(423, 22)
        Me.Sts_Status_Bars.TabIndex = 2
        Me.Sts_Status_Bars.Text = "StatusStrip1"
        '
        'Pnl_Manager
        '
        Me.Pnl_Manager.Controls.Add(Me.Btn_Sub)
        Me.Pnl_Manager.Controls.Add(Me.Btn_Add)
        Me.Pnl_Manager.Controls.Add(Me.Txt_S_Noy)
        Me.Pnl_Manager.Controls.Add(Me.Txt_S_Nox)
        Me.Pnl_Manager.Controls.Add(Me.Nud_Value)
        Me.Pnl_Manager.Controls.Add(Me.Txt_F_Noy)
        Me.Pnl_Manager.Controls.Add(Me.Txt_F_Nox)
        Me.Pnl_Manager.Controls.Add(Me.Lbl_Carga)
        Me.Pnl_Manager.Controls.Add(Me.Lbl_Fonte)
        Me.Pnl_Manager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Manager.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Manager.Name = "Pnl_Manager"
        Me.Pnl_Manager.Padding = New System.Windows.Forms.Padding(6)
        Me.Pnl_Manager.Size = New System.Drawing.Size(423, 73)
        Me.Pnl_Manager.TabIndex = 1
        '
        'Btn_Sub
        '
        Me.Btn_Sub.AutoSize = True
        Me.Btn_Sub.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Sub.Image = My.Resources.Resources.minus16x16
        Me.Btn_Sub.Location = New System.Drawing.Point(386, 39)
        Me.Btn_Sub.Name = "Btn_Sub"
        Me.Btn_Sub.Size = New System.Drawing.Size(22, 22)
        Me.Btn_Sub.TabIndex = 8
        Me.Btn_Sub.UseVisualStyleBackColor = True
        '
        'Btn_Add
        '
        Me.Btn_Add.AutoSize = True
        Me.Btn_Add.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Add.Image = My.Resources.Resources.more16x16
        Me.Btn_Add.Location = New System.Drawing.Point(309, 39)
        Me.Btn_Add.Name = "Btn_Add"
        Me.Btn_Add.Size = New System.Drawing.Size(22, 22)
        Me.Btn_Add.TabIndex = 7
        Me.Btn_Add.UseVisualStyleBackColor = True
        '
        'Txt_S_Noy
        '
        Me.Txt_S_Noy.Location = New System.Drawing.Point(194, 39)
        Me.Txt_S_Noy.Name = "Txt_S_Noy"
        Me.Txt_S_Noy.ReadOnly = True
        Me.Txt_S_Noy.Size = New System.Drawing.Size(100, 23)
        Me.Txt_S_Noy.TabIndex = 5
        Me.Txt_S_Noy.TabStop = False
        Me.Txt_S_Noy.Tag = "14;3"
        '
        'Txt_S_Nox
        '
        Me.Txt_S_Nox.Location = New System.Drawing.Point(88, 39)
        Me.Txt_S_Nox.Name = "Txt_S_Nox"
        Me.Txt_S_Nox.ReadOnly = True
        Me.Txt_S_Nox.Size = New System.Drawing.Size(100, 23)
        Me.Txt_S_Nox.TabIndex = 4
        Me.Txt_S_Nox.TabStop = False
        Me.Txt_S_Nox.Tag = "14;3"
        '
        'Nud_Value
        '
        Me.Nud_Value.DecimalPlaces = 3
        Me.Nud_Value.Increment = New Decimal(New Integer() {10, 0, 0, 196608})
        Me.Nud_Value.Location = New System.Drawing.Point(309, 10)
        Me.Nud_Value.Name = "Nud_Value"
        Me.Nud_Value.Size = New System.Drawing.Size(99, 23)
        Me.Nud_Value.TabIndex = 6
        Me.Nud_Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Nud_Value.ThousandsSeparator = True
        Me.Nud_Value.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.Nud_Value.Value = New Decimal(New Integer() {50, 0, 0, 196608})
        '
        'Txt_F_Noy
        '
        Me.Txt_F_Noy.Location = New System.Drawing.Point(194, 10)
        Me.Txt_F_Noy.Name = "Txt_F_Noy"
        Me.Txt_F_Noy.ReadOnly = True
        Me.Txt_F_Noy.Size = New System.Drawing.Size(100, 23)
        Me.Txt_F_Noy.TabIndex = 2
        Me.Txt_F_Noy.TabStop = False
        Me.Txt_F_Noy.Tag = "14;3"
        '
        'Txt_F_Nox
        '
        Me.Txt_F_Nox.Location = New System.Drawing.Point(88, 10)
        Me.Txt_F_Nox.Name = "Txt_F_Nox"
        Me.Txt_F_Nox.ReadOnly = True
        Me.Txt_F_Nox.Size = New System.Drawing.Size(100, 23)
        Me.Txt_F_Nox.TabIndex = 1
        Me.Txt_F_Nox.TabStop = False
        Me.Txt_F_Nox.Tag = "14;3"
        '
        'Lbl_Carga
        '
        Me.Lbl_Carga.AutoSize = True
        Me.Lbl_Carga.Location = New System.Drawing.Point(12, 43)
        Me.Lbl_Carga.Name = "Lbl_Carga"
        Me.Lbl_Carga.Size = New System.Drawing.Size(64, 15)
        Me.Lbl_Carga.TabIndex = 3
        Me.Lbl_Carga.Text = "Carga(x,y):"
        '
        'Lbl_Fonte
        '
        Me.Lbl_Fonte.AutoSize = True
        Me.Lbl_Fonte.Location = New System.Drawing.Point(12, 14)
        Me.Lbl_Fonte.Name = "Lbl_Fonte"
        Me.Lbl_Fonte.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_Fonte.TabIndex = 0
        Me.Lbl_Fonte.Text = "Fonte(x,y):"
        '
        'Frm_Displacement_Segment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 149)
        Me.Controls.Add(Me.Pnl_Manager)
        Me.Controls.Add(Me.Sts_Status_Bars)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Displacement_Segment"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deslocamento"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Pnl_Manager.ResumeLayout(False)
        Me.Pnl_Manager.PerformLayout()
        CType(Me.Nud_Value, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ttp_Text_Help As System.Windows.Forms.ToolTip
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Confirm As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sts_Status_Bars As System.Windows.Forms.StatusStrip
    Friend WithEvents Pnl_Manager As System.Windows.Forms.Panel
    Friend WithEvents Txt_F_Noy As System.Windows.Forms.TextBox
    Friend WithEvents Txt_F_Nox As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Carga As System.Windows.Forms.Label
    Friend WithEvents Lbl_Fonte As System.Windows.Forms.Label
    Friend WithEvents Txt_S_Noy As System.Windows.Forms.TextBox
    Friend WithEvents Txt_S_Nox As System.Windows.Forms.TextBox
    Friend WithEvents Nud_Value As System.Windows.Forms.NumericUpDown
    Friend WithEvents Btn_Sub As System.Windows.Forms.Button
    Friend WithEvents Btn_Add As System.Windows.Forms.Button
End Class
