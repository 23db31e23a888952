<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Config_Proxy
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
        Me.Tsp_Tools_Bars_Tsb_Save = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Close = New System.Windows.Forms.ToolStripButton()
        Me.Pnl_Information = New System.Windows.Forms.Panel()
        Me.Gbx_Information = New System.Windows.Forms.GroupBox()
        Me.Chk_Activate_Proxy = New System.Windows.Forms.CheckBox()
        Me.Txt_Password = New System.Windows.Forms.TextBox()
        Me.Lbl_Password = New System.Windows.Forms.Label()
        Me.Txt_User_Name = New System.Windows.Forms.TextBox()
        Me.Lbl_User_Name = New System.Windows.Forms.Label()
        Me.Txt_Port = New System.Windows.Forms.TextBox()
        Me.Lbl_Port = New System.Windows.Forms.Label()
        Me.Txt_Host_Name = New System.Windows.Forms.TextBox()
        Me.Lbl_Address = New System.Windows.Forms.Label()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Pnl_Information.SuspendLayout()
        Me.Gbx_Information.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Save, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Tools_Bars_Tsb_Close})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(385, 54)
        Me.Tsp_Tools_Bars.TabIndex = 0
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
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
        'Tsp_Tools_Bars_Tss_Separator1
        '
        Me.Tsp_Tools_Bars_Tss_Separator1.Name = "Tsp_Tools_Bars_Tss_Separator1"
        Me.Tsp_Tools_Bars_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Tools_Bars_Tsb_Close
        '
        Me.Tsp_Tools_Bars_Tsb_Close.Image = My.Resources.Resources.home32x32
        Me.Tsp_Tools_Bars_Tsb_Close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Close.Name = "Tsp_Tools_Bars_Tsb_Close"
        Me.Tsp_Tools_Bars_Tsb_Close.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Tools_Bars_Tsb_Close.Text = "&Fechar"
        Me.Tsp_Tools_Bars_Tsb_Close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Pnl_Information
        '
        Me.Pnl_Information.Controls.Add(Me.Gbx_Information)
        Me.Pnl_Information.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Information.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Information.Name = "Pnl_Information"
        Me.Pnl_Information.Padding = New System.Windows.Forms.Padding(6)
        Me.Pnl_Information.Size = New System.Drawing.Size(385, 128)
        Me.Pnl_Information.TabIndex = 1
        '
        'Gbx_Information
        '
        Me.Gbx_Information.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Information.Controls.Add(Me.Chk_Activate_Proxy)
        Me.Gbx_Information.Controls.Add(Me.Txt_Password)
        Me.Gbx_Information.Controls.Add(Me.Lbl_Password)
        Me.Gbx_Information.Controls.Add(Me.Txt_User_Name)
        Me.Gbx_Information.Controls.Add(Me.Lbl_User_Name)
        Me.Gbx_Information.Controls.Add(Me.Txt_Port)
        Me.Gbx_Information.Controls.Add(Me.Lbl_Port)
        Me.Gbx_Information.Controls.Add(Me.Txt_Host_Name)
        Me.Gbx_Information.Controls.Add(Me.Lbl_Address)
        Me.Gbx_Information.Location = New System.Drawing.Point(12, 8)
        Me.Gbx_Information.Name = "Gbx_Information"
        Me.Gbx_Information.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Information.Size = New System.Drawing.Size(361, 113)
        Me.Gbx_Information.TabIndex = 0
        Me.Gbx_Information.TabStop = False
        Me.Gbx_Information.Text = " "
        '
        'Chk_Activate_Proxy
        '
        Me.Chk_Activate_Proxy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_Activate_Proxy.AutoSize = True
        Me.Chk_Activate_Proxy.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Activate_Proxy.Location = New System.Drawing.Point(9, 1)
        Me.Chk_Activate_Proxy.Name = "Chk_Activate_Proxy"
        Me.Chk_Activate_Proxy.Size = New System.Drawing.Size(95, 19)
        Me.Chk_Activate_Proxy.TabIndex = 0
        Me.Chk_Activate_Proxy.Text = "Ativar Proxy"
        Me.Chk_Activate_Proxy.UseVisualStyleBackColor = True
        '
        'Txt_Password
        '
        Me.Txt_Password.Location = New System.Drawing.Point(83, 80)
        Me.Txt_Password.Name = "Txt_Password"
        Me.Txt_Password.Size = New System.Drawing.Size(260, 23)
        Me.Txt_Password.TabIndex = 8
        Me.Txt_Password.UseSystemPasswordChar = True
        '
        'Lbl_Password
        '
        Me.Lbl_Password.AutoSize = True
        Me.Lbl_Password.Location = New System.Drawing.Point(35, 83)
        Me.Lbl_Password.Name = "Lbl_Password"
        Me.Lbl_Password.Size = New System.Drawing.Size(42, 15)
        Me.Lbl_Password.TabIndex = 7
        Me.Lbl_Password.Text = "Senha:"
        '
        'Txt_User_Name
        '
        Me.Txt_User_Name.Location = New System.Drawing.Point(83, 51)
        Me.Txt_User_Name.Name = "Txt_User_Name"
        Me.Txt_User_Name.Size = New System.Drawing.Size(260, 23)
        Me.Txt_User_Name.TabIndex = 6
        '
        'Lbl_User_Name
        '
        Me.Lbl_User_Name.AutoSize = True
        Me.Lbl_User_Name.Location = New System.Drawing.Point(27, 54)
        Me.Lbl_User_Name.Name = "Lbl_User_Name"
        Me.Lbl_User_Name.Size = New System.Drawing.Size(50, 15)
        Me.Lbl_User_Name.TabIndex = 5
        Me.Lbl_User_Name.Text = "Usuário:"
        '
        'Txt_Port
        '
        Me.Txt_Port.Location = New System.Drawing.Point(293, 22)
        Me.Txt_Port.Name = "Txt_Port"
        Me.Txt_Port.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Port.TabIndex = 4
        '
        'Lbl_Port
        '
        Me.Lbl_Port.AutoSize = True
        Me.Lbl_Port.Location = New System.Drawing.Point(249, 25)
        Me.Lbl_Port.Name = "Lbl_Port"
        Me.Lbl_Port.Size = New System.Drawing.Size(38, 15)
        Me.Lbl_Port.TabIndex = 3
        Me.Lbl_Port.Text = "Porta:"
        '
        'Txt_Host_Name
        '
        Me.Txt_Host_Name.Location = New System.Drawing.Point(83, 22)
        Me.Txt_Host_Name.Name = "Txt_Host_Name"
        Me.Txt_Host_Name.Size = New System.Drawing.Size(150, 23)
        Me.Txt_Host_Name.TabIndex = 2
        '
        'Lbl_Address
        '
        Me.Lbl_Address.AutoSize = True
        Me.Lbl_Address.Location = New System.Drawing.Point(18, 25)
        Me.Lbl_Address.Name = "Lbl_Address"
        Me.Lbl_Address.Size = New System.Drawing.Size(59, 15)
        Me.Lbl_Address.TabIndex = 1
        Me.Lbl_Address.Text = "Endereço:"
        '
        'Frm_Config_Proxy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 182)
        Me.Controls.Add(Me.Pnl_Information)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Config_Proxy"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurações de Proxy"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Pnl_Information.ResumeLayout(False)
        Me.Gbx_Information.ResumeLayout(False)
        Me.Gbx_Information.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Tools_Bars As ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Save As ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Close As ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As ToolStripSeparator
    Friend WithEvents Pnl_Information As Panel
    Friend WithEvents Gbx_Information As GroupBox
    Friend WithEvents Txt_Password As TextBox
    Friend WithEvents Lbl_Password As Label
    Friend WithEvents Txt_User_Name As TextBox
    Friend WithEvents Lbl_User_Name As Label
    Friend WithEvents Txt_Port As TextBox
    Friend WithEvents Lbl_Port As Label
    Friend WithEvents Txt_Host_Name As TextBox
    Friend WithEvents Lbl_Address As Label
    Friend WithEvents Chk_Activate_Proxy As CheckBox
End Class
