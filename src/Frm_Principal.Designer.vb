<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Principal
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
        Me.Mns_Principal = New System.Windows.Forms.MenuStrip()
        Me.Mnu_Sistema = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Cadastro_Usuarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Cadastro_Permissao_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Cadastro_Cnf_User_Access_Profile = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Cadastro_Cnf_User_Obj = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Sistema_Sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_Empresa = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Settings_Parameters = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Erros = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Sistema_Sep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_BD_Config = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Config_Proxy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Sistema_Sep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_Sair = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Banco_Dados = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_BD_Backup_Completo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_BD_Backup_Tables = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_BD_Restore = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Banco_Dados_Sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_DB_Update = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Sql_Commander = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Comercial = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Os_Comercial = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Almox_Saida = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Os_Requisicao_Almox = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Rede = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_DePara_Un_Transformador = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Trf_Pip_Pnt = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Trf_Unc_Pnt = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Displacement_Notable_Point = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Valid_Technical_Opinion = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Segmento_Media_Tensao = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Segmento_Baixa_Tensao = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mns_Principal.SuspendLayout()
        Me.SuspendLayout()
        '
        'Mns_Principal
        '
        Me.Mns_Principal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_Sistema, Me.Mnu_Banco_Dados, Me.Mnu_Comercial, Me.Mnu_Rede})
        Me.Mns_Principal.Location = New System.Drawing.Point(0, 0)
        Me.Mns_Principal.Name = "Mns_Principal"
        Me.Mns_Principal.Size = New System.Drawing.Size(1024, 24)
        Me.Mns_Principal.TabIndex = 0
        '
        'Mnu_Sistema
        '
        Me.Mnu_Sistema.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_Cadastro_Usuarios, Me.Mnu_Cadastro_Permissao_Menu, Me.Mnu_Cadastro_Cnf_User_Access_Profile, Me.Mnu_Cadastro_Cnf_User_Obj, Me.Mnu_Sistema_Sep1, Me.Mnu_Empresa, Me.Mnu_Settings_Parameters, Me.Mnu_Erros, Me.Mnu_Sistema_Sep2, Me.Mnu_BD_Config, Me.Mnu_Config_Proxy, Me.Mnu_Sistema_Sep3, Me.Mnu_Sair})
        Me.Mnu_Sistema.Name = "Mnu_Sistema"
        Me.Mnu_Sistema.Text = "&Sistema"
        '
        'Mnu_Cadastro_Usuarios
        '
        Me.Mnu_Cadastro_Usuarios.Name = "Mnu_Cadastro_Usuarios"
        Me.Mnu_Cadastro_Usuarios.Text = "Cadastro de &Usuários"
        '
        'Mnu_Cadastro_Permissao_Menu
        '
        Me.Mnu_Cadastro_Permissao_Menu.Name = "Mnu_Cadastro_Permissao_Menu"
        Me.Mnu_Cadastro_Permissao_Menu.Text = "&Permissões de Menu"
        '
        'Mnu_Cadastro_Cnf_User_Access_Profile
        '
        Me.Mnu_Cadastro_Cnf_User_Access_Profile.Name = "Mnu_Cadastro_Cnf_User_Access_Profile"
        Me.Mnu_Cadastro_Cnf_User_Access_Profile.Text = "Permissões &Especiais dos Usuários"
        '
        'Mnu_Cadastro_Cnf_User_Obj
        '
        Me.Mnu_Cadastro_Cnf_User_Obj.Name = "Mnu_Cadastro_Cnf_User_Obj"
        Me.Mnu_Cadastro_Cnf_User_Obj.Text = "&Simbologia dos Usuários"
        '
        'Mnu_Sistema_Sep1
        '
        Me.Mnu_Sistema_Sep1.Name = "Mnu_Sistema_Sep1"
        '
        'Mnu_Empresa
        '
        Me.Mnu_Empresa.Name = "Mnu_Empresa"
        Me.Mnu_Empresa.Text = "E&mpresa"
        '
        'Mnu_Settings_Parameters
        '
        Me.Mnu_Settings_Parameters.Name = "Mnu_Settings_Parameters"
        Me.Mnu_Settings_Parameters.Text = "Parâmetros de &Configuração"
        '
        'Mnu_Erros
        '
        Me.Mnu_Erros.Name = "Mnu_Erros"
        Me.Mnu_Erros.Text = "E&rros do Sistema"
        '
        'Mnu_Sistema_Sep2
        '
        Me.Mnu_Sistema_Sep2.Name = "Mnu_Sistema_Sep2"
        '
        'Mnu_BD_Config
        '
        Me.Mnu_BD_Config.Name = "Mnu_BD_Config"
        Me.Mnu_BD_Config.Text = "C&onexões"
        '
        'Mnu_Config_Proxy
        '
        Me.Mnu_Config_Proxy.Name = "Mnu_Config_Proxy"
        Me.Mnu_Config_Proxy.Text = "Configurações de Pro&xy"
        '
        'Mnu_Sistema_Sep3
        '
        Me.Mnu_Sistema_Sep3.Name = "Mnu_Sistema_Sep3"
        '
        'Mnu_Sair
        '
        Me.Mnu_Sair.Name = "Mnu_Sair"
        Me.Mnu_Sair.Text = "S&air"
        '
        'Mnu_Banco_Dados
        '
        Me.Mnu_Banco_Dados.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_BD_Backup_Completo, Me.Mnu_BD_Backup_Tables, Me.Mnu_BD_Restore, Me.Mnu_Banco_Dados_Sep1, Me.Mnu_DB_Update, Me.Mnu_Sql_Commander})
        Me.Mnu_Banco_Dados.Name = "Mnu_Banco_Dados"
        Me.Mnu_Banco_Dados.Text = "&Banco de Dados"
        '
        'Mnu_BD_Backup_Completo
        '
        Me.Mnu_BD_Backup_Completo.Name = "Mnu_BD_Backup_Completo"
        Me.Mnu_BD_Backup_Completo.Text = "Back-Up &Completo"
        '
        'Mnu_BD_Backup_Tables
        '
        Me.Mnu_BD_Backup_Tables.Name = "Mnu_BD_Backup_Tables"
        Me.Mnu_BD_Backup_Tables.Text = "Back-Up das &Tabelas"
        '
        'Mnu_BD_Restore
        '
        Me.Mnu_BD_Restore.Name = "Mnu_BD_Restore"
        Me.Mnu_BD_Restore.Text = "&Restaurar Back-Up"
        '
        'Mnu_Banco_Dados_Sep1
        '
        Me.Mnu_Banco_Dados_Sep1.Name = "Mnu_Banco_Dados_Sep1"
        '
        'Mnu_DB_Update
        '
        Me.Mnu_DB_Update.Name = "Mnu_DB_Update"
        Me.Mnu_DB_Update.Text = "Arquivo de &Atualização"
        '
        'Mnu_Sql_Commander
        '
        Me.Mnu_Sql_Commander.Name = "Mnu_Sql_Commander"
        Me.Mnu_Sql_Commander.Text = "Comandos (&SQL)"
        '
        'Mnu_Comercial
        '
        Me.Mnu_Comercial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_Os_Comercial, Me.Mnu_Almox_Saida, Me.Mnu_Os_Requisicao_Almox})
        Me.Mnu_Comercial.Name = "Mnu_Comercial"
        Me.Mnu_Comercial.Text = "&Comercial"
        '
        'Mnu_Os_Comercial
        '
        Me.Mnu_Os_Comercial.Name = "Mnu_Os_Comercial"
        Me.Mnu_Os_Comercial.Text = "O.S. &Comercial"
        '
        'Mnu_Almox_Saida
        '
        Me.Mnu_Almox_Saida.Name = "Mnu_Almox_Saida"
        Me.Mnu_Almox_Saida.Text = "Requisição de &Materiais (Almoxarifado)"
        '
        'Mnu_Os_Requisicao_Almox
        '
        Me.Mnu_Os_Requisicao_Almox.Name = "Mnu_Os_Requisicao_Almox"
        Me.Mnu_Os_Requisicao_Almox.Text = "O.S. - Requisição do &Almoxarifado"
        '
        'Mnu_Rede
        '
        Me.Mnu_Rede.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_DePara_Un_Transformador, Me.Mnu_Trf_Pip_Pnt, Me.Mnu_Trf_Unc_Pnt, Me.Mnu_Displacement_Notable_Point, Me.Mnu_Valid_Technical_Opinion, Me.Mnu_Segmento_Media_Tensao, Me.Mnu_Segmento_Baixa_Tensao})
        Me.Mnu_Rede.Name = "Mnu_Rede"
        Me.Mnu_Rede.Text = "&Rede"
        '
        'Mnu_DePara_Un_Transformador
        '
        Me.Mnu_DePara_Un_Transformador.Name = "Mnu_DePara_Un_Transformador"
        Me.Mnu_DePara_Un_Transformador.Text = "&De Para Unidade Transformador"
        '
        'Mnu_Trf_Pip_Pnt
        '
        Me.Mnu_Trf_Pip_Pnt.Name = "Mnu_Trf_Pip_Pnt"
        Me.Mnu_Trf_Pip_Pnt.Text = "Transfere Pontos de &Iluminação Pública"
        '
        'Mnu_Trf_Unc_Pnt
        '
        Me.Mnu_Trf_Unc_Pnt.Name = "Mnu_Trf_Unc_Pnt"
        Me.Mnu_Trf_Unc_Pnt.Text = "Transfere &Unidades Consumidoras"
        '
        'Mnu_Displacement_Notable_Point
        '
        Me.Mnu_Displacement_Notable_Point.Name = "Mnu_Displacement_Notable_Point"
        Me.Mnu_Displacement_Notable_Point.Text = "Deslocamento de &Ponto Notável"
        '
        'Mnu_Valid_Technical_Opinion
        '
        Me.Mnu_Valid_Technical_Opinion.Name = "Mnu_Valid_Technical_Opinion"
        Me.Mnu_Valid_Technical_Opinion.Text = "&Validação do Laudo Técnico"
        '
        'Mnu_Segmento_Media_Tensao
        '
        Me.Mnu_Segmento_Media_Tensao.Name = "Mnu_Segmento_Media_Tensao"
        Me.Mnu_Segmento_Media_Tensao.Text = "Segmento de &Média Tensão"
        '
        'Mnu_Segmento_Baixa_Tensao
        '
        Me.Mnu_Segmento_Baixa_Tensao.Name = "Mnu_Segmento_Baixa_Tensao"
        Me.Mnu_Segmento_Baixa_Tensao.Text = "Segmento de &Baixa Tensão"
        '
        'Frm_Principal
        '
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.Mns_Principal)
        Me.IsMdiContainer = False
        Me.MainMenuStrip = Me.Mns_Principal
        Me.Name = "Frm_Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Falcon"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Mns_Principal.ResumeLayout(False)
        Me.Mns_Principal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Mns_Principal As System.Windows.Forms.MenuStrip
    Friend WithEvents Mnu_Sistema As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Cadastro_Usuarios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Cadastro_Permissao_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Cadastro_Cnf_User_Access_Profile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Cadastro_Cnf_User_Obj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Sistema_Sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_Empresa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Settings_Parameters As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Erros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Sistema_Sep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_BD_Config As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Config_Proxy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Sistema_Sep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_Sair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Banco_Dados As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_BD_Backup_Completo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_BD_Backup_Tables As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_BD_Restore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Banco_Dados_Sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_DB_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Sql_Commander As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Comercial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Os_Comercial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Almox_Saida As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Os_Requisicao_Almox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Rede As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_DePara_Un_Transformador As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Trf_Pip_Pnt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Trf_Unc_Pnt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Displacement_Notable_Point As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Valid_Technical_Opinion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Segmento_Media_Tensao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Segmento_Baixa_Tensao As System.Windows.Forms.ToolStripMenuItem
End Class
