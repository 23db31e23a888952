Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_DB_Update
#Region "Variáveis"
    Inherits System.Windows.Forms.Form

    'Descarta substituições de formulário para limpar a lista de componentes.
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Gbx_Path_File = New System.Windows.Forms.GroupBox()
        Me.Txt_Path_File = New System.Windows.Forms.TextBox()
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Search_Load_Path_File = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Record_Path_File = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Add_Command = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Saved_Command = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Closed = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tscbx_Option = New System.Windows.Forms.ToolStripComboBox()
        Me.Tsp_Tools_Bars_Tss_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Help = New System.Windows.Forms.ToolStripButton()
        Me.Gbx_Query = New System.Windows.Forms.GroupBox()
        Me.Lvl_Querys = New System.Windows.Forms.Label()
        Me.Lbl_List_Version = New System.Windows.Forms.Label()
        Me.Chk_Line_Break = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lbx_Versions = New System.Windows.Forms.ListBox()
        Me.Txt_Query = New System.Windows.Forms.TextBox()
        Me.Pnl_Path_File = New System.Windows.Forms.Panel()
        Me.Ofd_Aux = New System.Windows.Forms.OpenFileDialog()
        Me.Fbd_Aux = New System.Windows.Forms.FolderBrowserDialog()
        Me.Gbx_Path_File.SuspendLayout()
        Me.Tsp_Tools_Bars.SuspendLayout()
        Me.Gbx_Query.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Pnl_Path_File.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gbx_Path_File
        '
        Me.Gbx_Path_File.Controls.Add(Me.Txt_Path_File)
        Me.Gbx_Path_File.Dock = System.Windows.Forms.DockStyle.Top
        Me.Gbx_Path_File.Location = New System.Drawing.Point(5, 5)
        Me.Gbx_Path_File.Name = "Gbx_Path_File"
        Me.Gbx_Path_File.Size = New System.Drawing.Size(774, 52)
        Me.Gbx_Path_File.TabIndex = 0
        Me.Gbx_Path_File.TabStop = False
        Me.Gbx_Path_File.Text = "Caminho / Arquivo (TXT)"
        '
        'Txt_Path_File
        '
        Me.Txt_Path_File.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Path_File.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Path_File.Enabled = False
        Me.Txt_Path_File.Location = New System.Drawing.Point(6, 20)
        Me.Txt_Path_File.Name = "Txt_Path_File"
        Me.Txt_Path_File.Size = New System.Drawing.Size(762, 23)
        Me.Txt_Path_File.TabIndex = 0
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Search_Load_Path_File, Me.Tsp_Tools_Bars_Tsb_Record_Path_File, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Tools_Bars_Tsb_Add_Command, Me.Tsp_Tools_Bars_Tsb_Saved_Command, Me.Tsp_Tools_Bars_Tss_Separator2, Me.Tsp_Tools_Bars_Tsb_Closed, Me.Tsp_Tools_Bars_Tscbx_Option, Me.Tsp_Tools_Bars_Tss_Separator3, Me.Tsp_Tools_Bars_Tsb_Help})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(784, 54)
        Me.Tsp_Tools_Bars.TabIndex = 0
        Me.Tsp_Tools_Bars.Text = "ToolStrip1"
        '
        'Tsp_Tools_Bars_Tsb_Search_Load_Path_File
        '
        Me.Tsp_Tools_Bars_Tsb_Search_Load_Path_File.Image = My.Resources.folder32x32
        Me.Tsp_Tools_Bars_Tsb_Search_Load_Path_File.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Search_Load_Path_File.Name = "Tsp_Tools_Bars_Tsb_Search_Load_Path_File"
        Me.Tsp_Tools_Bars_Tsb_Search_Load_Path_File.Size = New System.Drawing.Size(53, 51)
        Me.Tsp_Tools_Bars_Tsb_Search_Load_Path_File.Text = "&Localiza"
        Me.Tsp_Tools_Bars_Tsb_Search_Load_Path_File.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Search_Load_Path_File.ToolTipText = "Localiza Arquivo"
        '
        'Tsp_Tools_Bars_Tsb_Record_Path_File
        '
        Me.Tsp_Tools_Bars_Tsb_Record_Path_File.Image = My.Resources.folder_accept32x32
        Me.Tsp_Tools_Bars_Tsb_Record_Path_File.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Record_Path_File.Name = "Tsp_Tools_Bars_Tsb_Record_Path_File"
        Me.Tsp_Tools_Bars_Tsb_Record_Path_File.Size = New System.Drawing.Size(45, 51)
        Me.Tsp_Tools_Bars_Tsb_Record_Path_File.Text = "&Gravar"
        Me.Tsp_Tools_Bars_Tsb_Record_Path_File.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Record_Path_File.ToolTipText = "Gravar Arquivo"
        '
        'Tsp_Tools_Bars_Tss_Separator1
        '
        Me.Tsp_Tools_Bars_Tss_Separator1.Name = "Tsp_Tools_Bars_Tss_Separator1"
        Me.Tsp_Tools_Bars_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Tools_Bars_Tsb_Add_Command
        '
        Me.Tsp_Tools_Bars_Tsb_Add_Command.Image = My.Resources.add32x32
        Me.Tsp_Tools_Bars_Tsb_Add_Command.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Add_Command.Name = "Tsp_Tools_Bars_Tsb_Add_Command"
        Me.Tsp_Tools_Bars_Tsb_Add_Command.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Tools_Bars_Tsb_Add_Command.Text = "&Novo"
        Me.Tsp_Tools_Bars_Tsb_Add_Command.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Add_Command.ToolTipText = "Adiciona Expressão Sql"
        '
        'Tsp_Tools_Bars_Tsb_Saved_Command
        '
        Me.Tsp_Tools_Bars_Tsb_Saved_Command.Enabled = False
        Me.Tsp_Tools_Bars_Tsb_Saved_Command.Image = My.Resources.accept32x32
        Me.Tsp_Tools_Bars_Tsb_Saved_Command.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Saved_Command.Name = "Tsp_Tools_Bars_Tsb_Saved_Command"
        Me.Tsp_Tools_Bars_Tsb_Saved_Command.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Tools_Bars_Tsb_Saved_Command.Text = "&Salvar"
        Me.Tsp_Tools_Bars_Tsb_Saved_Command.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Tools_Bars_Tsb_Saved_Command.ToolTipText = "Salvar Comando"
        '
        'Tsp_Tools_Bars_Tss_Separator2
        '
        Me.Tsp_Tools_Bars_Tss_Separator2.Name = "Tsp_Tools_Bars_Tss_Separator2"
        Me.Tsp_Tools_Bars_Tss_Separator2.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Tools_Bars_Tsb_Closed
        '
        Me.Tsp_Tools_Bars_Tsb_Closed.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Tools_Bars_Tsb_Closed.Image = My.Resources.home32x32
        Me.Tsp_Tools_Bars_Tsb_Closed.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Closed.Name = "Tsp_Tools_Bars_Tsb_Closed"
        Me.Tsp_Tools_Bars_Tsb_Closed.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Tools_Bars_Tsb_Closed.Text = "&Fechar"
        Me.Tsp_Tools_Bars_Tsb_Closed.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Tools_Bars_Tscbx_Option
        '
        Me.Tsp_Tools_Bars_Tscbx_Option.Items.AddRange(New Object() {"Criptografado", "Normal"})
        Me.Tsp_Tools_Bars_Tscbx_Option.Name = "Tsp_Tools_Bars_Tscbx_Option"
        Me.Tsp_Tools_Bars_Tscbx_Option.Size = New System.Drawing.Size(200, 54)
        '
        'Tsp_Tools_Bars_Tss_Separator3
        '
        Me.Tsp_Tools_Bars_Tss_Separator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Tools_Bars_Tss_Separator3.Name = "Tsp_Tools_Bars_Tss_Separator3"
        Me.Tsp_Tools_Bars_Tss_Separator3.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Tools_Bars_Tsb_Help
        '
        Me.Tsp_Tools_Bars_Tsb_Help.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Tools_Bars_Tsb_Help.Image = My.Resources.help32x32
        Me.Tsp_Tools_Bars_Tsb_Help.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Help.Name = "Tsp_Tools_Bars_Tsb_Help"
        Me.Tsp_Tools_Bars_Tsb_Help.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Tools_Bars_Tsb_Help.Text = "&Ajuda"
        Me.Tsp_Tools_Bars_Tsb_Help.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Gbx_Query
        '
        Me.Gbx_Query.Controls.Add(Me.Lvl_Querys)
        Me.Gbx_Query.Controls.Add(Me.Lbl_List_Version)
        Me.Gbx_Query.Controls.Add(Me.Chk_Line_Break)
        Me.Gbx_Query.Controls.Add(Me.TableLayoutPanel1)
        Me.Gbx_Query.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gbx_Query.Location = New System.Drawing.Point(5, 57)
        Me.Gbx_Query.Name = "Gbx_Query"
        Me.Gbx_Query.Size = New System.Drawing.Size(774, 445)
        Me.Gbx_Query.TabIndex = 1
        Me.Gbx_Query.TabStop = False
        '
        'Lvl_Querys
        '
        Me.Lvl_Querys.AutoSize = True
        Me.Lvl_Querys.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lvl_Querys.Location = New System.Drawing.Point(103, 2)
        Me.Lvl_Querys.Name = "Lvl_Querys"
        Me.Lvl_Querys.Size = New System.Drawing.Size(67, 15)
        Me.Lvl_Querys.TabIndex = 1
        Me.Lvl_Querys.Text = "Comandos:"
        '
        'Lbl_List_Version
        '
        Me.Lbl_List_Version.AutoSize = True
        Me.Lbl_List_Version.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_List_Version.Location = New System.Drawing.Point(7, 2)
        Me.Lbl_List_Version.Name = "Lbl_List_Version"
        Me.Lbl_List_Version.Size = New System.Drawing.Size(53, 15)
        Me.Lbl_List_Version.TabIndex = 0
        Me.Lbl_List_Version.Text = "Versões:"
        '
        'Chk_Line_Break
        '
        Me.Chk_Line_Break.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_Line_Break.AutoSize = True
        Me.Chk_Line_Break.Checked = True
        Me.Chk_Line_Break.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Line_Break.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Line_Break.Location = New System.Drawing.Point(662, 0)
        Me.Chk_Line_Break.Name = "Chk_Line_Break"
        Me.Chk_Line_Break.Size = New System.Drawing.Size(104, 19)
        Me.Chk_Line_Break.TabIndex = 2
        Me.Chk_Line_Break.Text = "Quebrar Linha"
        Me.Chk_Line_Break.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Lbx_Versions, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Txt_Query, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(768, 423)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'Lbx_Versions
        '
        Me.Lbx_Versions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lbx_Versions.FormattingEnabled = True
        Me.Lbx_Versions.ItemHeight = 15
        Me.Lbx_Versions.Location = New System.Drawing.Point(3, 3)
        Me.Lbx_Versions.Name = "Lbx_Versions"
        Me.Lbx_Versions.ScrollAlwaysVisible = True
        Me.Lbx_Versions.Size = New System.Drawing.Size(94, 417)
        Me.Lbx_Versions.TabIndex = 0
        '
        'Txt_Query
        '
        Me.Txt_Query.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txt_Query.Location = New System.Drawing.Point(103, 3)
        Me.Txt_Query.Multiline = True
        Me.Txt_Query.Name = "Txt_Query"
        Me.Txt_Query.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Txt_Query.Size = New System.Drawing.Size(662, 417)
        Me.Txt_Query.TabIndex = 1
        '
        'Pnl_Path_File
        '
        Me.Pnl_Path_File.Controls.Add(Me.Gbx_Query)
        Me.Pnl_Path_File.Controls.Add(Me.Gbx_Path_File)
        Me.Pnl_Path_File.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Path_File.Location = New System.Drawing.Point(0, 54)
        Me.Pnl_Path_File.Name = "Pnl_Path_File"
        Me.Pnl_Path_File.Padding = New System.Windows.Forms.Padding(5)
        Me.Pnl_Path_File.Size = New System.Drawing.Size(784, 507)
        Me.Pnl_Path_File.TabIndex = 1
        '
        'Ofd_Aux
        '
        Me.Ofd_Aux.FileName = "OpenFileDialog1"
        '
        'Frm_DB_Update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Pnl_Path_File)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "Frm_DB_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerador de arquivo de atualização de banco de dados"
        Me.Gbx_Path_File.ResumeLayout(False)
        Me.Gbx_Path_File.PerformLayout()
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Gbx_Query.ResumeLayout(False)
        Me.Gbx_Query.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Pnl_Path_File.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Gbx_Path_File As GroupBox
    Friend WithEvents Txt_Path_File As TextBox
    Friend WithEvents Tsp_Tools_Bars As ToolStrip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Search_Load_Path_File As ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Add_Command As ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Saved_Command As ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Closed As ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator2 As ToolStripSeparator
    Friend WithEvents Gbx_Query As GroupBox
    Friend WithEvents Ofd_Aux As OpenFileDialog
    Friend WithEvents Tsp_Tools_Bars_Tscbx_Option As ToolStripComboBox
    Friend WithEvents Lbx_Versions As ListBox
    Friend WithEvents Txt_Query As TextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Pnl_Path_File As Panel
    Friend WithEvents Fbd_Aux As FolderBrowserDialog
    Friend WithEvents Tsp_Tools_Bars_Tsb_Record_Path_File As ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Help As ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator3 As ToolStripSeparator
    Friend WithEvents Chk_Line_Break As CheckBox
    Friend WithEvents Lvl_Querys As Label
    Friend WithEvents Lbl_List_Version As Label
#End Region

End Class
