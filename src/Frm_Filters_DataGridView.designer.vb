<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Filters_DataGridView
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
        Me.Tlp_Filters = New System.Windows.Forms.TableLayoutPanel()
        Me.Tvw_Tables = New System.Windows.Forms.TreeView()
        Me.Tlp_Buttons = New System.Windows.Forms.TableLayoutPanel()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_Ok = New System.Windows.Forms.Button()
        Me.Btn_Select_All = New System.Windows.Forms.Button()
        Me.Txt_Filters = New System.Windows.Forms.TextBox()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tlp_Filters.SuspendLayout()
        Me.Tlp_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tlp_Filters
        '
        Me.Tlp_Filters.AutoScroll = True
        Me.Tlp_Filters.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.Tlp_Filters.ColumnCount = 1
        Me.Tlp_Filters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Filters.Controls.Add(Me.Tvw_Tables, 0, 1)
        Me.Tlp_Filters.Controls.Add(Me.Tlp_Buttons, 0, 2)
        Me.Tlp_Filters.Controls.Add(Me.Txt_Filters, 0, 0)
        Me.Tlp_Filters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Filters.Location = New System.Drawing.Point(0, 0)
        Me.Tlp_Filters.Name = "Tlp_Filters"
        Me.Tlp_Filters.Padding = New System.Windows.Forms.Padding(4)
        Me.Tlp_Filters.RowCount = 3
        Me.Tlp_Filters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.556674!))
        Me.Tlp_Filters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 79.0932!))
        Me.Tlp_Filters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.35013!))
        Me.Tlp_Filters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tlp_Filters.Size = New System.Drawing.Size(295, 407)
        Me.Tlp_Filters.TabIndex = 0
        '
        'Tvw_Tables
        '
        Me.Tvw_Tables.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tvw_Tables.CheckBoxes = True
        Me.Tvw_Tables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tvw_Tables.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tvw_Tables.Location = New System.Drawing.Point(10, 42)
        Me.Tvw_Tables.Name = "Tvw_Tables"
        Me.Tvw_Tables.Size = New System.Drawing.Size(275, 300)
        Me.Tvw_Tables.TabIndex = 1
        '
        'Tlp_Buttons
        '
        Me.Tlp_Buttons.ColumnCount = 3
        Me.Tlp_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.Tlp_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Tlp_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.Tlp_Buttons.Controls.Add(Me.Btn_Cancel, 2, 0)
        Me.Tlp_Buttons.Controls.Add(Me.Btn_Ok, 0, 0)
        Me.Tlp_Buttons.Controls.Add(Me.Btn_Select_All, 1, 0)
        Me.Tlp_Buttons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Buttons.Location = New System.Drawing.Point(10, 351)
        Me.Tlp_Buttons.Name = "Tlp_Buttons"
        Me.Tlp_Buttons.Padding = New System.Windows.Forms.Padding(1)
        Me.Tlp_Buttons.RowCount = 1
        Me.Tlp_Buttons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Buttons.Size = New System.Drawing.Size(275, 46)
        Me.Tlp_Buttons.TabIndex = 3
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.AutoSize = True
        Me.Btn_Cancel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Cancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.Btn_Cancel.FlatAppearance.BorderSize = 0
        Me.Btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Cancel.Image = My.Resources.Resources.remove32x32
        Me.Btn_Cancel.Location = New System.Drawing.Point(233, 4)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(38, 38)
        Me.Btn_Cancel.TabIndex = 1
        Me.Btn_Cancel.TabStop = False
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_Ok
        '
        Me.Btn_Ok.AutoSize = True
        Me.Btn_Ok.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_Ok.Dock = System.Windows.Forms.DockStyle.Left
        Me.Btn_Ok.FlatAppearance.BorderSize = 0
        Me.Btn_Ok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Ok.Image = My.Resources.Resources.accept32x32
        Me.Btn_Ok.Location = New System.Drawing.Point(4, 4)
        Me.Btn_Ok.Name = "Btn_Ok"
        Me.Btn_Ok.Size = New System.Drawing.Size(38, 38)
        Me.Btn_Ok.TabIndex = 0
        Me.Btn_Ok.TabStop = False
        Me.Btn_Ok.UseVisualStyleBackColor = True
        '
        'Btn_Select_All
        '
        Me.Btn_Select_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Select_All.FlatAppearance.BorderSize = 0
        Me.Btn_Select_All.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Select_All.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Select_All.Image = My.Resources.Resources.Checked16x16
        Me.Btn_Select_All.Location = New System.Drawing.Point(53, 4)
        Me.Btn_Select_All.Name = "Btn_Select_All"
        Me.Btn_Select_All.Size = New System.Drawing.Size(168, 38)
        Me.Btn_Select_All.TabIndex = 2
        Me.Btn_Select_All.TabStop = False
        Me.Btn_Select_All.Text = "Marcar/Desmarcar Todos"
        Me.Btn_Select_All.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Btn_Select_All.UseVisualStyleBackColor = True
        '
        'Txt_Filters
        '
        Me.Txt_Filters.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Filters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txt_Filters.Location = New System.Drawing.Point(10, 10)
        Me.Txt_Filters.Multiline = True
        Me.Txt_Filters.Name = "Txt_Filters"
        Me.Txt_Filters.Size = New System.Drawing.Size(275, 23)
        Me.Txt_Filters.TabIndex = 0
        '
        'Ttp_TextoAjuda
        '
        Me.Ttp_TextoAjuda.AutoPopDelay = 5000
        Me.Ttp_TextoAjuda.InitialDelay = 1000
        Me.Ttp_TextoAjuda.ReshowDelay = 500
        Me.Ttp_TextoAjuda.ShowAlways = True
        Me.Ttp_TextoAjuda.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Frm_Filters_DataGridView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.CancelButton = Me.Btn_Cancel
        Me.ClientSize = New System.Drawing.Size(295, 407)
        Me.Controls.Add(Me.Tlp_Filters)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Filters_DataGridView"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Frm_Filters_DataGridView"
        Me.Tlp_Filters.ResumeLayout(False)
        Me.Tlp_Filters.PerformLayout()
        Me.Tlp_Buttons.ResumeLayout(False)
        Me.Tlp_Buttons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tlp_Filters As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Txt_Filters As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Ok As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Tlp_Buttons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Tvw_Tables As System.Windows.Forms.TreeView
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_Select_All As System.Windows.Forms.Button
End Class
