Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Os_Requisicao_Almox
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Gbx_Dados = New System.Windows.Forms.GroupBox()
        Me.Btn_Localiza_Saida_Almox = New System.Windows.Forms.Button()
        Me.Lbl_Saida = New System.Windows.Forms.Label()
        Me.Txt_Ds_Saida_Almox = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Saida_Almox = New System.Windows.Forms.TextBox()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Gbx_Dados.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gbx_Dados
        '
        Me.Gbx_Dados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Localiza_Saida_Almox)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Saida)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Saida_Almox)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Saida_Almox)
        Me.Gbx_Dados.Location = New System.Drawing.Point(3, 3)
        Me.Gbx_Dados.Name = "Gbx_Dados"
        Me.Gbx_Dados.Size = New System.Drawing.Size(611, 48)
        Me.Gbx_Dados.TabIndex = 0
        Me.Gbx_Dados.TabStop = False
        Me.Gbx_Dados.Text = "Requisição do Almoxarifado"
        '
        'Btn_Localiza_Saida_Almox
        '
        Me.Btn_Localiza_Saida_Almox.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Localiza_Saida_Almox.Image = My.Resources.Resources.search16x16
        Me.Btn_Localiza_Saida_Almox.Location = New System.Drawing.Point(178, 15)
        Me.Btn_Localiza_Saida_Almox.Name = "Btn_Localiza_Saida_Almox"
        Me.Btn_Localiza_Saida_Almox.Size = New System.Drawing.Size(24, 23)
        Me.Btn_Localiza_Saida_Almox.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Saida_Almox, "Localiza a requisição do almoxarifado")
        Me.Btn_Localiza_Saida_Almox.UseVisualStyleBackColor = True
        '
        'Lbl_Saida
        '
        Me.Lbl_Saida.AutoSize = True
        Me.Lbl_Saida.Location = New System.Drawing.Point(11, 19)
        Me.Lbl_Saida.Name = "Lbl_Saida"
        Me.Lbl_Saida.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_Saida.TabIndex = 3
        Me.Lbl_Saida.Text = "Requisição:"
        '
        'Txt_Ds_Saida_Almox
        '
        Me.Txt_Ds_Saida_Almox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Saida_Almox.Location = New System.Drawing.Point(208, 15)
        Me.Txt_Ds_Saida_Almox.MaxLength = 255
        Me.Txt_Ds_Saida_Almox.Name = "Txt_Ds_Saida_Almox"
        Me.Txt_Ds_Saida_Almox.ReadOnly = True
        Me.Txt_Ds_Saida_Almox.Size = New System.Drawing.Size(395, 23)
        Me.Txt_Ds_Saida_Almox.TabIndex = 2
        Me.Txt_Ds_Saida_Almox.TabStop = False
        '
        'Txt_Id_Saida_Almox
        '
        Me.Txt_Id_Saida_Almox.Location = New System.Drawing.Point(84, 15)
        Me.Txt_Id_Saida_Almox.MaxLength = 20
        Me.Txt_Id_Saida_Almox.Name = "Txt_Id_Saida_Almox"
        Me.Txt_Id_Saida_Almox.ReadOnly = True
        Me.Txt_Id_Saida_Almox.Size = New System.Drawing.Size(88, 23)
        Me.Txt_Id_Saida_Almox.TabIndex = 0
        Me.Txt_Id_Saida_Almox.Text = "0"
        Me.Txt_Id_Saida_Almox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frm_Os_Requisicao_Almox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(617, 55)
        Me.Controls.Add(Me.Gbx_Dados)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frm_Os_Requisicao_Almox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "O.S. - Requisição do Almoxarifado"
        Me.Gbx_Dados.ResumeLayout(False)
        Me.Gbx_Dados.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Gbx_Dados As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Localiza_Saida_Almox As System.Windows.Forms.Button
    Friend WithEvents Lbl_Saida As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Saida_Almox As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Saida_Almox As System.Windows.Forms.TextBox
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
End Class
