<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Action_DataGridView
    Inherits System.Windows.Forms.Form

    'Form override dispose to clean up the component list.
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
        Me.Tlp_Options = New System.Windows.Forms.TableLayoutPanel()
        Me.Rbt_Reorder_Columns = New System.Windows.Forms.RadioButton()
        Me.Rbt_Sort_Ascending = New System.Windows.Forms.RadioButton()
        Me.Rbt_Sort_Descendent = New System.Windows.Forms.RadioButton()
        Me.Tlp_Options.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tlp_Options
        '
        Me.Tlp_Options.AutoScroll = True
        Me.Tlp_Options.BackColor = System.Drawing.Color.Transparent
        Me.Tlp_Options.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.Tlp_Options.ColumnCount = 1
        Me.Tlp_Options.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Options.Controls.Add(Me.Rbt_Reorder_Columns, 0, 2)
        Me.Tlp_Options.Controls.Add(Me.Rbt_Sort_Ascending, 0, 0)
        Me.Tlp_Options.Controls.Add(Me.Rbt_Sort_Descendent, 0, 1)
        Me.Tlp_Options.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Options.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.Tlp_Options.Location = New System.Drawing.Point(0, 0)
        Me.Tlp_Options.Margin = New System.Windows.Forms.Padding(0)
        Me.Tlp_Options.Name = "Tlp_Options"
        Me.Tlp_Options.RowCount = 3
        Me.Tlp_Options.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Tlp_Options.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Tlp_Options.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Tlp_Options.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tlp_Options.Size = New System.Drawing.Size(200, 110)
        Me.Tlp_Options.TabIndex = 0
        '
        'Rbt_Reorder_Columns
        '
        Me.Rbt_Reorder_Columns.Appearance = System.Windows.Forms.Appearance.Button
        Me.Rbt_Reorder_Columns.BackColor = System.Drawing.Color.Transparent
        Me.Rbt_Reorder_Columns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rbt_Reorder_Columns.FlatAppearance.BorderSize = 0
        Me.Rbt_Reorder_Columns.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Rbt_Reorder_Columns.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Rbt_Reorder_Columns.Image = My.Resources.Resources.seta_left_right_16x16
        Me.Rbt_Reorder_Columns.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Rbt_Reorder_Columns.Location = New System.Drawing.Point(4, 76)
        Me.Rbt_Reorder_Columns.Name = "Rbt_Reorder_Columns"
        Me.Rbt_Reorder_Columns.Size = New System.Drawing.Size(192, 30)
        Me.Rbt_Reorder_Columns.TabIndex = 3
        Me.Rbt_Reorder_Columns.Text = "Reordenar Colunas"
        Me.Rbt_Reorder_Columns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rbt_Reorder_Columns.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Rbt_Reorder_Columns.UseVisualStyleBackColor = False
        '
        'Rbt_Sort_Ascending
        '
        Me.Rbt_Sort_Ascending.Appearance = System.Windows.Forms.Appearance.Button
        Me.Rbt_Sort_Ascending.BackColor = System.Drawing.Color.Transparent
        Me.Rbt_Sort_Ascending.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rbt_Sort_Ascending.FlatAppearance.BorderSize = 0
        Me.Rbt_Sort_Ascending.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Rbt_Sort_Ascending.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Rbt_Sort_Ascending.Image = My.Resources.Resources.seta_cima_azul16x16
        Me.Rbt_Sort_Ascending.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Rbt_Sort_Ascending.Location = New System.Drawing.Point(4, 4)
        Me.Rbt_Sort_Ascending.Name = "Rbt_Sort_Ascending"
        Me.Rbt_Sort_Ascending.Size = New System.Drawing.Size(192, 29)
        Me.Rbt_Sort_Ascending.TabIndex = 0
        Me.Rbt_Sort_Ascending.Text = "Classificar Ascendente"
        Me.Rbt_Sort_Ascending.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rbt_Sort_Ascending.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Rbt_Sort_Ascending.UseVisualStyleBackColor = False
        '
        'Rbt_Sort_Descendent
        '
        Me.Rbt_Sort_Descendent.Appearance = System.Windows.Forms.Appearance.Button
        Me.Rbt_Sort_Descendent.BackColor = System.Drawing.Color.Transparent
        Me.Rbt_Sort_Descendent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rbt_Sort_Descendent.FlatAppearance.BorderSize = 0
        Me.Rbt_Sort_Descendent.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Rbt_Sort_Descendent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Rbt_Sort_Descendent.Image = My.Resources.Resources.seta_baixo_azul16x16
        Me.Rbt_Sort_Descendent.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Rbt_Sort_Descendent.Location = New System.Drawing.Point(4, 40)
        Me.Rbt_Sort_Descendent.Name = "Rbt_Sort_Descendent"
        Me.Rbt_Sort_Descendent.Size = New System.Drawing.Size(192, 29)
        Me.Rbt_Sort_Descendent.TabIndex = 1
        Me.Rbt_Sort_Descendent.Text = "Classificar Descendente"
        Me.Rbt_Sort_Descendent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rbt_Sort_Descendent.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Rbt_Sort_Descendent.UseVisualStyleBackColor = False
        '
        'Frm_Action_DataGridView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.ClientSize = New System.Drawing.Size(200, 110)
        Me.Controls.Add(Me.Tlp_Options)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 110)
        Me.Name = "Frm_Action_DataGridView"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Frm_Action_DataGrigView"
        Me.Tlp_Options.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Rbt_Sort_Ascending As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_Sort_Descendent As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_Reorder_Columns As System.Windows.Forms.RadioButton
    Friend WithEvents Tlp_Options As System.Windows.Forms.TableLayoutPanel
End Class
