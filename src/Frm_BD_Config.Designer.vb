<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BD_Config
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
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Pnl_Connection = New System.Windows.Forms.Panel()
        Me.Cmb_Profile = New System.Windows.Forms.ComboBox()
        Me.Lbl_Profile = New System.Windows.Forms.Label()
        Me.Pnl_Information = New System.Windows.Forms.Panel()
        Me.Gbx_Information = New System.Windows.Forms.GroupBox()
        Me.Txt_Host_Name_IP = New System.Windows.Forms.TextBox()
        Me.Lbl_Port = New System.Windows.Forms.Label()
        Me.Lbl_Host_Name_IP = New System.Windows.Forms.Label()
        Me.Txt_Port = New System.Windows.Forms.TextBox()
        Me.Tsp_Tools_Bars_Aux = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_New = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Save = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Rename = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Delete = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Aux_Tsb_Cancel = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Aux_Tsb_Confirm = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Pnl_Connection.SuspendLayout()
        Me.Pnl_Information.SuspendLayout()
        Me.Gbx_Information.SuspendLayout()
        Me.Tsp_Tools_Bars_Aux.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.BackColor = System.Drawing.SystemColors.Control
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_New, Me.Tsp_Tools_Bars_Tsb_Save, Me.Tsp_Tools_Bars_Tsb_Rename, Me.Tsp_Tools_Bars_Tsb_Delete})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Padding = New System.Windows.Forms.Padding(0)
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(432, 54)
        Me.Tsp_Tools_Bars.TabIndex = 0
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Pnl_Connection
        '
        Me.Pnl_Connection.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_Connection.Controls.Add(Me.Cmb_Profile)
        Me.Pnl_Connection.Controls.Add(Me.Lbl_Profile)
        Me.Pnl_Connection.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pnl_Connection.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Connection.Name = "Pnl_Connection"
        Me.Pnl_Connection.Size = New System.Drawing.Size(432, 37)
        Me.Pnl_Connection.TabIndex = 1
        '
        'Cmb_Profile
        '
        Me.Cmb_Profile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Profile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Profile.FormattingEnabled = True
        Me.Cmb_Profile.Location = New System.Drawing.Point(114, 8)
        Me.Cmb_Profile.Name = "Cmb_Profile"
        Me.Cmb_Profile.Size = New System.Drawing.Size(306, 23)
        Me.Cmb_Profile.Sorted = True
        Me.Cmb_Profile.TabIndex = 1
        '
        'Lbl_Profile
        '
        Me.Lbl_Profile.AutoSize = True
        Me.Lbl_Profile.Location = New System.Drawing.Point(12, 11)
        Me.Lbl_Profile.Name = "Lbl_Profile"
        Me.Lbl_Profile.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_Profile.TabIndex = 0
        Me.Lbl_Profile.Text = "Conexões Salvas:"
        '
        'Pnl_Information
        '
        Me.Pnl_Information.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_Information.Controls.Add(Me.Gbx_Information)
        Me.Pnl_Information.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Information.Location = New System.Drawing.Point(0, 91)
        Me.Pnl_Information.Name = "Pnl_Information"
        Me.Pnl_Information.Padding = New System.Windows.Forms.Padding(6)
        Me.Pnl_Information.Size = New System.Drawing.Size(432, 91)
        Me.Pnl_Information.TabIndex = 2
        '
        'Gbx_Information
        '
        Me.Gbx_Information.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Information.Controls.Add(Me.Txt_Host_Name_IP)
        Me.Gbx_Information.Controls.Add(Me.Lbl_Port)
        Me.Gbx_Information.Controls.Add(Me.Lbl_Host_Name_IP)
        Me.Gbx_Information.Controls.Add(Me.Txt_Port)
        Me.Gbx_Information.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Information.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Information.Name = "Gbx_Information"
        Me.Gbx_Information.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Information.Size = New System.Drawing.Size(420, 79)
        Me.Gbx_Information.TabIndex = 0
        Me.Gbx_Information.TabStop = False
        Me.Gbx_Information.Text = "Dados Necessários"
        '
        'Txt_Host_Name_IP
        '
        Me.Txt_Host_Name_IP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Host_Name_IP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Host_Name_IP.Location = New System.Drawing.Point(115, 17)
        Me.Txt_Host_Name_IP.Name = "Txt_Host_Name_IP"
        Me.Txt_Host_Name_IP.Size = New System.Drawing.Size(299, 23)
        Me.Txt_Host_Name_IP.TabIndex = 1
        '
        'Lbl_Port
        '
        Me.Lbl_Port.AutoSize = True
        Me.Lbl_Port.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Port.Location = New System.Drawing.Point(18, 49)
        Me.Lbl_Port.Name = "Lbl_Port"
        Me.Lbl_Port.Size = New System.Drawing.Size(38, 15)
        Me.Lbl_Port.TabIndex = 2
        Me.Lbl_Port.Text = "Porta:"
        '
        'Lbl_Host_Name_IP
        '
        Me.Lbl_Host_Name_IP.AutoSize = True
        Me.Lbl_Host_Name_IP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Host_Name_IP.Location = New System.Drawing.Point(18, 20)
        Me.Lbl_Host_Name_IP.Name = "Lbl_Host_Name_IP"
        Me.Lbl_Host_Name_IP.Size = New System.Drawing.Size(91, 15)
        Me.Lbl_Host_Name_IP.TabIndex = 0
        Me.Lbl_Host_Name_IP.Text = "Host Name / IP:"
        '
        'Txt_Port
        '
        Me.Txt_Port.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Port.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Port.Location = New System.Drawing.Point(115, 46)
        Me.Txt_Port.Name = "Txt_Port"
        Me.Txt_Port.Size = New System.Drawing.Size(299, 23)
        Me.Txt_Port.TabIndex = 3
        '
        'Tsp_Tools_Bars_Aux
        '
        Me.Tsp_Tools_Bars_Aux.BackColor = System.Drawing.SystemColors.Control
        Me.Tsp_Tools_Bars_Aux.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Tsp_Tools_Bars_Aux.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars_Aux.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars_Aux.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Aux_Tsb_Cancel, Me.Tsp_Tools_Bars_Aux_Tsb_Confirm})
        Me.Tsp_Tools_Bars_Aux.Location = New System.Drawing.Point(0, 182)
        Me.Tsp_Tools_Bars_Aux.Name = "Tsp_Tools_Bars_Aux"
        Me.Tsp_Tools_Bars_Aux.Padding = New System.Windows.Forms.Padding(0)
        Me.Tsp_Tools_Bars_Aux.Size = New System.Drawing.Size(432, 54)
        Me.Tsp_Tools_Bars_Aux.TabIndex = 3
        Me.Tsp_Tools_Bars_Aux.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_New
        '
        Me.Tsp_Tools_Bars_Tsb_New.Image = My.Resources.Resources.add32x32
        Me.Tsp_Tools_Bars_Tsb_New.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_New.Name = "Tsp_Tools_Bars_Tsb_New"
        Me.Tsp_Tools_Bars_Tsb_New.Size = New System.Drawing.Size(39, 51)
        Me.Tsp_Tools_Bars_Tsb_New.Text = "&Nova"
        Me.Tsp_Tools_Bars_Tsb_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tsb_Save
        '
        Me.Tsp_Tools_Bars_Tsb_Save.Image = My.Resources.Resources.accept32x32
        Me.Tsp_Tools_Bars_Tsb_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Save.Name = "Tsp_Tools_Bars_Tsb_Save"
        Me.Tsp_Tools_Bars_Tsb_Save.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Tools_Bars_Tsb_Save.Text = "&Salvar"
        Me.Tsp_Tools_Bars_Tsb_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tsb_Rename
        '
        Me.Tsp_Tools_Bars_Tsb_Rename.Image = My.Resources.Resources.page_edit32x32
        Me.Tsp_Tools_Bars_Tsb_Rename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Rename.Name = "Tsp_Tools_Bars_Tsb_Rename"
        Me.Tsp_Tools_Bars_Tsb_Rename.Size = New System.Drawing.Size(65, 51)
        Me.Tsp_Tools_Bars_Tsb_Rename.Text = "&Renomear"
        Me.Tsp_Tools_Bars_Tsb_Rename.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tsb_Delete
        '
        Me.Tsp_Tools_Bars_Tsb_Delete.Image = My.Resources.Resources.remove32x32
        Me.Tsp_Tools_Bars_Tsb_Delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Delete.Name = "Tsp_Tools_Bars_Tsb_Delete"
        Me.Tsp_Tools_Bars_Tsb_Delete.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Tools_Bars_Tsb_Delete.Text = "&Excluir"
        Me.Tsp_Tools_Bars_Tsb_Delete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Aux_Tsb_Cancel
        '
        Me.Tsp_Tools_Bars_Aux_Tsb_Cancel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Tools_Bars_Aux_Tsb_Cancel.Image = My.Resources.Resources.remove32x32
        Me.Tsp_Tools_Bars_Aux_Tsb_Cancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Aux_Tsb_Cancel.Name = "Tsp_Tools_Bars_Aux_Tsb_Cancel"
        Me.Tsp_Tools_Bars_Aux_Tsb_Cancel.Size = New System.Drawing.Size(57, 51)
        Me.Tsp_Tools_Bars_Aux_Tsb_Cancel.Text = "C&ancelar"
        Me.Tsp_Tools_Bars_Aux_Tsb_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Aux_Tsb_Confirm
        '
        Me.Tsp_Tools_Bars_Aux_Tsb_Confirm.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Tools_Bars_Aux_Tsb_Confirm.Image = My.Resources.Resources.accept32x32
        Me.Tsp_Tools_Bars_Aux_Tsb_Confirm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Aux_Tsb_Confirm.Name = "Tsp_Tools_Bars_Aux_Tsb_Confirm"
        Me.Tsp_Tools_Bars_Aux_Tsb_Confirm.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Tools_Bars_Aux_Tsb_Confirm.Text = "&Confirma"
        Me.Tsp_Tools_Bars_Aux_Tsb_Confirm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Frm_BD_Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 236)
        Me.Controls.Add(Me.Pnl_Information)
        Me.Controls.Add(Me.Pnl_Connection)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Controls.Add(Me.Tsp_Tools_Bars_Aux)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_BD_Config"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Gerenciador de Conexões"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Pnl_Connection.ResumeLayout(False)
        Me.Pnl_Connection.PerformLayout()
        Me.Pnl_Information.ResumeLayout(False)
        Me.Gbx_Information.ResumeLayout(False)
        Me.Gbx_Information.PerformLayout()
        Me.Tsp_Tools_Bars_Aux.ResumeLayout(False)
        Me.Tsp_Tools_Bars_Aux.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_New As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Rename As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents Pnl_Connection As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Information As System.Windows.Forms.Panel
    Friend WithEvents Cmb_Profile As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Profile As System.Windows.Forms.Label
    Friend WithEvents Gbx_Information As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Host_Name_IP As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Port As System.Windows.Forms.Label
    Friend WithEvents Lbl_Host_Name_IP As System.Windows.Forms.Label
    Friend WithEvents Txt_Port As System.Windows.Forms.TextBox
    Friend WithEvents Tsp_Tools_Bars_Aux As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Aux_Tsb_Confirm As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Aux_Tsb_Cancel As System.Windows.Forms.ToolStripButton
End Class
