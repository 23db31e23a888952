<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Divide_Segment_Notable_Point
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
        Me.Gbx_Ponto_Notavel = New System.Windows.Forms.GroupBox()
        Me.Txt_Ds_Ponto_Notavel = New System.Windows.Forms.TextBox()
        Me.Txt_Sg_Ponto_Notavel = New System.Windows.Forms.TextBox()
        Me.Lbl_Ponto_Notavel = New System.Windows.Forms.Label()
        Me.Txt_Id_Ponto_Notavel = New System.Windows.Forms.TextBox()
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_Accept = New System.Windows.Forms.Button()
        Me.Btn_Search = New System.Windows.Forms.Button()
        Me.Lbl_Warning = New System.Windows.Forms.Label()
        Me.Gbx_Ponto_Notavel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gbx_Ponto_Notavel
        '
        Me.Gbx_Ponto_Notavel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Ponto_Notavel.Controls.Add(Me.Txt_Ds_Ponto_Notavel)
        Me.Gbx_Ponto_Notavel.Controls.Add(Me.Txt_Sg_Ponto_Notavel)
        Me.Gbx_Ponto_Notavel.Controls.Add(Me.Lbl_Ponto_Notavel)
        Me.Gbx_Ponto_Notavel.Controls.Add(Me.Txt_Id_Ponto_Notavel)
        Me.Gbx_Ponto_Notavel.Location = New System.Drawing.Point(12, 65)
        Me.Gbx_Ponto_Notavel.Name = "Gbx_Ponto_Notavel"
        Me.Gbx_Ponto_Notavel.Size = New System.Drawing.Size(760, 82)
        Me.Gbx_Ponto_Notavel.TabIndex = 0
        Me.Gbx_Ponto_Notavel.TabStop = False
        Me.Gbx_Ponto_Notavel.Text = "Ponto Notável"
        '
        'Txt_Ds_Ponto_Notavel
        '
        Me.Txt_Ds_Ponto_Notavel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Ponto_Notavel.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Ponto_Notavel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Txt_Ds_Ponto_Notavel.Location = New System.Drawing.Point(6, 51)
        Me.Txt_Ds_Ponto_Notavel.MaxLength = 255
        Me.Txt_Ds_Ponto_Notavel.Name = "Txt_Ds_Ponto_Notavel"
        Me.Txt_Ds_Ponto_Notavel.ReadOnly = True
        Me.Txt_Ds_Ponto_Notavel.Size = New System.Drawing.Size(748, 23)
        Me.Txt_Ds_Ponto_Notavel.TabIndex = 16
        Me.Txt_Ds_Ponto_Notavel.TabStop = False
        '
        'Txt_Sg_Ponto_Notavel
        '
        Me.Txt_Sg_Ponto_Notavel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Sg_Ponto_Notavel.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Ponto_Notavel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Ponto_Notavel.Location = New System.Drawing.Point(226, 22)
        Me.Txt_Sg_Ponto_Notavel.MaxLength = 20
        Me.Txt_Sg_Ponto_Notavel.Name = "Txt_Sg_Ponto_Notavel"
        Me.Txt_Sg_Ponto_Notavel.ReadOnly = True
        Me.Txt_Sg_Ponto_Notavel.Size = New System.Drawing.Size(528, 23)
        Me.Txt_Sg_Ponto_Notavel.TabIndex = 15
        Me.Txt_Sg_Ponto_Notavel.TabStop = False
        Me.Txt_Sg_Ponto_Notavel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Ponto_Notavel
        '
        Me.Lbl_Ponto_Notavel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Ponto_Notavel.AutoSize = True
        Me.Lbl_Ponto_Notavel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ponto_Notavel.Location = New System.Drawing.Point(3, 26)
        Me.Lbl_Ponto_Notavel.Name = "Lbl_Ponto_Notavel"
        Me.Lbl_Ponto_Notavel.Size = New System.Drawing.Size(86, 15)
        Me.Lbl_Ponto_Notavel.TabIndex = 11
        Me.Lbl_Ponto_Notavel.Text = "Ponto Notável:"
        Me.Lbl_Ponto_Notavel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Ponto_Notavel
        '
        Me.Txt_Id_Ponto_Notavel.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_Id_Ponto_Notavel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Ponto_Notavel.Location = New System.Drawing.Point(109, 22)
        Me.Txt_Id_Ponto_Notavel.MaxLength = 20
        Me.Txt_Id_Ponto_Notavel.Name = "Txt_Id_Ponto_Notavel"
        Me.Txt_Id_Ponto_Notavel.Size = New System.Drawing.Size(111, 23)
        Me.Txt_Id_Ponto_Notavel.TabIndex = 12
        Me.Txt_Id_Ponto_Notavel.Text = "0"
        Me.Txt_Id_Ponto_Notavel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Sts_Barra_Situacao
        '
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 149)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(784, 22)
        Me.Sts_Barra_Situacao.TabIndex = 6
        Me.Sts_Barra_Situacao.Text = "StatusStrip1"
        '
        'Ttp_TextoAjuda
        '
        Me.Ttp_TextoAjuda.AutoPopDelay = 5000
        Me.Ttp_TextoAjuda.InitialDelay = 1000
        Me.Ttp_TextoAjuda.ReshowDelay = 500
        Me.Ttp_TextoAjuda.ShowAlways = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Cancel.Image = My.Resources.Resources.remove32x32
        Me.Btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Cancel.Location = New System.Drawing.Point(715, 2)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(65, 57)
        Me.Btn_Cancel.TabIndex = 7
        Me.Btn_Cancel.Text = "&Cancelar"
        Me.Btn_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_Accept
        '
        Me.Btn_Accept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Accept.Image = My.Resources.Resources.accept32x32
        Me.Btn_Accept.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Accept.Location = New System.Drawing.Point(3, 2)
        Me.Btn_Accept.Name = "Btn_Accept"
        Me.Btn_Accept.Size = New System.Drawing.Size(65, 57)
        Me.Btn_Accept.TabIndex = 8
        Me.Btn_Accept.Text = "&Ok"
        Me.Btn_Accept.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Accept.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Btn_Accept.UseVisualStyleBackColor = True
        '
        'Btn_Search
        '
        Me.Btn_Search.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Search.Image = My.Resources.Resources.search32x32
        Me.Btn_Search.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Search.Location = New System.Drawing.Point(74, 2)
        Me.Btn_Search.Name = "Btn_Search"
        Me.Btn_Search.Size = New System.Drawing.Size(65, 57)
        Me.Btn_Search.TabIndex = 9
        Me.Btn_Search.Text = "&Localizar"
        Me.Btn_Search.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Search.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Btn_Search.UseVisualStyleBackColor = True
        '
        'Lbl_Warning
        '
        Me.Lbl_Warning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Warning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Warning.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Lbl_Warning.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Warning.Location = New System.Drawing.Point(145, 2)
        Me.Lbl_Warning.Name = "Lbl_Warning"
        Me.Lbl_Warning.Size = New System.Drawing.Size(564, 57)
        Me.Lbl_Warning.TabIndex = 10
        Me.Lbl_Warning.Text = "ATENÇÃO! Este procedimento é irreversível !!!"
        Me.Lbl_Warning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Divide_Segment_Notable_Point
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 171)
        Me.Controls.Add(Me.Lbl_Warning)
        Me.Controls.Add(Me.Btn_Search)
        Me.Controls.Add(Me.Btn_Accept)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Gbx_Ponto_Notavel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 210)
        Me.Name = "Frm_Divide_Segment_Notable_Point"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Divide segmento condutor com o novo ponto notável"
        Me.Gbx_Ponto_Notavel.ResumeLayout(False)
        Me.Gbx_Ponto_Notavel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Gbx_Ponto_Notavel As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Ds_Ponto_Notavel As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sg_Ponto_Notavel As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Ponto_Notavel As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Ponto_Notavel As System.Windows.Forms.TextBox
    Friend WithEvents Sts_Barra_Situacao As System.Windows.Forms.StatusStrip
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_Accept As System.Windows.Forms.Button
    Friend WithEvents Btn_Search As System.Windows.Forms.Button
    Friend WithEvents Lbl_Warning As System.Windows.Forms.Label
End Class
