<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Cadastro_Permissao_Menu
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
        Me.Tsp_Tools_Bars_Tsb_New = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Save = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Exclude = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Search = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Close = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkExpandirTudo = New System.Windows.Forms.CheckBox()
        Me.chkSelecionarTodos = New System.Windows.Forms.CheckBox()
        Me.tvPermissoes = New System.Windows.Forms.TreeView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_New, Me.Tsp_Tools_Bars_Tsb_Save, Me.Tsp_Tools_Bars_Tsb_Exclude, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Tools_Bars_Tsb_Search, Me.Tsp_Tools_Bars_Tss_Separator2, Me.Tsp_Tools_Bars_Tsb_Close})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(484, 54)
        Me.Tsp_Tools_Bars.TabIndex = 3
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_New
        '
        Me.Tsp_Tools_Bars_Tsb_New.Image = My.Resources.Resources.add32x32
        Me.Tsp_Tools_Bars_Tsb_New.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_New.Name = "Tsp_Tools_Bars_Tsb_New"
        Me.Tsp_Tools_Bars_Tsb_New.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Tools_Bars_Tsb_New.Text = "&Novo"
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
        'Tsp_Tools_Bars_Tsb_Exclude
        '
        Me.Tsp_Tools_Bars_Tsb_Exclude.Image = My.Resources.Resources.remove32x32
        Me.Tsp_Tools_Bars_Tsb_Exclude.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Exclude.Name = "Tsp_Tools_Bars_Tsb_Exclude"
        Me.Tsp_Tools_Bars_Tsb_Exclude.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Tools_Bars_Tsb_Exclude.Text = "&Excluir"
        Me.Tsp_Tools_Bars_Tsb_Exclude.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tss_Separator1
        '
        Me.Tsp_Tools_Bars_Tss_Separator1.Name = "Tsp_Tools_Bars_Tss_Separator1"
        Me.Tsp_Tools_Bars_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Tools_Bars_Tsb_Search
        '
        Me.Tsp_Tools_Bars_Tsb_Search.Image = My.Resources.Resources.search32x32
        Me.Tsp_Tools_Bars_Tsb_Search.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Search.Name = "Tsp_Tools_Bars_Tsb_Search"
        Me.Tsp_Tools_Bars_Tsb_Search.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Tools_Bars_Tsb_Search.Text = "&Pesquisar"
        Me.Tsp_Tools_Bars_Tsb_Search.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tss_Separator2
        '
        Me.Tsp_Tools_Bars_Tss_Separator2.Name = "Tsp_Tools_Bars_Tss_Separator2"
        Me.Tsp_Tools_Bars_Tss_Separator2.Size = New System.Drawing.Size(6, 54)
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
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.chkExpandirTudo)
        Me.GroupBox2.Controls.Add(Me.chkSelecionarTodos)
        Me.GroupBox2.Controls.Add(Me.tvPermissoes)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 118)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.GroupBox2.Size = New System.Drawing.Size(460, 482)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Permissões"
        '
        'chkExpandirTudo
        '
        Me.chkExpandirTudo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkExpandirTudo.AutoSize = True
        Me.chkExpandirTudo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExpandirTudo.Location = New System.Drawing.Point(340, 453)
        Me.chkExpandirTudo.Name = "chkExpandirTudo"
        Me.chkExpandirTudo.Size = New System.Drawing.Size(102, 19)
        Me.chkExpandirTudo.TabIndex = 2
        Me.chkExpandirTudo.Text = "Expandir Tudo"
        Me.chkExpandirTudo.UseVisualStyleBackColor = True
        '
        'chkSelecionarTodos
        '
        Me.chkSelecionarTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkSelecionarTodos.AutoSize = True
        Me.chkSelecionarTodos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelecionarTodos.Location = New System.Drawing.Point(18, 453)
        Me.chkSelecionarTodos.Name = "chkSelecionarTodos"
        Me.chkSelecionarTodos.Size = New System.Drawing.Size(114, 19)
        Me.chkSelecionarTodos.TabIndex = 1
        Me.chkSelecionarTodos.Text = "Selecionar Todos"
        Me.chkSelecionarTodos.UseVisualStyleBackColor = True
        '
        'tvPermissoes
        '
        Me.tvPermissoes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvPermissoes.CheckBoxes = True
        Me.tvPermissoes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvPermissoes.HideSelection = False
        Me.tvPermissoes.Location = New System.Drawing.Point(18, 22)
        Me.tvPermissoes.Name = "tvPermissoes"
        Me.tvPermissoes.Size = New System.Drawing.Size(424, 425)
        Me.tvPermissoes.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtDescricao)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.GroupBox1.Size = New System.Drawing.Size(460, 55)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dados do Perfil"
        '
        'txtDescricao
        '
        Me.txtDescricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricao.Location = New System.Drawing.Point(204, 22)
        Me.txtDescricao.MaxLength = 50
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(238, 23)
        Me.txtDescricao.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(137, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Descrição:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código:"
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(73, 22)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(58, 23)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frm_Cadastro_Permissao_Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 612)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Cadastro_Permissao_Menu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Permissão de Menus"
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_New As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Exclude As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Search As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkExpandirTudo As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelecionarTodos As System.Windows.Forms.CheckBox
    Friend WithEvents tvPermissoes As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
End Class
