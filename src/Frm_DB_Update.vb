' Edits a versioned text file of database commands, where each block runs from a "--- BEG # n"
' line to a "--- END" line, optionally passing every line through Clas_Main.Crypt. Load_File
' parses blocks into the Db_Update list and the version list box, and Saved_File writes that list
' back out in the same marker format. Db_Update is the shared state that the list box,
' Get_Query_Command and Set_Query_Command all read or change. iint_Major_Version tracks the
' highest version seen, so new commands are numbered after everything already loaded. The Add
' button's caption doubles as the mode flag that the Save button checks.
Imports System.IO
Imports System.Text
Imports Falcon_Sup
Imports Falcon_Sup.Clas_Main
Imports Falcon_Dic

Public Class Frm_DB_Update
#Region "Variáveis"
    ''' <summary>
    ''' Highest version loaded or added so far. A new command gets this plus one, so loading
    ''' versions 1, 2 and 5 makes the next new one 6.
    ''' </summary>
    Private iint_Major_Version As Long = 0
    Private istr_Begin As String = "--- BEG #"
    Private istr_End As String = "--- END"
    ''' <summary>
    ''' Encoding used by Saved_File. It is UTF-8 until a file is loaded, then whatever encoding the
    ''' reader reported for that file.
    ''' </summary>
    Private itxt_Encoder As Encoding

    ''' <summary>
    ''' All command blocks in file order, followed by any added in this session, and Saved_File
    ''' writes them in this order.
    ''' </summary>
    Private Db_Update As New List(Of Clas_Db_Update)
#End Region

#Region "Eventos do formulário"
    ''' <summary>
    ''' Sits inside the owner's bounds when there is one. The first option is preselected so that
    ''' Load_File and Saved_File always have a crypt-mode text to test.
    ''' </summary>
    Private Sub Frm_DB_Update_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.Owner IsNot Nothing Then
            Me.Icon = Me.Owner.Icon
            Me.Top = Me.Owner.Top + 100
            Me.Left = Me.Owner.Left + 180
            Me.Width = Me.Owner.Width - 200
            Me.Height = Me.Owner.Height - 130
        End If
        itxt_Encoder = System.Text.Encoding.UTF8
        Tsp_Tools_Bars_Tscbx_Option.SelectedIndex = 0
    End Sub

    Private Sub Frm_DB_Update_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        ' Disposing on close means the form must be created anew before it is shown again.
        Me.Dispose()
    End Sub

    Private Sub Frm_DB_Update_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl shortcuts mirror the toolbar buttons through PerformClick, which raises Click only
        ' on enabled items, so shortcuts for buttons disabled in new-entry mode do nothing.
        If e.Control = True Then
            Select Case e.KeyCode
                Case Keys.L : e.SuppressKeyPress = True : Tsp_Tools_Bars_Tsb_Search_Load_Path_File.PerformClick()
                Case Keys.G : e.SuppressKeyPress = True : Tsp_Tools_Bars_Tsb_Record_Path_File.PerformClick()
                Case Keys.N : e.SuppressKeyPress = True : Tsp_Tools_Bars_Tsb_Add_Command.PerformClick()
                Case Keys.S : e.SuppressKeyPress = True : Tsp_Tools_Bars_Tsb_Saved_Command.PerformClick()
                Case Keys.A : e.SuppressKeyPress = True : Tsp_Tools_Bars_Tsb_Help.PerformClick()
                Case Keys.F : e.SuppressKeyPress = True : Tsp_Tools_Bars_Tsb_Closed.PerformClick()
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape : e.SuppressKeyPress = True : Tsp_Tools_Bars_Tsb_Closed.PerformClick()
            End Select
        End If
    End Sub
#End Region

