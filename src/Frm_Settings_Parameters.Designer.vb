<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Settings_Parameters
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
        Me.components = New System.ComponentModel.Container()
        Me.Tsp_Barra_Opcoes = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Barra_Opcoes_Tsb_Fechar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Localizar = New System.Windows.Forms.ToolStripButton()
        Me.Pnl_Criterion = New System.Windows.Forms.Panel()
        Me.Txt_Criterion = New System.Windows.Forms.TextBox()
        Me.Lbl_Criterion = New System.Windows.Forms.Label()
        Me.Pnl_Result = New System.Windows.Forms.Panel()
        Me.Dwg_Configuracoes = New System.Windows.Forms.DataGridView()
        Me.Cms_Action = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Cms_Action_Tsmi_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tsmi_New_Tsmi_String = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tsmi_New_Tsmi_Integer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tsmi_New_Tsmi_Decimal = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tsmi_New_Tsmi_Date = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tsmi_New_Tsmi_Boolean = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tsmi_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tsmi_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Cms_Action_Tsmi_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tsmi_CopyByName = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tsmi_CopyByValue = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cms_Action_Tsmi_Default = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sts_Barra_Progresso = New System.Windows.Forms.StatusStrip()
        Me.Sts_Barra_Progresso_Tssp_Barra = New System.Windows.Forms.ToolStripProgressBar()
        Me.Sts_Barra_Progresso_Tssl_Percentual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Progresso_Tssl_Informacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tsp_Barra_Opcoes.SuspendLayout()
        Me.Pnl_Criterion.SuspendLayout()
        Me.Pnl_Result.SuspendLayout()
        CType(Me.Dwg_Configuracoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Cms_Action.SuspendLayout()
        Me.Sts_Barra_Progresso.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Barra_Opcoes
        '
        Me.Tsp_Barra_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcoes.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Fechar, Me.Tsp_Barra_Opcoes_Tsb_Localizar})
        Me.Tsp_Barra_Opcoes.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcoes.Name = "Tsp_Barra_Opcoes"
        Me.Tsp_Barra_Opcoes.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Tsp_Barra_Opcoes.Size = New System.Drawing.Size(784, 54)
        Me.Tsp_Barra_Opcoes.TabIndex = 1
        Me.Tsp_Barra_Opcoes.Text = "ToolStrip1"
        '
        'Tsp_Barra_Opcoes_Tsb_Fechar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Image = My.Resources.Resources.home32x32
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Name = "Tsp_Barra_Opcoes_Tsb_Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Localizar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Image = My.Resources.Resources.search32x32
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Name = "Tsp_Barra_Opcoes_Tsb_Localizar"
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Text = "&Pesquisar"
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Pnl_Criterion
        '
        Me.Pnl_Criterion.Controls.Add(Me.Txt_Criterion)
        Me.Pnl_Criterion.Controls.Add(Me.Lbl_Criterion)
        Me.Pnl_Criterion.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pnl_Criterion.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Criterion.Name = "Pnl_Criterion"
        Me.Pnl_Criterion.Size = New System.Drawing.Size(784, 30)
        Me.Pnl_Criterion.TabIndex = 6
        '
        'Txt_Criterion
        '
        Me.Txt_Criterion.Location = New System.Drawing.Point(61, 3)
        Me.Txt_Criterion.Name = "Txt_Criterion"
        Me.Txt_Criterion.Size = New System.Drawing.Size(716, 23)
        Me.Txt_Criterion.TabIndex = 1
        '
        'Lbl_Criterion
        '
        Me.Lbl_Criterion.AutoSize = True
        Me.Lbl_Criterion.Location = New System.Drawing.Point(6, 6)
        Me.Lbl_Criterion.Name = "Lbl_Criterion"
        Me.Lbl_Criterion.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Criterion.TabIndex = 0
        Me.Lbl_Criterion.Text = "Critério:"
        '
        'Pnl_Result
        '
        Me.Pnl_Result.Controls.Add(Me.Dwg_Configuracoes)
        Me.Pnl_Result.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Result.Location = New System.Drawing.Point(0, 84)
        Me.Pnl_Result.Name = "Pnl_Result"
        Me.Pnl_Result.Padding = New System.Windows.Forms.Padding(6)
        Me.Pnl_Result.Size = New System.Drawing.Size(784, 452)
        Me.Pnl_Result.TabIndex = 7
        '
        'Dwg_Configuracoes
        '
        Me.Dwg_Configuracoes.AllowUserToAddRows = False
        Me.Dwg_Configuracoes.AllowUserToDeleteRows = False
        Me.Dwg_Configuracoes.AllowUserToOrderColumns = True
        Me.Dwg_Configuracoes.AllowUserToResizeRows = False
        Me.Dwg_Configuracoes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Configuracoes.ContextMenuStrip = Me.Cms_Action
        Me.Dwg_Configuracoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Configuracoes.EnableHeadersVisualStyles = False
        Me.Dwg_Configuracoes.Location = New System.Drawing.Point(6, 6)
        Me.Dwg_Configuracoes.MultiSelect = False
        Me.Dwg_Configuracoes.Name = "Dwg_Configuracoes"
        Me.Dwg_Configuracoes.ReadOnly = True
        Me.Dwg_Configuracoes.RowHeadersVisible = False
        Me.Dwg_Configuracoes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Configuracoes.ShowCellErrors = False
        Me.Dwg_Configuracoes.ShowCellToolTips = False
        Me.Dwg_Configuracoes.ShowEditingIcon = False
        Me.Dwg_Configuracoes.ShowRowErrors = False
        Me.Dwg_Configuracoes.Size = New System.Drawing.Size(772, 440)
        Me.Dwg_Configuracoes.TabIndex = 1
        '
        'Cms_Action
        '
        Me.Cms_Action.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Cms_Action_Tsmi_New, Me.Cms_Action_Tsmi_Edit, Me.Cms_Action_Tsmi_Delete, Me.Cms_Action_Tss_Separator1, Me.Cms_Action_Tsmi_Copy, Me.Cms_Action_Tsmi_CopyByName, Me.Cms_Action_Tsmi_CopyByValue, Me.Cms_Action_Tsmi_Default})
        Me.Cms_Action.Name = "Cms_Action"
        Me.Cms_Action.ShowImageMargin = False
        Me.Cms_Action.ShowItemToolTips = False
        Me.Cms_Action.Size = New System.Drawing.Size(121, 164)
        '
        'Cms_Action_Tsmi_New
        '
        Me.Cms_Action_Tsmi_New.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_New.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Cms_Action_Tsmi_New_Tsmi_String, Me.Cms_Action_Tsmi_New_Tsmi_Integer, Me.Cms_Action_Tsmi_New_Tsmi_Decimal, Me.Cms_Action_Tsmi_New_Tsmi_Date, Me.Cms_Action_Tsmi_New_Tsmi_Boolean})
        Me.Cms_Action_Tsmi_New.Name = "Cms_Action_Tsmi_New"
        Me.Cms_Action_Tsmi_New.Size = New System.Drawing.Size(120, 22)
        Me.Cms_Action_Tsmi_New.Text = "Novo"
        '
        'Cms_Action_Tsmi_New_Tsmi_String
        '
        Me.Cms_Action_Tsmi_New_Tsmi_String.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_New_Tsmi_String.Name = "Cms_Action_Tsmi_New_Tsmi_String"
        Me.Cms_Action_Tsmi_New_Tsmi_String.Size = New System.Drawing.Size(117, 22)
        Me.Cms_Action_Tsmi_New_Tsmi_String.Text = "Texto"
        '
        'Cms_Action_Tsmi_New_Tsmi_Integer
        '
        Me.Cms_Action_Tsmi_New_Tsmi_Integer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_New_Tsmi_Integer.Name = "Cms_Action_Tsmi_New_Tsmi_Integer"
        Me.Cms_Action_Tsmi_New_Tsmi_Integer.Size = New System.Drawing.Size(117, 22)
        Me.Cms_Action_Tsmi_New_Tsmi_Integer.Text = "Inteiro"
        '
        'Cms_Action_Tsmi_New_Tsmi_Decimal
        '
        Me.Cms_Action_Tsmi_New_Tsmi_Decimal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_New_Tsmi_Decimal.Name = "Cms_Action_Tsmi_New_Tsmi_Decimal"
        Me.Cms_Action_Tsmi_New_Tsmi_Decimal.Size = New System.Drawing.Size(117, 22)
        Me.Cms_Action_Tsmi_New_Tsmi_Decimal.Text = "Decimal"
        '
        'Cms_Action_Tsmi_New_Tsmi_Date
        '
        Me.Cms_Action_Tsmi_New_Tsmi_Date.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_New_Tsmi_Date.Name = "Cms_Action_Tsmi_New_Tsmi_Date"
        Me.Cms_Action_Tsmi_New_Tsmi_Date.Size = New System.Drawing.Size(117, 22)
        Me.Cms_Action_Tsmi_New_Tsmi_Date.Text = "Data"
        '
        'Cms_Action_Tsmi_New_Tsmi_Boolean
        '
        Me.Cms_Action_Tsmi_New_Tsmi_Boolean.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_New_Tsmi_Boolean.Name = "Cms_Action_Tsmi_New_Tsmi_Boolean"
        Me.Cms_Action_Tsmi_New_Tsmi_Boolean.Size = New System.Drawing.Size(117, 22)
        Me.Cms_Action_Tsmi_New_Tsmi_Boolean.Text = "Boleano"
        '
        'Cms_Action_Tsmi_Edit
        '
        Me.Cms_Action_Tsmi_Edit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_Edit.Name = "Cms_Action_Tsmi_Edit"
        Me.Cms_Action_Tsmi_Edit.Size = New System.Drawing.Size(120, 22)
        Me.Cms_Action_Tsmi_Edit.Text = "Editar"
        '
        'Cms_Action_Tsmi_Delete
        '
        Me.Cms_Action_Tsmi_Delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_Delete.Name = "Cms_Action_Tsmi_Delete"
        Me.Cms_Action_Tsmi_Delete.Size = New System.Drawing.Size(120, 22)
        Me.Cms_Action_Tsmi_Delete.Text = "Excluir"
        '
        'Cms_Action_Tss_Separator1
        '
        Me.Cms_Action_Tss_Separator1.Name = "Cms_Action_Tss_Separator1"
        Me.Cms_Action_Tss_Separator1.Size = New System.Drawing.Size(117, 6)
        '
        'Cms_Action_Tsmi_Copy
        '
        Me.Cms_Action_Tsmi_Copy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_Copy.Name = "Cms_Action_Tsmi_Copy"
        Me.Cms_Action_Tsmi_Copy.Size = New System.Drawing.Size(120, 22)
        Me.Cms_Action_Tsmi_Copy.Text = "Copiar"
        '
        'Cms_Action_Tsmi_CopyByName
        '
        Me.Cms_Action_Tsmi_CopyByName.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_CopyByName.Name = "Cms_Action_Tsmi_CopyByName"
        Me.Cms_Action_Tsmi_CopyByName.Size = New System.Drawing.Size(120, 22)
        Me.Cms_Action_Tsmi_CopyByName.Text = "Copiar Nome"
        '
        'Cms_Action_Tsmi_CopyByValue
        '
        Me.Cms_Action_Tsmi_CopyByValue.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_CopyByValue.Name = "Cms_Action_Tsmi_CopyByValue"
        Me.Cms_Action_Tsmi_CopyByValue.Size = New System.Drawing.Size(120, 22)
        Me.Cms_Action_Tsmi_CopyByValue.Text = "Copiar Valor"
        '
        'Cms_Action_Tsmi_Default
        '
        Me.Cms_Action_Tsmi_Default.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cms_Action_Tsmi_Default.Name = "Cms_Action_Tsmi_Default"
        Me.Cms_Action_Tsmi_Default.Size = New System.Drawing.Size(120, 22)
        Me.Cms_Action_Tsmi_Default.Text = "Restaurar"
        '
        'Sts_Barra_Progresso
        '
        Me.Sts_Barra_Progresso.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Barra_Progresso_Tssp_Barra, Me.Sts_Barra_Progresso_Tssl_Percentual, Me.Sts_Barra_Progresso_Tssl_Informacao})
        Me.Sts_Barra_Progresso.Location = New System.Drawing.Point(0, 536)
        Me.Sts_Barra_Progresso.Name = "Sts_Barra_Progresso"
        Me.Sts_Barra_Progresso.Size = New System.Drawing.Size(784, 25)
        Me.Sts_Barra_Progresso.TabIndex = 8
        Me.Sts_Barra_Progresso.Text = "StatusStrip1"
        '
        'Sts_Barra_Progresso_Tssp_Barra
        '
        Me.Sts_Barra_Progresso_Tssp_Barra.Name = "Sts_Barra_Progresso_Tssp_Barra"
        Me.Sts_Barra_Progresso_Tssp_Barra.Size = New System.Drawing.Size(300, 19)
        '
        'Sts_Barra_Progresso_Tssl_Percentual
        '
        Me.Sts_Barra_Progresso_Tssl_Percentual.AutoSize = False
        Me.Sts_Barra_Progresso_Tssl_Percentual.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.Sts_Barra_Progresso_Tssl_Percentual.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sts_Barra_Progresso_Tssl_Percentual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Barra_Progresso_Tssl_Percentual.Margin = New System.Windows.Forms.Padding(2, 3, 0, 2)
        Me.Sts_Barra_Progresso_Tssl_Percentual.Name = "Sts_Barra_Progresso_Tssl_Percentual"
        Me.Sts_Barra_Progresso_Tssl_Percentual.Size = New System.Drawing.Size(50, 20)
        Me.Sts_Barra_Progresso_Tssl_Percentual.Text = "100%"
        '
        'Sts_Barra_Progresso_Tssl_Informacao
        '
        Me.Sts_Barra_Progresso_Tssl_Informacao.AutoSize = False
        Me.Sts_Barra_Progresso_Tssl_Informacao.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.Sts_Barra_Progresso_Tssl_Informacao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Sts_Barra_Progresso_Tssl_Informacao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Sts_Barra_Progresso_Tssl_Informacao.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.Sts_Barra_Progresso_Tssl_Informacao.Name = "Sts_Barra_Progresso_Tssl_Informacao"
        Me.Sts_Barra_Progresso_Tssl_Informacao.Size = New System.Drawing.Size(400, 20)
        Me.Sts_Barra_Progresso_Tssl_Informacao.Text = "Processando"
        Me.Sts_Barra_Progresso_Tssl_Informacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_Settings_Parameters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Pnl_Result)
        Me.Controls.Add(Me.Sts_Barra_Progresso)
        Me.Controls.Add(Me.Pnl_Criterion)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "Frm_Settings_Parameters"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parâmetros de Configuração"
        Me.Tsp_Barra_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Opcoes.PerformLayout()
        Me.Pnl_Criterion.ResumeLayout(False)
        Me.Pnl_Criterion.PerformLayout()
        Me.Pnl_Result.ResumeLayout(False)
        CType(Me.Dwg_Configuracoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Cms_Action.ResumeLayout(False)
        Me.Sts_Barra_Progresso.ResumeLayout(False)
        Me.Sts_Barra_Progresso.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Barra_Opcoes As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Localizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Fechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Pnl_Criterion As System.Windows.Forms.Panel
    Friend WithEvents Txt_Criterion As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Criterion As System.Windows.Forms.Label
    Friend WithEvents Pnl_Result As System.Windows.Forms.Panel
    Friend WithEvents Dwg_Configuracoes As System.Windows.Forms.DataGridView
    Friend WithEvents Sts_Barra_Progresso As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Barra_Progresso_Tssp_Barra As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Sts_Barra_Progresso_Tssl_Percentual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Progresso_Tssl_Informacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Cms_Action As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Cms_Action_Tsmi_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tsmi_New_Tsmi_String As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tsmi_New_Tsmi_Integer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tsmi_New_Tsmi_Decimal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tsmi_New_Tsmi_Date As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tsmi_New_Tsmi_Boolean As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tsmi_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tsmi_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Cms_Action_Tsmi_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tsmi_CopyByName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tsmi_CopyByValue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cms_Action_Tsmi_Default As System.Windows.Forms.ToolStripMenuItem
End Class
