<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Sql_Commander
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Sql_Commander))
        Me.Msp_Manager = New System.Windows.Forms.MenuStrip()
        Me.Msp_Manager_Tsmi_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_File_Tsmi_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_File_Tsmi_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_File_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Msp_Manager_Tsmi_File_Tsmi_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_File_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Msp_Manager_Tsmi_File_Tsmi_Close = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Edit_Tsmi_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Edit_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Cut = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Paste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Edit_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Undo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Remake = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Edit_Tss_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Msp_Manager_Tsmi_Edit_Tsmi_FormatSql = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Search_Tsmi_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Search_Tsmi_Replace = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_Search_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Msp_Manager_Tsmi_Search_Tsmi_Next = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_DesktopView = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_DesktopView_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_DesktopView_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Reload = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_DataBase = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_Execute = New System.Windows.Forms.ToolStripMenuItem()
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tsp_Tools_Bars = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Tools_Bars_Tsb_Reload = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Cancel = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Cut = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Copy = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Paste = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Undo = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Remake = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Open = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Save = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Export = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Search = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_Replace = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_Execute = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tsb_ExecuteSelect = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Tools_Bars_Tss_Separator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Tools_Bars_Tsb_FormatSql = New System.Windows.Forms.ToolStripButton()
        Me.Ttp_Text_Help = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tvw_Tables = New System.Windows.Forms.TreeView()
        Me.Igl_TreeView = New System.Windows.Forms.ImageList(Me.components)
        Me.Rtb_Query_Comands = New System.Windows.Forms.RichTextBox()
        Me.Txt_Log = New System.Windows.Forms.TextBox()
        Me.Spc_TreeView_Query = New System.Windows.Forms.SplitContainer()
        Me.Spc_Query_Result = New System.Windows.Forms.SplitContainer()
        Me.Dwg_Result = New System.Windows.Forms.DataGridView()
        Me.Spc_Manager_Log = New System.Windows.Forms.SplitContainer()
        Me.Sts_Status_Bars = New System.Windows.Forms.StatusStrip()
        Me.Sts_Status_Bars_Tssl_Record = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Status_Bars_Tssl_Time_Elapsed = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Msp_Manager.SuspendLayout()
        Me.Tsp_Tools_Bars.SuspendLayout()
        CType(Me.Spc_TreeView_Query, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Spc_TreeView_Query.Panel1.SuspendLayout()
        Me.Spc_TreeView_Query.Panel2.SuspendLayout()
        Me.Spc_TreeView_Query.SuspendLayout()
        CType(Me.Spc_Query_Result, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Spc_Query_Result.Panel1.SuspendLayout()
        Me.Spc_Query_Result.Panel2.SuspendLayout()
        Me.Spc_Query_Result.SuspendLayout()
        CType(Me.Dwg_Result, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spc_Manager_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Spc_Manager_Log.Panel1.SuspendLayout()
        Me.Spc_Manager_Log.Panel2.SuspendLayout()
        Me.Spc_Manager_Log.SuspendLayout()
        Me.Sts_Status_Bars.SuspendLayout()
        Me.SuspendLayout()
        '
        'Msp_Manager
        '
        Me.Msp_Manager.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Msp_Manager_Tsmi_File, Me.Msp_Manager_Tsmi_Edit, Me.Msp_Manager_Tsmi_Search, Me.Msp_Manager_Tsmi_DesktopView, Me.Msp_Manager_Tsmi_DataBase})
        Me.Msp_Manager.Location = New System.Drawing.Point(0, 0)
        Me.Msp_Manager.Name = "Msp_Manager"
        Me.Msp_Manager.Size = New System.Drawing.Size(1168, 24)
        Me.Msp_Manager.TabIndex = 0
        Me.Msp_Manager.Text = "MenuStrip1"
        '
        'Msp_Manager_Tsmi_File
        '
        Me.Msp_Manager_Tsmi_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Msp_Manager_Tsmi_File_Tsmi_Open, Me.Msp_Manager_Tsmi_File_Tsmi_Save, Me.Msp_Manager_Tsmi_File_Tss_Separator1, Me.Msp_Manager_Tsmi_File_Tsmi_Export, Me.Msp_Manager_Tsmi_File_Tss_Separator2, Me.Msp_Manager_Tsmi_File_Tsmi_Close})
        Me.Msp_Manager_Tsmi_File.Name = "Msp_Manager_Tsmi_File"
        Me.Msp_Manager_Tsmi_File.Size = New System.Drawing.Size(61, 20)
        Me.Msp_Manager_Tsmi_File.Text = "&Arquivo"
        '
        'Msp_Manager_Tsmi_File_Tsmi_Open
        '
        Me.Msp_Manager_Tsmi_File_Tsmi_Open.Image = My.Resources.Resources.Folder_a_16x16
        Me.Msp_Manager_Tsmi_File_Tsmi_Open.Name = "Msp_Manager_Tsmi_File_Tsmi_Open"
        Me.Msp_Manager_Tsmi_File_Tsmi_Open.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_File_Tsmi_Open.Size = New System.Drawing.Size(158, 22)
        Me.Msp_Manager_Tsmi_File_Tsmi_Open.Text = "Abrir"
        '
        'Msp_Manager_Tsmi_File_Tsmi_Save
        '
        Me.Msp_Manager_Tsmi_File_Tsmi_Save.Image = My.Resources.Resources.Save_16x16
        Me.Msp_Manager_Tsmi_File_Tsmi_Save.Name = "Msp_Manager_Tsmi_File_Tsmi_Save"
        Me.Msp_Manager_Tsmi_File_Tsmi_Save.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_File_Tsmi_Save.Size = New System.Drawing.Size(158, 22)
        Me.Msp_Manager_Tsmi_File_Tsmi_Save.Text = "Salvar"
        '
        'Msp_Manager_Tsmi_File_Tss_Separator1
        '
        Me.Msp_Manager_Tsmi_File_Tss_Separator1.Name = "Msp_Manager_Tsmi_File_Tss_Separator1"
        Me.Msp_Manager_Tsmi_File_Tss_Separator1.Size = New System.Drawing.Size(155, 6)
        '
        'Msp_Manager_Tsmi_File_Tsmi_Export
        '
        Me.Msp_Manager_Tsmi_File_Tsmi_Export.Image = My.Resources.Resources.Excel16x16
        Me.Msp_Manager_Tsmi_File_Tsmi_Export.Name = "Msp_Manager_Tsmi_File_Tsmi_Export"
        Me.Msp_Manager_Tsmi_File_Tsmi_Export.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_File_Tsmi_Export.Size = New System.Drawing.Size(158, 22)
        Me.Msp_Manager_Tsmi_File_Tsmi_Export.Text = "Exportar"
        '
        'Msp_Manager_Tsmi_File_Tss_Separator2
        '
        Me.Msp_Manager_Tsmi_File_Tss_Separator2.Name = "Msp_Manager_Tsmi_File_Tss_Separator2"
        Me.Msp_Manager_Tsmi_File_Tss_Separator2.Size = New System.Drawing.Size(155, 6)
        '
        'Msp_Manager_Tsmi_File_Tsmi_Close
        '
        Me.Msp_Manager_Tsmi_File_Tsmi_Close.Name = "Msp_Manager_Tsmi_File_Tsmi_Close"
        Me.Msp_Manager_Tsmi_File_Tsmi_Close.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_File_Tsmi_Close.Size = New System.Drawing.Size(158, 22)
        Me.Msp_Manager_Tsmi_File_Tsmi_Close.Text = "Sair"
        '
        'Msp_Manager_Tsmi_Edit
        '
        Me.Msp_Manager_Tsmi_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Msp_Manager_Tsmi_Edit_Tsmi_SelectAll, Me.Msp_Manager_Tsmi_Edit_Tss_Separator1, Me.Msp_Manager_Tsmi_Edit_Tsmi_Cut, Me.Msp_Manager_Tsmi_Edit_Tsmi_Copy, Me.Msp_Manager_Tsmi_Edit_Tsmi_Paste, Me.Msp_Manager_Tsmi_Edit_Tss_Separator2, Me.Msp_Manager_Tsmi_Edit_Tsmi_Undo, Me.Msp_Manager_Tsmi_Edit_Tsmi_Remake, Me.Msp_Manager_Tsmi_Edit_Tss_Separator3, Me.Msp_Manager_Tsmi_Edit_Tsmi_FormatSql})
        Me.Msp_Manager_Tsmi_Edit.Name = "Msp_Manager_Tsmi_Edit"
        Me.Msp_Manager_Tsmi_Edit.Size = New System.Drawing.Size(49, 20)
        Me.Msp_Manager_Tsmi_Edit.Text = "Ed&itar"
        '
        'Msp_Manager_Tsmi_Edit_Tsmi_SelectAll
        '
        Me.Msp_Manager_Tsmi_Edit_Tsmi_SelectAll.Name = "Msp_Manager_Tsmi_Edit_Tsmi_SelectAll"
        Me.Msp_Manager_Tsmi_Edit_Tsmi_SelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_SelectAll.Size = New System.Drawing.Size(200, 22)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_SelectAll.Text = "Selecionar Tudo"
        '
        'Msp_Manager_Tsmi_Edit_Tss_Separator1
        '
        Me.Msp_Manager_Tsmi_Edit_Tss_Separator1.Name = "Msp_Manager_Tsmi_Edit_Tss_Separator1"
        Me.Msp_Manager_Tsmi_Edit_Tss_Separator1.Size = New System.Drawing.Size(197, 6)
        '
        'Msp_Manager_Tsmi_Edit_Tsmi_Cut
        '
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Cut.Image = My.Resources.Resources.Cut_b_16x16
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Cut.Name = "Msp_Manager_Tsmi_Edit_Tsmi_Cut"
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Cut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Cut.Size = New System.Drawing.Size(200, 22)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Cut.Text = "Recortar"
        '
        'Msp_Manager_Tsmi_Edit_Tsmi_Copy
        '
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Copy.Image = My.Resources.Resources.Copy_a_16x16
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Copy.Name = "Msp_Manager_Tsmi_Edit_Tsmi_Copy"
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Copy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Copy.Size = New System.Drawing.Size(200, 22)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Copy.Text = "Copiar"
        '
        'Msp_Manager_Tsmi_Edit_Tsmi_Paste
        '
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Paste.Image = My.Resources.Resources.Paste_a_16x16
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Paste.Name = "Msp_Manager_Tsmi_Edit_Tsmi_Paste"
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Paste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Paste.Size = New System.Drawing.Size(200, 22)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Paste.Text = "Colar"
        '
        'Msp_Manager_Tsmi_Edit_Tss_Separator2
        '
        Me.Msp_Manager_Tsmi_Edit_Tss_Separator2.Name = "Msp_Manager_Tsmi_Edit_Tss_Separator2"
        Me.Msp_Manager_Tsmi_Edit_Tss_Separator2.Size = New System.Drawing.Size(197, 6)
        '
        'Msp_Manager_Tsmi_Edit_Tsmi_Undo
        '
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Undo.Image = My.Resources.Resources.Undo_16x16
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Undo.Name = "Msp_Manager_Tsmi_Edit_Tsmi_Undo"
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Undo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Undo.Size = New System.Drawing.Size(200, 22)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Undo.Text = "Desfazer"
        '
        'Msp_Manager_Tsmi_Edit_Tsmi_Remake
        '
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Remake.Image = My.Resources.Resources.Remake_16x16
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Remake.Name = "Msp_Manager_Tsmi_Edit_Tsmi_Remake"
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Remake.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Remake.Size = New System.Drawing.Size(200, 22)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_Remake.Text = "Refazer"
        '
        'Msp_Manager_Tsmi_Edit_Tss_Separator3
        '
        Me.Msp_Manager_Tsmi_Edit_Tss_Separator3.Name = "Msp_Manager_Tsmi_Edit_Tss_Separator3"
        Me.Msp_Manager_Tsmi_Edit_Tss_Separator3.Size = New System.Drawing.Size(197, 6)
        '
        'Msp_Manager_Tsmi_Edit_Tsmi_FormatSql
        '
        Me.Msp_Manager_Tsmi_Edit_Tsmi_FormatSql.Image = My.Resources.Resources.formatsql_16x16
        Me.Msp_Manager_Tsmi_Edit_Tsmi_FormatSql.Name = "Msp_Manager_Tsmi_Edit_Tsmi_FormatSql"
        Me.Msp_Manager_Tsmi_Edit_Tsmi_FormatSql.Size = New System.Drawing.Size(200, 22)
        Me.Msp_Manager_Tsmi_Edit_Tsmi_FormatSql.Text = "Formatar SQL"
        '
        'Msp_Manager_Tsmi_Search
        '
        Me.Msp_Manager_Tsmi_Search.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Msp_Manager_Tsmi_Search_Tsmi_Search, Me.Msp_Manager_Tsmi_Search_Tsmi_Replace, Me.Msp_Manager_Tsmi_Search_Tss_Separator1, Me.Msp_Manager_Tsmi_Search_Tsmi_Next})
        Me.Msp_Manager_Tsmi_Search.Name = "Msp_Manager_Tsmi_Search"
        Me.Msp_Manager_Tsmi_Search.Size = New System.Drawing.Size(64, 20)
        Me.Msp_Manager_Tsmi_Search.Text = "&Procurar"
        '
        'Msp_Manager_Tsmi_Search_Tsmi_Search
        '
        Me.Msp_Manager_Tsmi_Search_Tsmi_Search.Image = My.Resources.Resources.Search_a_16x16
        Me.Msp_Manager_Tsmi_Search_Tsmi_Search.Name = "Msp_Manager_Tsmi_Search_Tsmi_Search"
        Me.Msp_Manager_Tsmi_Search_Tsmi_Search.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_Search_Tsmi_Search.Size = New System.Drawing.Size(186, 22)
        Me.Msp_Manager_Tsmi_Search_Tsmi_Search.Text = "Procurar"
        '
        'Msp_Manager_Tsmi_Search_Tsmi_Replace
        '
        Me.Msp_Manager_Tsmi_Search_Tsmi_Replace.Image = My.Resources.Resources.Replace_16x16
        Me.Msp_Manager_Tsmi_Search_Tsmi_Replace.Name = "Msp_Manager_Tsmi_Search_Tsmi_Replace"
        Me.Msp_Manager_Tsmi_Search_Tsmi_Replace.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_Search_Tsmi_Replace.Size = New System.Drawing.Size(186, 22)
        Me.Msp_Manager_Tsmi_Search_Tsmi_Replace.Text = "Substituir"
        '
        'Msp_Manager_Tsmi_Search_Tss_Separator1
        '
        Me.Msp_Manager_Tsmi_Search_Tss_Separator1.Name = "Msp_Manager_Tsmi_Search_Tss_Separator1"
        Me.Msp_Manager_Tsmi_Search_Tss_Separator1.Size = New System.Drawing.Size(183, 6)
        '
        'Msp_Manager_Tsmi_Search_Tsmi_Next
        '
        Me.Msp_Manager_Tsmi_Search_Tsmi_Next.Image = My.Resources.Resources.Search_Next_16x16
        Me.Msp_Manager_Tsmi_Search_Tsmi_Next.Name = "Msp_Manager_Tsmi_Search_Tsmi_Next"
        Me.Msp_Manager_Tsmi_Search_Tsmi_Next.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.Msp_Manager_Tsmi_Search_Tsmi_Next.Size = New System.Drawing.Size(186, 22)
        Me.Msp_Manager_Tsmi_Search_Tsmi_Next.Text = "Procurar Próximo"
        '
        'Msp_Manager_Tsmi_DesktopView
        '
        Me.Msp_Manager_Tsmi_DesktopView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator, Me.Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql, Me.Msp_Manager_Tsmi_DesktopView_Tss_Separator1, Me.Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar, Me.Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql, Me.Msp_Manager_Tsmi_DesktopView_Tss_Separator2, Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Reload})
        Me.Msp_Manager_Tsmi_DesktopView.Name = "Msp_Manager_Tsmi_DesktopView"
        Me.Msp_Manager_Tsmi_DesktopView.Size = New System.Drawing.Size(90, 20)
        Me.Msp_Manager_Tsmi_DesktopView.Text = "Área de &Visão"
        '
        'Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator
        '
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator.Name = "Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator"
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator.Size = New System.Drawing.Size(203, 22)
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator.Text = "Navegador de Dados"
        '
        'Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql
        '
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql.Name = "Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql"
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql.Size = New System.Drawing.Size(203, 22)
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql.Text = "Editor SQL"
        '
        'Msp_Manager_Tsmi_DesktopView_Tss_Separator1
        '
        Me.Msp_Manager_Tsmi_DesktopView_Tss_Separator1.Name = "Msp_Manager_Tsmi_DesktopView_Tss_Separator1"
        Me.Msp_Manager_Tsmi_DesktopView_Tss_Separator1.Size = New System.Drawing.Size(200, 6)
        '
        'Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar
        '
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar.Name = "Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar"
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar.Size = New System.Drawing.Size(203, 22)
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar.Text = "Barra Lateral"
        '
        'Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql
        '
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql.Name = "Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql"
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql.Size = New System.Drawing.Size(203, 22)
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql.Text = "Log SQL"
        '
        'Msp_Manager_Tsmi_DesktopView_Tss_Separator2
        '
        Me.Msp_Manager_Tsmi_DesktopView_Tss_Separator2.Name = "Msp_Manager_Tsmi_DesktopView_Tss_Separator2"
        Me.Msp_Manager_Tsmi_DesktopView_Tss_Separator2.Size = New System.Drawing.Size(200, 6)
        '
        'Msp_Manager_Tsmi_DesktopView_Tsmi_Reload
        '
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Reload.Image = My.Resources.Resources.Refresh_16x16
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Reload.Name = "Msp_Manager_Tsmi_DesktopView_Tsmi_Reload"
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Reload.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Reload.Size = New System.Drawing.Size(203, 22)
        Me.Msp_Manager_Tsmi_DesktopView_Tsmi_Reload.Text = "Recarregar"
        '
        'Msp_Manager_Tsmi_DataBase
        '
        Me.Msp_Manager_Tsmi_DataBase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Msp_Manager_Tsmi_DataBase_Tsmi_Execute, Me.Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect})
        Me.Msp_Manager_Tsmi_DataBase.Name = "Msp_Manager_Tsmi_DataBase"
        Me.Msp_Manager_Tsmi_DataBase.Size = New System.Drawing.Size(104, 20)
        Me.Msp_Manager_Tsmi_DataBase.Text = "&Banco de Dados"
        '
        'Msp_Manager_Tsmi_DataBase_Tsmi_Execute
        '
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_Execute.Image = My.Resources.Resources.Execute_16x16
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_Execute.Name = "Msp_Manager_Tsmi_DataBase_Tsmi_Execute"
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_Execute.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_Execute.Size = New System.Drawing.Size(208, 22)
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_Execute.Text = "Executar"
        '
        'Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect
        '
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect.Image = My.Resources.Resources.ExecuteSelect_16x16
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect.Name = "Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect"
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect.Size = New System.Drawing.Size(208, 22)
        Me.Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect.Text = "Executar Seleção"
        '
        'Tsp_Tools_Bars
        '
        Me.Tsp_Tools_Bars.AllowMerge = False
        Me.Tsp_Tools_Bars.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Tools_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Tools_Bars_Tsb_Reload, Me.Tsp_Tools_Bars_Tsb_Cancel, Me.Tsp_Tools_Bars_Tss_Separator1, Me.Tsp_Tools_Bars_Tsb_Cut, Me.Tsp_Tools_Bars_Tsb_Copy, Me.Tsp_Tools_Bars_Tsb_Paste, Me.Tsp_Tools_Bars_Tss_Separator2, Me.Tsp_Tools_Bars_Tsb_Undo, Me.Tsp_Tools_Bars_Tsb_Remake, Me.Tsp_Tools_Bars_Tss_Separator3, Me.Tsp_Tools_Bars_Tsb_Open, Me.Tsp_Tools_Bars_Tsb_Save, Me.Tsp_Tools_Bars_Tsb_Export, Me.Tsp_Tools_Bars_Tss_Separator4, Me.Tsp_Tools_Bars_Tsb_Search, Me.Tsp_Tools_Bars_Tsb_Replace, Me.Tsp_Tools_Bars_Tss_Separator5, Me.Tsp_Tools_Bars_Tsb_Execute, Me.Tsp_Tools_Bars_Tsb_ExecuteSelect, Me.Tsp_Tools_Bars_Tss_Separator6, Me.Tsp_Tools_Bars_Tsb_FormatSql})
        Me.Tsp_Tools_Bars.Location = New System.Drawing.Point(0, 24)
        Me.Tsp_Tools_Bars.Name = "Tsp_Tools_Bars"
        Me.Tsp_Tools_Bars.Size = New System.Drawing.Size(1168, 25)
        Me.Tsp_Tools_Bars.TabIndex = 1
        Me.Tsp_Tools_Bars.Text = "Barraa de Opções"
        '
        'Tsp_Tools_Bars_Tsb_Reload
        '
        Me.Tsp_Tools_Bars_Tsb_Reload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Reload.Image = My.Resources.Resources.Refresh_16x16
        Me.Tsp_Tools_Bars_Tsb_Reload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Reload.Name = "Tsp_Tools_Bars_Tsb_Reload"
        Me.Tsp_Tools_Bars_Tsb_Reload.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Reload.Text = "Recarregar"
        Me.Tsp_Tools_Bars_Tsb_Reload.ToolTipText = "Recarregar (F5)"
        '
        'Tsp_Tools_Bars_Tsb_Cancel
        '
        Me.Tsp_Tools_Bars_Tsb_Cancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Cancel.Image = My.Resources.Resources.Canceled_16x16
        Me.Tsp_Tools_Bars_Tsb_Cancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Cancel.Name = "Tsp_Tools_Bars_Tsb_Cancel"
        Me.Tsp_Tools_Bars_Tsb_Cancel.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Cancel.Text = "Cancelar"
        '
        'Tsp_Tools_Bars_Tss_Separator1
        '
        Me.Tsp_Tools_Bars_Tss_Separator1.Name = "Tsp_Tools_Bars_Tss_Separator1"
        Me.Tsp_Tools_Bars_Tss_Separator1.Size = New System.Drawing.Size(6, 25)
        '
        'Tsp_Tools_Bars_Tsb_Cut
        '
        Me.Tsp_Tools_Bars_Tsb_Cut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Cut.Image = My.Resources.Resources.Cut_b_16x16
        Me.Tsp_Tools_Bars_Tsb_Cut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Cut.Name = "Tsp_Tools_Bars_Tsb_Cut"
        Me.Tsp_Tools_Bars_Tsb_Cut.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Cut.Text = "Recortar"
        Me.Tsp_Tools_Bars_Tsb_Cut.ToolTipText = "Recortar (Ctrl+X)"
        '
        'Tsp_Tools_Bars_Tsb_Copy
        '
        Me.Tsp_Tools_Bars_Tsb_Copy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Copy.Image = My.Resources.Resources.Copy_a_16x16
        Me.Tsp_Tools_Bars_Tsb_Copy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Copy.Name = "Tsp_Tools_Bars_Tsb_Copy"
        Me.Tsp_Tools_Bars_Tsb_Copy.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Copy.Text = "Copiar"
        Me.Tsp_Tools_Bars_Tsb_Copy.ToolTipText = "Copiar (Ctrl+C)"
        '
        'Tsp_Tools_Bars_Tsb_Paste
        '
        Me.Tsp_Tools_Bars_Tsb_Paste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Paste.Image = My.Resources.Resources.Paste_a_16x16
        Me.Tsp_Tools_Bars_Tsb_Paste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Paste.Name = "Tsp_Tools_Bars_Tsb_Paste"
        Me.Tsp_Tools_Bars_Tsb_Paste.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Paste.Text = "Colar"
        Me.Tsp_Tools_Bars_Tsb_Paste.ToolTipText = "Colar (Ctrl+V)"
        '
        'Tsp_Tools_Bars_Tss_Separator2
        '
        Me.Tsp_Tools_Bars_Tss_Separator2.Name = "Tsp_Tools_Bars_Tss_Separator2"
        Me.Tsp_Tools_Bars_Tss_Separator2.Size = New System.Drawing.Size(6, 25)
        '
        'Tsp_Tools_Bars_Tsb_Undo
        '
        Me.Tsp_Tools_Bars_Tsb_Undo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Undo.Image = My.Resources.Resources.Undo_16x16
        Me.Tsp_Tools_Bars_Tsb_Undo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Undo.Name = "Tsp_Tools_Bars_Tsb_Undo"
        Me.Tsp_Tools_Bars_Tsb_Undo.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Undo.Text = "Desfazer"
        Me.Tsp_Tools_Bars_Tsb_Undo.ToolTipText = "Desfazer (Ctrl+Z)"
        '
        'Tsp_Tools_Bars_Tsb_Remake
        '
        Me.Tsp_Tools_Bars_Tsb_Remake.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Remake.Image = My.Resources.Resources.Remake_16x16
        Me.Tsp_Tools_Bars_Tsb_Remake.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Remake.Name = "Tsp_Tools_Bars_Tsb_Remake"
        Me.Tsp_Tools_Bars_Tsb_Remake.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Remake.Text = "Refazer"
        Me.Tsp_Tools_Bars_Tsb_Remake.ToolTipText = "Refazer (Ctrl+Y)"
        '
        'Tsp_Tools_Bars_Tss_Separator3
        '
        Me.Tsp_Tools_Bars_Tss_Separator3.Name = "Tsp_Tools_Bars_Tss_Separator3"
        Me.Tsp_Tools_Bars_Tss_Separator3.Size = New System.Drawing.Size(6, 25)
        '
        'Tsp_Tools_Bars_Tsb_Open
        '
        Me.Tsp_Tools_Bars_Tsb_Open.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Open.Image = My.Resources.Resources.Folder_a_16x16
        Me.Tsp_Tools_Bars_Tsb_Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Open.Name = "Tsp_Tools_Bars_Tsb_Open"
        Me.Tsp_Tools_Bars_Tsb_Open.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Open.Text = "Abrir"
        Me.Tsp_Tools_Bars_Tsb_Open.ToolTipText = "Abrir (Ctrl+O)"
        '
        'Tsp_Tools_Bars_Tsb_Save
        '
        Me.Tsp_Tools_Bars_Tsb_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Save.Image = My.Resources.Resources.Save_16x16
        Me.Tsp_Tools_Bars_Tsb_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Save.Name = "Tsp_Tools_Bars_Tsb_Save"
        Me.Tsp_Tools_Bars_Tsb_Save.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Save.Text = "Salvar"
        Me.Tsp_Tools_Bars_Tsb_Save.ToolTipText = "Salvar (Ctrl+S)"
        '
        'Tsp_Tools_Bars_Tsb_Export
        '
        Me.Tsp_Tools_Bars_Tsb_Export.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Export.Image = My.Resources.Resources.Excel16x16
        Me.Tsp_Tools_Bars_Tsb_Export.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Export.Name = "Tsp_Tools_Bars_Tsb_Export"
        Me.Tsp_Tools_Bars_Tsb_Export.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Export.Text = "Exportar"
        Me.Tsp_Tools_Bars_Tsb_Export.ToolTipText = "Exportar (Ctrl+E)"
        '
        'Tsp_Tools_Bars_Tss_Separator4
        '
        Me.Tsp_Tools_Bars_Tss_Separator4.Name = "Tsp_Tools_Bars_Tss_Separator4"
        Me.Tsp_Tools_Bars_Tss_Separator4.Size = New System.Drawing.Size(6, 25)
        '
        'Tsp_Tools_Bars_Tsb_Search
        '
        Me.Tsp_Tools_Bars_Tsb_Search.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Search.Image = My.Resources.Resources.Search_a_16x16
        Me.Tsp_Tools_Bars_Tsb_Search.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Search.Name = "Tsp_Tools_Bars_Tsb_Search"
        Me.Tsp_Tools_Bars_Tsb_Search.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Search.Text = "Localizar"
        Me.Tsp_Tools_Bars_Tsb_Search.ToolTipText = "Localizar (Ctrl+F)"
        '
        'Tsp_Tools_Bars_Tsb_Replace
        '
        Me.Tsp_Tools_Bars_Tsb_Replace.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Replace.Image = My.Resources.Resources.Replace_16x16
        Me.Tsp_Tools_Bars_Tsb_Replace.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Replace.Name = "Tsp_Tools_Bars_Tsb_Replace"
        Me.Tsp_Tools_Bars_Tsb_Replace.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Replace.Text = "Substituir"
        Me.Tsp_Tools_Bars_Tsb_Replace.ToolTipText = "Substituir (Ctrl+R)"
        '
        'Tsp_Tools_Bars_Tss_Separator5
        '
        Me.Tsp_Tools_Bars_Tss_Separator5.Name = "Tsp_Tools_Bars_Tss_Separator5"
        Me.Tsp_Tools_Bars_Tss_Separator5.Size = New System.Drawing.Size(6, 25)
        '
        'Tsp_Tools_Bars_Tsb_Execute
        '
        Me.Tsp_Tools_Bars_Tsb_Execute.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_Execute.Image = My.Resources.Resources.Execute_16x16
        Me.Tsp_Tools_Bars_Tsb_Execute.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_Execute.Name = "Tsp_Tools_Bars_Tsb_Execute"
        Me.Tsp_Tools_Bars_Tsb_Execute.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_Execute.Text = "Executar"
        Me.Tsp_Tools_Bars_Tsb_Execute.ToolTipText = "Executar (F9)"
        '
        'Tsp_Tools_Bars_Tsb_ExecuteSelect
        '
        Me.Tsp_Tools_Bars_Tsb_ExecuteSelect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_ExecuteSelect.Image = My.Resources.Resources.ExecuteSelect_16x16
        Me.Tsp_Tools_Bars_Tsb_ExecuteSelect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_ExecuteSelect.Name = "Tsp_Tools_Bars_Tsb_ExecuteSelect"
        Me.Tsp_Tools_Bars_Tsb_ExecuteSelect.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_ExecuteSelect.Text = "Executar"
        Me.Tsp_Tools_Bars_Tsb_ExecuteSelect.ToolTipText = "Executar (F9)"
        '
        'Tsp_Tools_Bars_Tss_Separator6
        '
        Me.Tsp_Tools_Bars_Tss_Separator6.Name = "Tsp_Tools_Bars_Tss_Separator6"
        Me.Tsp_Tools_Bars_Tss_Separator6.Size = New System.Drawing.Size(6, 25)
        '
        'Tsp_Tools_Bars_Tsb_FormatSql
        '
        Me.Tsp_Tools_Bars_Tsb_FormatSql.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Tools_Bars_Tsb_FormatSql.Image = My.Resources.Resources.formatsql_16x16
        Me.Tsp_Tools_Bars_Tsb_FormatSql.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Tools_Bars_Tsb_FormatSql.Name = "Tsp_Tools_Bars_Tsb_FormatSql"
        Me.Tsp_Tools_Bars_Tsb_FormatSql.Size = New System.Drawing.Size(23, 22)
        Me.Tsp_Tools_Bars_Tsb_FormatSql.Text = "Executar"
        Me.Tsp_Tools_Bars_Tsb_FormatSql.ToolTipText = "Executar (F9)"
        '
        'Tvw_Tables
        '
        Me.Tvw_Tables.AllowDrop = True
        Me.Tvw_Tables.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tvw_Tables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tvw_Tables.ImageIndex = 0
        Me.Tvw_Tables.ImageList = Me.Igl_TreeView
        Me.Tvw_Tables.Location = New System.Drawing.Point(0, 0)
        Me.Tvw_Tables.Name = "Tvw_Tables"
        Me.Tvw_Tables.SelectedImageIndex = 0
        Me.Tvw_Tables.Size = New System.Drawing.Size(182, 435)
        Me.Tvw_Tables.TabIndex = 0
        '
        'Igl_TreeView
        '
        Me.Igl_TreeView.ImageStream = CType(resources.GetObject("Igl_TreeView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Igl_TreeView.TransparentColor = System.Drawing.Color.Transparent
        Me.Igl_TreeView.Images.SetKeyName(0, "Table_16x16.png")
        Me.Igl_TreeView.Images.SetKeyName(1, "Column_16x16.png")
        '
        'Rtb_Query_Comands
        '
        Me.Rtb_Query_Comands.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Rtb_Query_Comands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rtb_Query_Comands.EnableAutoDragDrop = True
        Me.Rtb_Query_Comands.Location = New System.Drawing.Point(0, 0)
        Me.Rtb_Query_Comands.Name = "Rtb_Query_Comands"
        Me.Rtb_Query_Comands.Size = New System.Drawing.Size(978, 235)
        Me.Rtb_Query_Comands.TabIndex = 0
        Me.Rtb_Query_Comands.Text = ""
        '
        'Txt_Log
        '
        Me.Txt_Log.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txt_Log.Location = New System.Drawing.Point(0, 0)
        Me.Txt_Log.Multiline = True
        Me.Txt_Log.Name = "Txt_Log"
        Me.Txt_Log.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Txt_Log.Size = New System.Drawing.Size(1166, 126)
        Me.Txt_Log.TabIndex = 0
        '
        'Spc_TreeView_Query
        '
        Me.Spc_TreeView_Query.AllowDrop = True
        Me.Spc_TreeView_Query.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Spc_TreeView_Query.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spc_TreeView_Query.Location = New System.Drawing.Point(0, 0)
        Me.Spc_TreeView_Query.Name = "Spc_TreeView_Query"
        '
        'Spc_TreeView_Query.Panel1
        '
        Me.Spc_TreeView_Query.Panel1.Controls.Add(Me.Tvw_Tables)
        '
        'Spc_TreeView_Query.Panel2
        '
        Me.Spc_TreeView_Query.Panel2.Controls.Add(Me.Spc_Query_Result)
        Me.Spc_TreeView_Query.Size = New System.Drawing.Size(1168, 437)
        Me.Spc_TreeView_Query.SplitterDistance = 184
        Me.Spc_TreeView_Query.TabIndex = 0
        '
        'Spc_Query_Result
        '
        Me.Spc_Query_Result.AllowDrop = True
        Me.Spc_Query_Result.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Spc_Query_Result.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spc_Query_Result.Location = New System.Drawing.Point(0, 0)
        Me.Spc_Query_Result.Name = "Spc_Query_Result"
        Me.Spc_Query_Result.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Spc_Query_Result.Panel1
        '
        Me.Spc_Query_Result.Panel1.Controls.Add(Me.Rtb_Query_Comands)
        '
        'Spc_Query_Result.Panel2
        '
        Me.Spc_Query_Result.Panel2.Controls.Add(Me.Dwg_Result)
        Me.Spc_Query_Result.Size = New System.Drawing.Size(980, 437)
        Me.Spc_Query_Result.SplitterDistance = 237
        Me.Spc_Query_Result.TabIndex = 0
        '
        'Dwg_Result
        '
        Me.Dwg_Result.AllowUserToAddRows = False
        Me.Dwg_Result.AllowUserToDeleteRows = False
        Me.Dwg_Result.AllowUserToResizeRows = False
        Me.Dwg_Result.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Result.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dwg_Result.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.Dwg_Result.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Result.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Result.EnableHeadersVisualStyles = False
        Me.Dwg_Result.Location = New System.Drawing.Point(0, 0)
        Me.Dwg_Result.Name = "Dwg_Result"
        Me.Dwg_Result.ReadOnly = True
        Me.Dwg_Result.RowHeadersVisible = False
        Me.Dwg_Result.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dwg_Result.ShowCellErrors = False
        Me.Dwg_Result.ShowCellToolTips = False
        Me.Dwg_Result.ShowEditingIcon = False
        Me.Dwg_Result.ShowRowErrors = False
        Me.Dwg_Result.Size = New System.Drawing.Size(978, 194)
        Me.Dwg_Result.TabIndex = 0
        '
        'Spc_Manager_Log
        '
        Me.Spc_Manager_Log.AllowDrop = True
        Me.Spc_Manager_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Spc_Manager_Log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spc_Manager_Log.Location = New System.Drawing.Point(0, 49)
        Me.Spc_Manager_Log.Name = "Spc_Manager_Log"
        Me.Spc_Manager_Log.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Spc_Manager_Log.Panel1
        '
        Me.Spc_Manager_Log.Panel1.Controls.Add(Me.Spc_TreeView_Query)
        '
        'Spc_Manager_Log.Panel2
        '
        Me.Spc_Manager_Log.Panel2.Controls.Add(Me.Txt_Log)
        Me.Spc_Manager_Log.Size = New System.Drawing.Size(1168, 569)
        Me.Spc_Manager_Log.SplitterDistance = 437
        Me.Spc_Manager_Log.TabIndex = 2
        '
        'Sts_Status_Bars
        '
        Me.Sts_Status_Bars.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Status_Bars_Tssl_Record, Me.Sts_Status_Bars_Tssl_Time_Elapsed})
        Me.Sts_Status_Bars.Location = New System.Drawing.Point(0, 618)
        Me.Sts_Status_Bars.Name = "Sts_Status_Bars"
        Me.Sts_Status_Bars.Size = New System.Drawing.Size(1168, 22)
        Me.Sts_Status_Bars.TabIndex = 8
        Me.Sts_Status_Bars.Text = "StatusStrip1"
        '
        'Sts_Status_Bars_Tssl_Record
        '
        Me.Sts_Status_Bars_Tssl_Record.Name = "Sts_Status_Bars_Tssl_Record"
        Me.Sts_Status_Bars_Tssl_Record.Size = New System.Drawing.Size(58, 17)
        Me.Sts_Status_Bars_Tssl_Record.Text = "Registros:"
        '
        'Sts_Status_Bars_Tssl_Time_Elapsed
        '
        Me.Sts_Status_Bars_Tssl_Time_Elapsed.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sts_Status_Bars_Tssl_Time_Elapsed.Name = "Sts_Status_Bars_Tssl_Time_Elapsed"
        Me.Sts_Status_Bars_Tssl_Time_Elapsed.Size = New System.Drawing.Size(46, 17)
        Me.Sts_Status_Bars_Tssl_Time_Elapsed.Text = "Tempo:"
        '
        'Frm_Sql_Commander
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1168, 640)
        Me.Controls.Add(Me.Spc_Manager_Log)
        Me.Controls.Add(Me.Tsp_Tools_Bars)
        Me.Controls.Add(Me.Msp_Manager)
        Me.Controls.Add(Me.Sts_Status_Bars)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.Msp_Manager
        Me.Name = "Frm_Sql_Commander"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comandos (SQL)"
        Me.Msp_Manager.ResumeLayout(False)
        Me.Msp_Manager.PerformLayout()
        Me.Tsp_Tools_Bars.ResumeLayout(False)
        Me.Tsp_Tools_Bars.PerformLayout()
        Me.Spc_TreeView_Query.Panel1.ResumeLayout(False)
        Me.Spc_TreeView_Query.Panel2.ResumeLayout(False)
        CType(Me.Spc_TreeView_Query, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spc_TreeView_Query.ResumeLayout(False)
        Me.Spc_Query_Result.Panel1.ResumeLayout(False)
        Me.Spc_Query_Result.Panel2.ResumeLayout(False)
        CType(Me.Spc_Query_Result, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spc_Query_Result.ResumeLayout(False)
        CType(Me.Dwg_Result, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spc_Manager_Log.Panel1.ResumeLayout(False)
        Me.Spc_Manager_Log.Panel2.ResumeLayout(False)
        Me.Spc_Manager_Log.Panel2.PerformLayout()
        CType(Me.Spc_Manager_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spc_Manager_Log.ResumeLayout(False)
        Me.Sts_Status_Bars.ResumeLayout(False)
        Me.Sts_Status_Bars.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Msp_Manager As System.Windows.Forms.MenuStrip
    Friend WithEvents Msp_Manager_Tsmi_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_File_Tsmi_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_File_Tsmi_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_File_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Msp_Manager_Tsmi_File_Tsmi_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_File_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Msp_Manager_Tsmi_File_Tsmi_Close As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Edit_Tsmi_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Edit_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Msp_Manager_Tsmi_Edit_Tsmi_Cut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Edit_Tsmi_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Edit_Tsmi_Paste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Search_Tsmi_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Search_Tsmi_Replace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Search_Tsmi_Next As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_DesktopView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_DesktopView_Tsmi_Navigator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_DesktopView_Tsmi_EditSql As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_DesktopView_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Msp_Manager_Tsmi_DesktopView_Tsmi_SideBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_DesktopView_Tsmi_LogSql As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_DesktopView_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Msp_Manager_Tsmi_DesktopView_Tsmi_Reload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_DataBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_DataBase_Tsmi_Execute As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_DataBase_Tsmi_ExecuteSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Search_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars As System.Windows.Forms.ToolStrip
    Friend WithEvents Msp_Manager_Tsmi_Edit_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Msp_Manager_Tsmi_Edit_Tsmi_FormatSql As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tsp_Tools_Bars_Tsb_Reload As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ttp_Text_Help As System.Windows.Forms.ToolTip
    Friend WithEvents Tsp_Tools_Bars_Tsb_Cancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Cut As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Copy As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Paste As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Open As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Export As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Msp_Manager_Tsmi_Edit_Tsmi_Undo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Edit_Tsmi_Remake As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Msp_Manager_Tsmi_Edit_Tss_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Undo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Remake As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Search As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_Replace As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_Execute As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tsb_ExecuteSelect As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Tools_Bars_Tss_Separator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Tools_Bars_Tsb_FormatSql As System.Windows.Forms.ToolStripButton
    Friend WithEvents Txt_Log As System.Windows.Forms.TextBox
    Friend WithEvents Tvw_Tables As System.Windows.Forms.TreeView
    Friend WithEvents Rtb_Query_Comands As System.Windows.Forms.RichTextBox
    Friend WithEvents Spc_TreeView_Query As System.Windows.Forms.SplitContainer
    Friend WithEvents Spc_Query_Result As System.Windows.Forms.SplitContainer
    Friend WithEvents Spc_Manager_Log As System.Windows.Forms.SplitContainer
    Friend WithEvents Dwg_Result As System.Windows.Forms.DataGridView
    Friend WithEvents Sts_Status_Bars As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Status_Bars_Tssl_Record As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Status_Bars_Tssl_Time_Elapsed As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Igl_TreeView As System.Windows.Forms.ImageList
End Class
