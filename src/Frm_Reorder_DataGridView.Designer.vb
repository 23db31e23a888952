<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reorder_DataGridView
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Dwg_Columns_New_Order = New System.Windows.Forms.DataGridView()
        Me.Column_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column_Header = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column_Display = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Btn_Up = New System.Windows.Forms.Button()
        Me.Btn_Down = New System.Windows.Forms.Button()
        Me.Tlp_Buttons_Order = New System.Windows.Forms.TableLayoutPanel()
        Me.Tlp_Buttons_Actions = New System.Windows.Forms.TableLayoutPanel()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_Ok = New System.Windows.Forms.Button()
        Me.Tlp_Actions = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.Dwg_Columns_New_Order, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tlp_Buttons_Order.SuspendLayout()
        Me.Tlp_Buttons_Actions.SuspendLayout()
        Me.Tlp_Actions.SuspendLayout()
        Me.SuspendLayout()
        '
        'Dwg_Columns_New_Order
        '
        Me.Dwg_Columns_New_Order.AllowUserToAddRows = False
        Me.Dwg_Columns_New_Order.AllowUserToDeleteRows = False
        Me.Dwg_Columns_New_Order.AllowUserToOrderColumns = True
        Me.Dwg_Columns_New_Order.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Columns_New_Order.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dwg_Columns_New_Order.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Columns_New_Order.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Dwg_Columns_New_Order.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Columns_New_Order.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dwg_Columns_New_Order.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Columns_New_Order.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column_Name, Me.Column_Header, Me.Column_Index, Me.Column_Display})
        Me.Dwg_Columns_New_Order.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Columns_New_Order.EnableHeadersVisualStyles = False
        Me.Dwg_Columns_New_Order.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_Columns_New_Order.Location = New System.Drawing.Point(0, 0)
        Me.Dwg_Columns_New_Order.Margin = New System.Windows.Forms.Padding(0)
        Me.Dwg_Columns_New_Order.MultiSelect = False
        Me.Dwg_Columns_New_Order.Name = "Dwg_Columns_New_Order"
        Me.Dwg_Columns_New_Order.ReadOnly = True
        Me.Dwg_Columns_New_Order.RowHeadersVisible = False
        Me.Dwg_Columns_New_Order.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dwg_Columns_New_Order.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Columns_New_Order.ShowCellErrors = False
        Me.Dwg_Columns_New_Order.ShowCellToolTips = False
        Me.Dwg_Columns_New_Order.ShowEditingIcon = False
        Me.Dwg_Columns_New_Order.ShowRowErrors = False
        Me.Dwg_Columns_New_Order.Size = New System.Drawing.Size(237, 572)
        Me.Dwg_Columns_New_Order.TabIndex = 0
        '
        'Column_Name
        '
        Me.Column_Name.HeaderText = "Nome"
        Me.Column_Name.Name = "Column_Name"
        Me.Column_Name.ReadOnly = True
        Me.Column_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column_Name.Visible = False
        Me.Column_Name.Width = 65
        '
        'Column_Header
        '
        Me.Column_Header.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column_Header.HeaderText = "Descrição"
        Me.Column_Header.Name = "Column_Header"
        Me.Column_Header.ReadOnly = True
        Me.Column_Header.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Column_Index
        '
        Me.Column_Index.HeaderText = "Col Index"
        Me.Column_Index.Name = "Column_Index"
        Me.Column_Index.ReadOnly = True
        Me.Column_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column_Index.Visible = False
        '
        'Column_Display
        '
        Me.Column_Display.HeaderText = "Display Index"
        Me.Column_Display.Name = "Column_Display"
        Me.Column_Display.ReadOnly = True
        Me.Column_Display.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column_Display.Visible = False
        '
        'Btn_Up
        '
        Me.Btn_Up.AutoSize = True
        Me.Btn_Up.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Up.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Btn_Up.FlatAppearance.BorderSize = 0
        Me.Btn_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Up.Image = Global.Falcon_Sys.My.Resources.Resources.Order_Up32x32
        Me.Btn_Up.Location = New System.Drawing.Point(3, 99)
        Me.Btn_Up.Name = "Btn_Up"
        Me.Btn_Up.Size = New System.Drawing.Size(35, 38)
        Me.Btn_Up.TabIndex = 0
        Me.Btn_Up.UseVisualStyleBackColor = True
        '
        'Btn_Down
        '
        Me.Btn_Down.AutoSize = True
        Me.Btn_Down.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Down.Dock = System.Windows.Forms.DockStyle.Top
        Me.Btn_Down.FlatAppearance.BorderSize = 0
        Me.Btn_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Down.Image = Global.Falcon_Sys.My.Resources.Resources.Order_Down32x32
        Me.Btn_Down.Location = New System.Drawing.Point(3, 143)
        Me.Btn_Down.Name = "Btn_Down"
        Me.Btn_Down.Size = New System.Drawing.Size(35, 38)
        Me.Btn_Down.TabIndex = 1
        Me.Btn_Down.UseVisualStyleBackColor = True
        '
        'Tlp_Buttons_Order
        '
        Me.Tlp_Buttons_Order.ColumnCount = 1
        Me.Tlp_Buttons_Order.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tlp_Buttons_Order.Controls.Add(Me.Btn_Up, 0, 0)
        Me.Tlp_Buttons_Order.Controls.Add(Me.Btn_Down, 0, 1)
        Me.Tlp_Buttons_Order.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Buttons_Order.Location = New System.Drawing.Point(3, 3)
        Me.Tlp_Buttons_Order.Name = "Tlp_Buttons_Order"
        Me.Tlp_Buttons_Order.RowCount = 2
        Me.Tlp_Buttons_Order.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tlp_Buttons_Order.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tlp_Buttons_Order.Size = New System.Drawing.Size(41, 280)
        Me.Tlp_Buttons_Order.TabIndex = 0
        '
        'Tlp_Buttons_Actions
        '
        Me.Tlp_Buttons_Actions.ColumnCount = 1
        Me.Tlp_Buttons_Actions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Buttons_Actions.Controls.Add(Me.Btn_Cancel, 0, 1)
        Me.Tlp_Buttons_Actions.Controls.Add(Me.Btn_Ok, 0, 0)
        Me.Tlp_Buttons_Actions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Buttons_Actions.Location = New System.Drawing.Point(3, 289)
        Me.Tlp_Buttons_Actions.Name = "Tlp_Buttons_Actions"
        Me.Tlp_Buttons_Actions.RowCount = 2
        Me.Tlp_Buttons_Actions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tlp_Buttons_Actions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tlp_Buttons_Actions.Size = New System.Drawing.Size(41, 280)
        Me.Tlp_Buttons_Actions.TabIndex = 1
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.AutoSize = True
        Me.Btn_Cancel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Cancel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Btn_Cancel.FlatAppearance.BorderSize = 0
        Me.Btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Cancel.Image = Global.Falcon_Sys.My.Resources.Resources.remove32x32
        Me.Btn_Cancel.Location = New System.Drawing.Point(3, 143)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(35, 38)
        Me.Btn_Cancel.TabIndex = 1
        Me.Btn_Cancel.TabStop = False
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_Ok
        '
        Me.Btn_Ok.AutoSize = True
        Me.Btn_Ok.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Ok.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Btn_Ok.FlatAppearance.BorderSize = 0
        Me.Btn_Ok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Ok.Image = Global.Falcon_Sys.My.Resources.Resources.accept32x32
        Me.Btn_Ok.Location = New System.Drawing.Point(3, 99)
        Me.Btn_Ok.Name = "Btn_Ok"
        Me.Btn_Ok.Size = New System.Drawing.Size(35, 38)
        Me.Btn_Ok.TabIndex = 0
        Me.Btn_Ok.TabStop = False
        Me.Btn_Ok.UseVisualStyleBackColor = True
        '
        'Tlp_Actions
        '
        Me.Tlp_Actions.ColumnCount = 1
        Me.Tlp_Actions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Actions.Controls.Add(Me.Tlp_Buttons_Order, 0, 0)
        Me.Tlp_Actions.Controls.Add(Me.Tlp_Buttons_Actions, 0, 1)
        Me.Tlp_Actions.Dock = System.Windows.Forms.DockStyle.Right
        Me.Tlp_Actions.Location = New System.Drawing.Point(237, 0)
        Me.Tlp_Actions.Name = "Tlp_Actions"
        Me.Tlp_Actions.RowCount = 2
        Me.Tlp_Actions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tlp_Actions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tlp_Actions.Size = New System.Drawing.Size(47, 572)
        Me.Tlp_Actions.TabIndex = 1
        '
        'Frm_Reorder_DataGridView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 584)
        Me.ControlBox = False
        Me.Controls.Add(Me.Dwg_Columns_New_Order)
        Me.Controls.Add(Me.Tlp_Actions)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(300, 600)
        Me.Name = "Frm_Reorder_DataGridView"
        Me.Padding = New System.Windows.Forms.Padding(0, 0, 0, 12)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Reordeção de colunas"
        CType(Me.Dwg_Columns_New_Order, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tlp_Buttons_Order.ResumeLayout(False)
        Me.Tlp_Buttons_Order.PerformLayout()
        Me.Tlp_Buttons_Actions.ResumeLayout(False)
        Me.Tlp_Buttons_Actions.PerformLayout()
        Me.Tlp_Actions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Dwg_Columns_New_Order As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_Up As System.Windows.Forms.Button
    Friend WithEvents Btn_Down As System.Windows.Forms.Button
    Friend WithEvents Tlp_Buttons_Order As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Tlp_Buttons_Actions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Btn_Ok As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Tlp_Actions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Column_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Header As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Display As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
