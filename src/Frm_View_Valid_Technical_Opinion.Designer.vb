<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_View_Valid_Technical_Opinion
    Inherits System.Windows.Forms.Form

    'Form esta substituindo o Dispose para limpar a lista de componentes.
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Dwg_View = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.Dwg_View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dwg_View
        '
        Me.Dwg_View.AllowUserToAddRows = False
        Me.Dwg_View.AllowUserToDeleteRows = False
        Me.Dwg_View.AllowUserToOrderColumns = True
        Me.Dwg_View.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_View.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dwg_View.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Dwg_View.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_View.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_View.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dwg_View.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_View.EnableHeadersVisualStyles = False
        Me.Dwg_View.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_View.Location = New System.Drawing.Point(94, 214)
        Me.Dwg_View.Margin = New System.Windows.Forms.Padding(0)
        Me.Dwg_View.Name = "Dwg_View"
        Me.Dwg_View.ReadOnly = True
        Me.Dwg_View.RowHeadersVisible = False
        Me.Dwg_View.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dwg_View.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dwg_View.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_View.ShowCellErrors = False
        Me.Dwg_View.ShowEditingIcon = False
        Me.Dwg_View.ShowRowErrors = False
        Me.Dwg_View.Size = New System.Drawing.Size(635, 258)
        Me.Dwg_View.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(448, 61)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 52)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Frm_View_Valid_Technical_Opinion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(933, 561)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Dwg_View)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "Frm_View_Valid_Technical_Opinion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visualização da Anáalise do Laudo"
        CType(Me.Dwg_View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Dwg_View As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
