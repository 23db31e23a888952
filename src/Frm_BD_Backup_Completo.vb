' Backs up a fixed list of eleven MySQL databases, one at a time, by running mysqldump.exe from
' the application folder, and shows each database's progress on the form as an icon beside its
' name. Load fills three parallel arrays that share one index per database: the display name, the
' database name and the status. Paint draws one row from each index. The backup click checks the
' chosen folder and mysqldump.exe first. It then dumps each database in array order, changing the
' status and forcing a repaint before and after each dump, and stops at the first failure.
Imports Falcon_Sup
Public Class Frm_BD_Backup_Completo

#Region "VARIÁVEIS"
    ''' <summary>
    ''' Becomes 1 once a backup has been started and is never set back to 0. Paint checks it, but
    ''' both of its branches draw the same rows.
    ''' </summary>
    Private iint_Start As Integer = 0
    ''' <summary>
    ''' Display names, drawn as labels by Inicia_Textos and used in the failure message. Each index
    ''' matches the same index in istr_DB and iint_Status.
    ''' </summary>
    Private istr_DataBases(10) As String
    ''' <summary>
    ''' Database names passed to mysqldump. Each one is also the prefix of its output file name.
    ''' </summary>
    Private istr_DB(10) As String
    ''' <summary>
    ''' Each status is used as an index into Igl_Satus: 0 at start or after a failed dump, 1 while
    ''' its dump runs, 2 after it succeeds.
    ''' </summary>
    Private iint_Status(10) As Integer
#End Region

#Region "FONTES"
    ''' <summary>
    ''' Font for the eleven database labels drawn in Inicia_Textos.
    ''' </summary>
    Private myFont As Font = New Font("Segoe UI", 20, FontStyle.Bold Or FontStyle.Italic)
#End Region

