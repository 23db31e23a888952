<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Erros_Detalhes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Txt_Info = New System.Windows.Forms.TextBox()
        Me.Cmb_Campo = New System.Windows.Forms.ComboBox()
        Me.Lbl_Campo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Txt_Info
        '
        Me.Txt_Info.Location = New System.Drawing.Point(15, 45)
        Me.Txt_Info.Multiline = True
        Me.Txt_Info.Name = "Txt_Info"
        Me.Txt_Info.Size = New System.Drawing.Size(455, 315)
        Me.Txt_Info.TabIndex = 5
        '
        'Cmb_Campo
        '
        Me.Cmb_Campo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Campo.FormattingEnabled = True
        Me.Cmb_Campo.Items.AddRange(New Object() {"Descrição", "SQL", "Form"})
        Me.Cmb_Campo.Location = New System.Drawing.Point(89, 18)
        Me.Cmb_Campo.Name = "Cmb_Campo"
        Me.Cmb_Campo.Size = New System.Drawing.Size(381, 23)
        Me.Cmb_Campo.TabIndex = 4
        '
        'Lbl_Campo
        '
        Me.Lbl_Campo.AutoSize = True
        Me.Lbl_Campo.Location = New System.Drawing.Point(12, 21)
        Me.Lbl_Campo.Name = "Lbl_Campo"
        Me.Lbl_Campo.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_Campo.TabIndex = 3
        Me.Lbl_Campo.Text = "Informação:"
        '
        'Frm_Erros_Detalhes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 374)
        Me.Controls.Add(Me.Txt_Info)
        Me.Controls.Add(Me.Cmb_Campo)
        Me.Controls.Add(Me.Lbl_Campo)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Erros_Detalhes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalhe da informação de erro"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt_Info As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Campo As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Campo As System.Windows.Forms.Label
End Class