#Region "Ferramentas"
    Private Sub Tsp_Tools_Bars_Tsb_Search_Load_Path_File_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Search_Load_Path_File.Click
        ' The list is reset even if the dialog is cancelled; then the path already in the box, if
        ' any, is read again, so a cancel reloads the previous file.
        Search_Path_File()
        Db_Update.Clear()
        iint_Major_Version = 0
        Lbx_Versions.Items.Clear()
        With Txt_Path_File
            .Enabled = False : .BackColor = SystemColors.Control
        End With
        ' Load_File adds to Db_Update and raises iint_Major_Version, which is why both are cleared
        ' first.
        Load_File(Txt_Path_File.Text)
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Record_Path_File_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Record_Path_File.Click
        If Txt_Path_File.Text.Trim() <> "" Then
            ' A file opened under Mono has a "/" path, not a "\" one; both mean a full path.
            If Txt_Path_File.Text.Contains("\") OrElse Txt_Path_File.Text.Contains("/") Then
                Saved_File(Txt_Path_File.Text.Trim() & IIf(Strings.Right(Txt_Path_File.Text.Trim(), 4) <> ".txt", ".txt", ""))
            Else
                With Fbd_Aux
                    .SelectedPath = My.Application.Info.DirectoryPath
                    If .ShowDialog() = Windows.Forms.DialogResult.OK AndAlso .SelectedPath.Trim() <> "" Then Saved_File(.SelectedPath.Trim() & IIf(Strings.Right(.SelectedPath.Trim(), 1) <> "\", "\", "") & Txt_Path_File.Text & IIf(Strings.Right(Txt_Path_File.Text.Trim(), 4) <> ".txt", ".txt", ""))
                End With
            End If
        Else
            MessageBox.Show("Você precisa informar o nome do arquivo de atualização de banco de dados", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Txt_Path_File.Focus()
        End If
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Add_Command_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Add_Command.Click
        ' The button caption is the mode flag: "&Novo" enters new-entry mode and "&Cancela" leaves
        ' it. Leaving discards the typed text through the Clear below.
        If Tsp_Tools_Bars_Tsb_Add_Command.Text = "&Novo" Then
            Tsp_Tools_Bars_Tsb_Add_Command.Text = "&Cancela"
            Tsp_Tools_Bars_Tsb_Add_Command.Image = My.Resources.remove32x32
            Lbx_Versions.Enabled = False
            Tsp_Tools_Bars_Tsb_Saved_Command.Enabled = True
            Tsp_Tools_Bars_Tsb_Search_Load_Path_File.Enabled = False
            Tsp_Tools_Bars_Tsb_Record_Path_File.Enabled = False
            Tsp_Tools_Bars_Tsb_Closed.Enabled = False
            ' The path box is opened for typing only when no file is set, which lets a new file be
            ' named before its first save.
            If Txt_Path_File.Text.Trim() = "" Then
                Txt_Path_File.Enabled = True
                Txt_Path_File.BackColor = SystemColors.Window
            End If
        Else
            Tsp_Tools_Bars_Tsb_Add_Command.Text = "&Novo"
            Tsp_Tools_Bars_Tsb_Add_Command.Image = My.Resources.add32x32
            Lbx_Versions.Enabled = True
            Tsp_Tools_Bars_Tsb_Saved_Command.Enabled = False
            Tsp_Tools_Bars_Tsb_Search_Load_Path_File.Enabled = True
            Tsp_Tools_Bars_Tsb_Record_Path_File.Enabled = True
            Tsp_Tools_Bars_Tsb_Closed.Enabled = True
        End If
        Txt_Query.Clear()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Saved_Command_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Saved_Command.Click
        ' In new-entry mode the text becomes a new block with the next version number. Otherwise
        ' the text replaces the query of the version selected in the list.
        If Tsp_Tools_Bars_Tsb_Add_Command.Text = "&Cancela" Then
            Tsp_Tools_Bars_Tsb_Add_Command.Text = "&Novo"
            Tsp_Tools_Bars_Tsb_Add_Command.Image = My.Resources.add32x32
            Lbx_Versions.Enabled = True
            Tsp_Tools_Bars_Tsb_Saved_Command.Enabled = False
            ' Incremented before use, so an empty session starts at version 1.
            iint_Major_Version += 1
            Db_Update.Add(New Clas_Db_Update(iint_Major_Version, Txt_Query.Text))
            Lbx_Versions.Items.Add(iint_Major_Version)
            Tsp_Tools_Bars_Tsb_Search_Load_Path_File.Enabled = True
            Tsp_Tools_Bars_Tsb_Record_Path_File.Enabled = True
            Tsp_Tools_Bars_Tsb_Closed.Enabled = True
        Else
            ' Items hold the version numbers added by Load_File or above, so the selected item is
            ' passed straight on as the version.
            If Lbx_Versions.Enabled = True AndAlso Lbx_Versions.SelectedIndex >= 0 Then
                Set_Query_Command(Lbx_Versions.Items(Lbx_Versions.SelectedIndex))
            End If
        End If
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Help_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Help.Click
        Dim istr_Msg As String = ""

        istr_Msg = " [Localiza] - Clicando nesse botão irá abrir uma tela aonde deverá escolher um arquivo TXT existente com os comandos." & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= " [ Gravar ] - Clicando nesse botão irá abrir uma tela aonde deverá escolher o local para salvar um novo arquivo TXT com os comandos, ou apenas irá salvar o arquivo no local já definido no campo arquivo." & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= " [  Novo  ] clicando nesse botão irá habilitar o campo para você colar os seus comandos." & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= " [Cancelar] - clicando nesse botão irá cancelar a edição do campo de comandos." & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= " [ Salvar ] clicando nesse botão irá cancelar a edição do campo de comandos." & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= " [ Fechar ] clicando nesse botão irá fechar esta tela." & ControlChars.NewLine & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= " - Os valores de versões será mostrando no campo em formato de lista a esqueda desta tela." & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= " - Os comandos de banco de dados será mostrando ou editados no campo em formato a direita desta tela." & ControlChars.NewLine & ControlChars.NewLine & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= "Regras" & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= "1 - Será possível colocar mais de um comando na mesma versão, desde que em cada final de comando seja informado o caracter ponto e virgula;" & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= "2 - Para criar um novo comando em um arquivo existente basta clicar no botão novo que ele irá incrementar a versão após colar o comando e clicar no botão salvar." & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= "3 - Caso deseje criar um novo arquivo de atualização, certifique-se que ao abrir a tela o campo [Arquivo] esteja em branco." & ControlChars.NewLine & ControlChars.NewLine & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= "Criptografado / Normal" & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= "Esta opção serve para poder abrir um arquivo salvo com criptografia, ou normal." & ControlChars.NewLine
        istr_Msg &= "Você ainda poderá abrir um arquivo normal e salvar com criptografia. Uma vez feito isso você somente conseguirá abrir se antes selecionar Criptografado." & ControlChars.NewLine & ControlChars.NewLine
        istr_Msg &= "Esta formulário foi desenvolvido para uso exclusivo da nova função nos módulos chamada Update_Version_Database." & ControlChars.NewLine

        MessageBox.Show(istr_Msg, "Ajuda - Atualizador de comandos para o banco de dados", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
    End Sub

    Private Sub Lbx_Versions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lbx_Versions.SelectedIndexChanged
        With Lbx_Versions
            ' Selecting a version shows its query and enables Save, so an edit can then be written
            ' back through Set_Query_Command.
            If .SelectedItems.Count > 0 Then
                Txt_Query.Text = Get_Query_Command(CLng(.Items(.SelectedIndex).ToString))
                Tsp_Tools_Bars_Tsb_Saved_Command.Enabled = True
            End If
        End With
    End Sub

    Private Sub Chk_Line_Break_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Line_Break.CheckedChanged
        ' Late-bound access to Checked; this handler is wired only to the check box.
        Txt_Query.WordWrap = sender.Checked
    End Sub

    ''' <summary>
    ''' Only fills the path box. The caller does the parsing, so a cancelled dialog leaves the box
    ''' unchanged.
    ''' </summary>
    Private Sub Search_Path_File()
        With Ofd_Aux
            .FileName = ""
            .DefaultExt = "*.txt"
            .Filter = "Todos arquivos|*.*"
            .Multiselect = False
            .Title = "Seleciona o arquivo de atualização de banco de dados (TXT)."
            .RestoreDirectory = True
        End With
        If Ofd_Aux.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Txt_Path_File.Text = Ofd_Aux.FileName
                Txt_Path_File.Refresh()
                Txt_Path_File.Enabled = False
            Catch ex As Exception
                MessageBox.Show("Erro: " & ex.Message & ControlChars.NewLine & ControlChars.NewLine & "Entre em contato", "Erro na seleção dos arquivos TXT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Blank lines are skipped, and other lines are trimmed and collected until an END line closes
    ''' the block under the last BEG number read. Text after the final END is dropped. Any text
    ''' before a BEG, or between an END and the next BEG, goes into the next block, because the
    ''' buffer is reset only at END. An END with no BEG before it gets version 0.
    ''' </summary>
    Private Sub Load_File(File As String)
        Dim int_Version As Integer = 0
        Dim Buff_Query As String = ""
        Dim Row_Data As String = ""
        Dim Arc_Txt As StreamReader = Nothing

        If IO.File.Exists(File) = True Then
            Arc_Txt = New StreamReader(File, Encoding.Default)
            Try
                ' Kept so that Saved_File writes back in the encoding the file was read with.
                itxt_Encoder = Arc_Txt.CurrentEncoding
                While Not Arc_Txt.Peek() < 0
                    Row_Data = Arc_Txt.ReadLine()
                    ' The option must match how the file was saved. In "C" mode every line goes
                    ' through Crypt before the markers are checked, just as Saved_File passes each
                    ' marker and query through Crypt.
                    If Strings.Left(Tsp_Tools_Bars_Tscbx_Option.Text.Trim.ToUpper, 1) = "C" Then Row_Data = Clas_Main.Crypt(Row_Data)
                    If Row_Data.Trim().Length > 0 Then
                        If Strings.Left(Row_Data.Trim, istr_Begin.Trim.Length).ToUpper = istr_Begin.ToUpper Then
                            ' Parses what follows the marker. For "--- BEG # 3", the marker is 9
                            ' characters long, so Mid from 10 gives " 3", which trims to 3. A
                            ' non-numeric version makes CInt throw, and the Finally still closes
                            ' the reader.
                            int_Version = CInt(Mid(Row_Data, istr_Begin.Length + 1).Trim)
                            ' Versions may appear in any order; only the maximum drives new
                            ' numbering.
                            If iint_Major_Version < int_Version Then iint_Major_Version = int_Version
                        ElseIf Strings.Left(Row_Data.Trim, istr_End.Trim.Length).ToUpper = istr_End.ToUpper Then
                            Db_Update.Add(New Clas_Db_Update(int_Version, Buff_Query))
                            Lbx_Versions.Items.Add(int_Version)
                            Buff_Query = ""
                        Else
                            Buff_Query &= Row_Data.Trim & ControlChars.NewLine
                        End If
                    End If
                End While
            Finally
                Arc_Txt.Close()
            End Try
        Else
            MessageBox.Show("Caminho ou arquivo inválido, tente novamente", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the target completely, writing one BEG/query/END group per entry. The " " after
    ''' the BEG marker matches what Load_File's Mid and Trim expect.
    ''' </summary>
    Private Sub Saved_File(File As String)
        Dim Arc_Txt As StreamWriter = Nothing
        Dim Row_Data As String = ""

        If IO.File.Exists(File) = True Then IO.File.Delete(File)
        ' Not wrapped in Try, so a write failure leaves the writer unclosed.
        Arc_Txt = New StreamWriter(File, False, itxt_Encoder)

        For Each Item In Db_Update
            If Strings.Left(Tsp_Tools_Bars_Tscbx_Option.Text.Trim.ToUpper, 1) = "C" Then
                ' In crypt mode each of the three pieces goes through Crypt separately, and the
                ' query is passed as one multi-line string.
                Row_Data = Clas_Main.Crypt(istr_Begin & " " & Item.Versao) & ControlChars.NewLine
                Row_Data &= Clas_Main.Crypt(Item.Query) & ControlChars.NewLine
                Row_Data &= Clas_Main.Crypt(istr_End) & ControlChars.NewLine
            Else
                Row_Data = istr_Begin & " " & Item.Versao & ControlChars.NewLine
                Row_Data &= Item.Query & ControlChars.NewLine
                Row_Data &= istr_End & ControlChars.NewLine
            End If
            Arc_Txt.WriteLine(Row_Data)
        Next

        Arc_Txt.Close()
    End Sub
#End Region

#Region "Métodos Publicos"
    ''' <summary>
    ''' Returns an empty string for a version of zero or less, or when nothing matches. If a version
    ''' appears more than once, the last match wins, because each one overwrites Str_Query.
    ''' </summary>
    Public Function Get_Query_Command(Versao As Long) As String
        Dim Str_Query As String = ""
        Dim IL_Version As List(Of Clas_Db_Update)
        If Versao > 0 Then
            IL_Version = Db_Update.FindAll(Function(p) p.Versao = Versao)
            For Each Item In IL_Version
                ' Relies on Clas_Db_Update's ToString to produce the query text shown in the
                ' editor.
                Str_Query = Item.ToString
            Next
        End If
        Return Str_Query
    End Function

    ''' <summary>
    ''' Updates every entry sharing the version, so duplicate blocks from a file all receive the
    ''' same text. It does nothing for a version of zero or less.
    ''' </summary>
    Public Sub Set_Query_Command(Versao As Long)
        Dim IL_Version As List(Of Clas_Db_Update)
        If Versao > 0 Then
            IL_Version = Db_Update.FindAll(Function(p) p.Versao = Versao)
            For Each Item In IL_Version
                Item.Query = Txt_Query.Text
            Next
        End If
    End Sub
#End Region
End Class