#Region "EVENTOS"
    Private Sub Frm_BD_Backup_Completo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' -----------------------------------------------------
        ' SETA O ICON 
        ' -----------------------------------------------------
        If Not Owner Is Nothing Then Me.Icon = Owner.Icon

        ' -----------------------------------------------------
        ' ADICIONA OS BANCOS DE DADOS À LISTA
        ' -----------------------------------------------------
        istr_DataBases(0) = "Arquivamento Eletrônico"
        istr_DataBases(1) = "New Service System"
        istr_DataBases(2) = "C.E.P."
        istr_DataBases(3) = "C.B.O."
        istr_DataBases(4) = "C.N.A.E."
        istr_DataBases(5) = "D.D.A."
        istr_DataBases(6) = "M.C.P.S.E."
        istr_DataBases(7) = "Medição"
        istr_DataBases(8) = "B.D.G.D."
        istr_DataBases(9) = "Auditoria"
        istr_DataBases(10) = "Falcon"

        ' -----------------------------------------------------
        ' ADICIONA OS NOMES DOS BANCOS DE DADOS À LISTA
        ' -----------------------------------------------------
        istr_DB(0) = Clas_Main.Integracao.BD_ArquivamentoEletronico
        ' This entry is a literal, while the other names come from Clas_Main.Integracao.
        istr_DB(1) = "nss"
        istr_DB(2) = Clas_Main.Integracao.BD_Cep_Nss
        istr_DB(3) = Clas_Main.Integracao.BD_Cbo_Nss
        istr_DB(4) = Clas_Main.Integracao.BD_Cnae_Nss
        istr_DB(5) = Clas_Main.Integracao.BD_Dda_Nss
        istr_DB(6) = Clas_Main.Integracao.BD_Mcpse_Nss
        istr_DB(7) = Clas_Main.Integracao.BD_Medicao
        istr_DB(8) = Clas_Main.Integracao.BD_Bdgd
        ' Keeps BD_Falcon up to and including its first underscore, then adds "audit". For
        ' example, "abc_main" gives InStr = 4, so Left gives "abc_" and the result is "abc_audit".
        ' With no underscore, InStr returns 0, Left returns "" and the name becomes just "audit".
        istr_DB(9) = Strings.Left(Clas_Main.Integracao.BD_Falcon, InStr(Clas_Main.Integracao.BD_Falcon, "_")) & "audit"
        istr_DB(10) = Clas_Main.Integracao.BD_Falcon

        ' -----------------------------------------------------
        ' SETA O STATUS DO BACKUP
        ' -----------------------------------------------------
        For i As Integer = 0 To 10
            ' Every row starts at status 0, so the first Paint shows the initial icon for each
            ' database.
            iint_Status(i) = 0
        Next

        ' -----------------------------------------------------
        ' LOCALIZA O ULTIMO CAMINHO DO BACKUP
        ' VALIDA A EXIBIÇÃO DO BOTÃO RESPECTIVO
        ' -----------------------------------------------------
        Tsp_Tools_Bars_Tst_Path.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\New Service System\" & Clas_Main.System_Name, "sistema.backUp.ultimoCaminhoUtilizado", "")
        ' The backup button is enabled only when a non-blank folder was found.
        Tsp_Tools_Bars_Tsb_BackUp.Enabled = If(Tsp_Tools_Bars_Tst_Path.Text.Trim.Length > 0, True, False)

    End Sub

    Private Sub Frm_BD_Backup_Completo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If Not Owner Is Nothing Then Owner.BringToFront()
        ' Disposes the form as soon as it is closed, so this instance cannot be shown again.
        MyBase.Dispose()
    End Sub

    Private Sub Frm_BD_Backup_Completo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Ctrl+E opens the folder picker, Ctrl+B starts the backup and Ctrl+F closes the form.
        ' Escape on its own also closes it.
        If e.Control = True Then

            Select Case e.KeyCode

                ' -----------------------------------------------------
                ' EXPLORER
                ' -----------------------------------------------------
                Case Keys.E
                    ' Stops the key from also being passed on as a character to the focused
                    ' control.
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Explorer.PerformClick()

                    ' -----------------------------------------------------
                    ' BACK-UP
                    ' -----------------------------------------------------
                Case Keys.B
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_BackUp.PerformClick()

                    ' -----------------------------------------------------
                    ' CLOSE
                    ' -----------------------------------------------------
                Case Keys.F
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Close.PerformClick()

            End Select

        Else

            Select Case e.KeyCode

                ' -----------------------------------------------------
                ' CLOSE
                ' -----------------------------------------------------
                Case Keys.Escape
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Close.PerformClick()

            End Select

        End If

    End Sub
    ''' <summary>
    ''' Rows are 50 pixels apart. Icons start at y = 70 with x = 40, and the labels from
    ''' Inicia_Textos start 5 pixels higher at x = 80. The eleventh icon is therefore at y = 570.
    ''' </summary>
    Private Sub Frm_BD_Backup_Completo_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint

        ' -----------------------------------------------------
        ' DEFINE O ALTURA COM RELAÇÃO AO TOPO
        ' -----------------------------------------------------
        Dim sng_Hei As Single = 70

        ' -----------------------------------------------------
        ' VERIFICA SE O BACKUP JÁ FOI INICIADO
        ' -----------------------------------------------------
        If iint_Start = 0 Then

            ' ---------------------------------------------
            ' NÃO, DESENHA OS ÍCONES INICIAIS
            ' ---------------------------------------------
            For i As Integer = 0 To 10
                ' The status value picks the image, so drawing again after a status change is
                ' enough to update the row.
                e.Graphics.DrawImage(Igl_Satus.Images.Item(iint_Status(i)), 40, sng_Hei)
                sng_Hei = sng_Hei + 50
            Next

            ' -----------------------------------------------------
            ' DESENHA O TEXTO NA TELA
            ' -----------------------------------------------------
            Call Inicia_Textos(e)

        Else

            ' ---------------------------------------------
            ' REDESENHA AS MUDANÇAS OCORRIDAS
            ' ---------------------------------------------
            For i As Integer = 0 To 10
                e.Graphics.DrawImage(Igl_Satus.Images.Item(iint_Status(i)), 40, sng_Hei)
                sng_Hei = sng_Hei + 50
            Next

            ' -----------------------------------------------------
            ' DESENHA O TEXTO NA TELA
            ' -----------------------------------------------------
            Call Inicia_Textos(e)

        End If

    End Sub

#End Region

    Private Sub Tsp_Tools_Bars_Tsb_Close_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs entirely on the UI thread. Each dump is a blocking WaitForExit, so the form responds
    ''' only through the explicit Refresh calls until the loop ends.
    ''' </summary>
    Private Sub Tsp_Tools_Bars_Tsb_BackUp_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_BackUp.Click

        ' -----------------------------------------------------
        ' LOCALIZA A HORA ATUAL DO SERVIDOR
        ' -----------------------------------------------------
        Dim dte_Date_Hour As DateTime = Clas_MySQL.Get_Date_Hour_MySQL
        ' Format returns a string that is converted to Long. "yyyyMMdd" always has 8 digits, but a
        ' morning time such as 09:30:05 becomes 93005 because the leading zero is lost.
        Dim int_Date As Long = Format(dte_Date_Hour, "yyyyMMdd")
        Dim int_Hour As Long = Format(dte_Date_Hour, "HHmmss")

        ' -----------------------------------------------------
        ' INICIA A STRING COM O COMANDO VARIÁVEL PARA MÁQUINA
        ' -----------------------------------------------------
        Dim str_Comand As String = " --host=" & Clas_MySQL.MySql_Host_Name &
                                   " --port=" & Clas_MySQL.MySql_Port_Number &
                                   " --user=" & Clas_MySQL.MySql_User_Name &
                                     " --routines --skip-lock-tables "


        ' -----------------------------------------------------
        ' VERIFICA SE JÁ ESTÁ PRONTO PARA INICIAR
        ' -----------------------------------------------------
        If Tsp_Tools_Bars_Tst_Path.Text.Trim = "" Then

            ' ---------------------------------------------
            ' NÃO! FALTA ALGUMA INFORMAÇÃO
            ' ---------------------------------------------
            MessageBox.Show("Por favor, selecione o local do backup!", Clas_Main.Default_MessageBox_System, _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else

            ' ---------------------------------------------
            ' VERIFICA SE EXISTE O CAMINHO
            ' ---------------------------------------------
            If Not IO.Directory.Exists(Tsp_Tools_Bars_Tst_Path.Text) Then

                ' ---------------------------------------------
                ' NÃO
                ' ---------------------------------------------
                MessageBox.Show("O caminho selecionado para backup não existe!" & vbNewLine & vbNewLine &
                                "Por favor, selecione um caminho válido.", Clas_Main.Default_MessageBox_System, _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Else

                ' ---------------------------------------------
                ' VALIDA A EXISTENCIA DO ARQUIVO "mysqldump.exe"
                ' ---------------------------------------------
                If Not IO.File.Exists(My.Application.Info.DirectoryPath & "\mysqldump.exe") Then

                    ' ---------------------------------------------
                    ' NÃO
                    ' ---------------------------------------------
                    MessageBox.Show("O arquivo ""mysqldump.exe"" não foi encontrado na pasta do sistema!" & vbNewLine & vbNewLine &
                                    "Sem esse arquivo é impossível realizar o back-up do banco de dados.", Clas_Main.Default_MessageBox_System, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Else

                    ' ---------------------------------------------
                    ' SALVA NO REGISTRO
                    ' ---------------------------------------------
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\New Service System\" & Clas_Main.System_Name, "sistema.backUp.ultimoCaminhoUtilizado", Tsp_Tools_Bars_Tst_Path.Text)

                    ' ---------------------------------------------
                    ' ABRE A TELA DE AGUARDE
                    ' ---------------------------------------------
                    Dim frm_Wait As New Frm_Aguarde
                    frm_Wait.Show(Me)
                    ' Moves the wait form up by 75 pixels from wherever Show placed it.
                    frm_Wait.Top -= 75

                    ' ---------------------------------------------
                    ' ALTERA PARA INICIAR O PROCESSO DE BACKUP
                    ' ---------------------------------------------
                    iint_Start = 1

                    ' ---------------------------------------------
                    ' SOLICITA O BACKUP DA BASE
                    ' ---------------------------------------------
                    For i As Integer = 0 To 10

                        ' -------------------------
                        ' SETA STATUS
                        ' -------------------------
                        iint_Status(i) = 1
                        ' The loop runs on the UI thread, so no Paint event can run until it ends.
                        ' Refresh forces an immediate repaint so the arrow shows before the
                        ' blocking dump call.
                        Me.Refresh()

                        ' -------------------------
                        ' EXECUTA O AQUIVO
                        ' -------------------------
                        Dim psi_Dump As New ProcessStartInfo("mysqldump.exe", str_Comand & istr_DB(i) & " --result-file=""" & Tsp_Tools_Bars_Tst_Path.Text & "\" & istr_DB(i) & "_" & int_Date & "_" & int_Hour & ".sql""")
                        psi_Dump.UseShellExecute = False
                        ' Runs mysqldump without a console window, so the form's icons are the
                        ' only sign of progress.
                        psi_Dump.CreateNoWindow = True
                        ' The password reaches mysqldump through its environment, not its command line.
                        psi_Dump.EnvironmentVariables("MYSQL_PWD") = Clas_MySQL.MySql_PassWord
                        Dim int_Exit As Integer
                        Using prc_Dump As Process = Process.Start(psi_Dump)
                            prc_Dump.WaitForExit()
                            ' The exit code is read inside the Using block, before the Process
                            ' object is disposed.
                            int_Exit = prc_Dump.ExitCode
                        End Using

                        ' A non-zero exit code marks that database at status 0 again and closes
                        ' the wait form. The loop stops there, so later databases are not dumped,
                        ' while files already written stay on disk.
                        If int_Exit <> 0 Then
                            iint_Status(i) = 0
                            Me.Refresh()
                            frm_Wait.Close()
                            MessageBox.Show("Falha ao realizar o back-up do banco de dados """ & istr_DataBases(i) & """!", Clas_Main.Default_MessageBox_System, _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        ' -------------------------
                        ' SETA STATUS
                        ' -------------------------
                        iint_Status(i) = 2
                        ' Set as soon as the waited dump process ends successfully, after which the
                        ' next database starts. Dumps therefore run one at a time, in array order.
                        Me.Refresh()

                    Next

                    ' ---------------------------------------------
                    ' FECHA A TELA DE AGUARDE
                    ' ---------------------------------------------
                    frm_Wait.Close()

                    ' ---------------------------------------------
                    ' EXIBE A MENSAGEM DE EXITO
                    ' ---------------------------------------------
                    MessageBox.Show("Back-Up concluído com sucesso!", Clas_Main.Default_MessageBox_System, _
                                     MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If

            End If

        End If

    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Explorer_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Explorer.Click

        ' -----------------------------------------------------
        ' SELECIONA O CAMINHO DO BACKUP
        ' -----------------------------------------------------
        With Fbd_Explorar

            ' Opens the picker at the current folder, or at the application folder when the box is
            ' blank.
            .SelectedPath = IIf(Tsp_Tools_Bars_Tst_Path.Text.Trim <> "", Tsp_Tools_Bars_Tst_Path.Text.Trim, My.Application.Info.DirectoryPath)

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                Tsp_Tools_Bars_Tst_Path.Text = .SelectedPath

            End If

        End With

        ' -----------------------------------------------------
        ' VALIDA A EXIBIÇÃO DO BOTÃO RESPECTIVO
        ' -----------------------------------------------------
        Tsp_Tools_Bars_Tsb_BackUp.Enabled = If(Tsp_Tools_Bars_Tst_Path.Text.Trim.Length > 0, True, False)

    End Sub

#Region "SUB ROTINAS"
    ''' <summary>
    ''' Called from Paint after the icons are drawn, so the labels are drawn on top of them.
    ''' </summary>
    Private Sub Inicia_Textos(ByVal e As PaintEventArgs)

        ' -----------------------------------------------------
        ' ADICIONA AS DESCRIÇÕES NA TELA
        ' -----------------------------------------------------
        Dim sng_Hei As Single = 65
        For i As Integer = 0 To 10
            ' Each label is 5 pixels higher than its icon row (65 against 70), which lines the
            ' larger text up with the icon.
            e.Graphics.DrawString(istr_DataBases(i), myFont, Brushes.Black, 80, sng_Hei)
            sng_Hei = sng_Hei + 50

        Next

    End Sub
#End Region

End Class
