' Edits one company record in the MySQL table `empresa` through an ADODB connection. On load,
' Localizar reads the first row into the text boxes and two logo picture boxes. It also sets
' idbl_Id_Empresa, which tells the save button whether to build an INSERT or an UPDATE. Focus
' handlers strip and reformat the document, postal code and phone fields while they are edited.
' Double-clicking a logo opens a file dialog whose FileOk handler loads the chosen image into the
' box that asked for it.
Imports System.ComponentModel
Imports Falcon_Sup

Public Class Frm_Empresa

    ''' <summary>
    ''' Zero means no row has been loaded or saved yet, so the next save inserts. Any other value is
    ''' the id used in the UPDATE's WHERE clause; Localizar and the first successful insert set it.
    ''' </summary>
    Private idbl_Id_Empresa As Double = 0

    Private Sub Frm_Empresa_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Owner is Nothing when the form is shown without an owner, and then the form keeps its
        ' own icon.
        If Me.Owner IsNot Nothing Then
            Me.Icon = Me.Owner.Icon
        End If

        Call Localizar()

    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click

        Me.Close()

    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Saved_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Saved.Click

        Dim Str_SQL As String = String.Empty

        Try

            If Me.idbl_Id_Empresa = 0 Then

                '   Insert

                Str_SQL = "INSERT INTO `empresa` SET " & _
                          "`id_empresa` = " & Convert.ToDouble(Me.Txt_Id_Empresa.Text) & ","

            Else

                '   Update

                Str_SQL = "UPDATE `empresa` SET "

            End If

            ' Both branches end so this shared column list appends cleanly. With id 0 and box text
            ' 5 the result is "INSERT INTO `empresa` SET `id_empresa` = 5,  `sigla` = '...', ...".
            ' With stored id 5 it is "UPDATE `empresa` SET   `sigla` = '...', ... WHERE
            ' `id_empresa` = 5".
            Str_SQL &= "  `sigla` = '" & Clas_Main.Set_String_MySql(Me.Txt_Sigla.Text) & "', " & _
                      "`razao_social` = '" & Clas_Main.Set_String_MySql(Me.Txt_Razao_Social.Text) & "', " & _
                      "`cnpj` = '" & Clas_Main.Set_String_MySql(Me.Txt_Cnpj.Text) & "', " & _
                      "`inscricao_estadual` = '" & Clas_Main.Set_String_MySql(Me.Txt_Inscricao_Estadual.Text) & "', " & _
                      "`inscricao_municipal` = '" & Clas_Main.Set_String_MySql(Me.Txt_Inscricao_Municipal.Text) & "', " & _
                      "`endereco` = '" & Clas_Main.Set_String_MySql(Me.Txt_Endereco.Text) & "', " & _
                      "`numero` = '" & Clas_Main.Set_String_MySql(Me.Txt_Numero.Text) & "', " & _
                      "`complemento` = '" & Clas_Main.Set_String_MySql(Me.Txt_Complemento.Text) & "', " & _
                      "`cidade` = '" & Clas_Main.Set_String_MySql(Me.Txt_Cidade.Text) & "', " & _
                      "`bairro` = '" & Clas_Main.Set_String_MySql(Me.Txt_Bairro.Text) & "', " & _
                      "`uf` = '" & Clas_Main.Set_String_MySql(Me.Txt_Uf.Text) & "', " & _
                      "`cep` = '" & Clas_Main.Set_String_MySql(Me.Txt_Cep.Text) & "', " & _
                      "`fone` = '" & Clas_Main.Set_String_MySql(Me.Txt_Fone.Text) & "', " & _
                      "`fax` = '" & Clas_Main.Set_String_MySql(Me.Txt_Fax.Text) & "', " & _
                      "`endereco_web` = '" & Clas_Main.Set_String_MySql(Me.Txt_Endereco_Web.Text) & "'"

            If Me.idbl_Id_Empresa > 0 Then Str_SQL &= " WHERE `id_empresa` = " & Me.idbl_Id_Empresa

            ' If Execute throws, the id stays unchanged and the images below are not saved,
            ' because control jumps to the Catch.
            Clas_MySQL.Adodb_Connection.Execute(Str_SQL)

            ' After the first insert the row exists, so later saves update it by this id.
            If Me.idbl_Id_Empresa = 0 Then
                ' The stored id is taken from the same text box and conversion used in the INSERT,
                ' so the next save's WHERE matches the row just written.
                Me.idbl_Id_Empresa = Convert.ToDouble(Me.Txt_Id_Empresa.Text)
                ' The id is locked once a row exists, so later updates keep targeting that row.
                Me.Txt_Id_Empresa.Enabled = False
            End If

            ' The images are written on every save, insert or update, keyed by the id text and the
            ' given column and table names.
            Save_Image_Picture_Box(Me.Txt_Id_Empresa.Text, Me.Pbx_Logotipo, "logotipo", "empresa")
            Save_Image_Picture_Box(Me.Txt_Id_Empresa.Text, Me.Pbx_Logotipo_Vertical, "logotipo_vertical", "empresa")

        Catch ex As Exception

            With Clas_MySQL.Adodb_Connection

                ' When the ADODB provider has recorded errors, the last one's description is shown
                ' instead of the .NET exception message.
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString(), Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Else
                    MessageBox.Show("Erro: " & ex.Message, Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End If

            End With

        End Try

    End Sub

    Private Sub Numeric_Fields_GotFocus(sender As Object, e As EventArgs) Handles Txt_Cnpj.GotFocus, Txt_Cep.GotFocus

        ' sender is Object, so .Text and SelectAll are late-bound calls on the TextBox. The field
        ' is reduced to its digits for editing and reformatted again on LostFocus.
        sender.Text = Numeric_Only(sender.Text)

        sender.SelectAll()

    End Sub

    Private Sub Txt_Cnpj_LostFocus(sender As Object, e As EventArgs) Handles Txt_Cnpj.LostFocus

        sender.Text = Get_Format_Valid_Cpf_Cnpj(sender.Text)

    End Sub

    Private Sub Txt_Cep_LostFocus(sender As Object, e As EventArgs) Handles Txt_Cep.LostFocus

        sender.Text = Format_Postal_Code(sender.Text)

    End Sub

    Private Sub Phones_GotFocus(sender As Object, e As EventArgs) Handles Txt_Fone.GotFocus, Txt_Fax.GotFocus

        sender.Text = Numeric_Only(sender.Text)

        ' Typing is capped at 11 characters while the bare digits are edited. LostFocus raises the
        ' cap to 15 for the formatted text.
        sender.MaxLength = 11

        sender.SelectAll()

    End Sub

    Private Sub Phones_LostFocus(sender As Object, e As EventArgs) Handles Txt_Fone.LostFocus, Txt_Fax.LostFocus

        sender.MaxLength = 15
        sender.Text = Format_Phone(sender.text, "00")

    End Sub

    ''' <summary>
    ''' The id box shares this key filter with the CNPJ, CEP and phone fields.
    ''' </summary>
    Private Sub Numeric_Fields_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Cnpj.KeyPress, Txt_Cep.KeyPress, Txt_Id_Empresa.KeyPress, Txt_Fone.KeyPress, Txt_Fax.KeyPress

        Integer_Only(e.KeyChar)

    End Sub

    Private Sub Other_Fields_GotFocus(sender As Object, e As EventArgs) Handles Txt_Bairro.GotFocus, Txt_Complemento.GotFocus, Txt_Endereco.GotFocus, Txt_Razao_Social.GotFocus, Txt_Sigla.GotFocus, Txt_Numero.GotFocus, Txt_Endereco_Web.GotFocus, Txt_Cidade.GotFocus, Txt_Uf.GotFocus, Txt_Inscricao_Municipal.GotFocus, Txt_Inscricao_Estadual.GotFocus

        sender.SelectAll()

    End Sub

    ''' <summary>
    ''' Only five of the text fields are recased here. Sigla, number, UF, web address and the two
    ''' registrations keep the text exactly as typed.
    ''' </summary>
    Private Sub Other_Fields_LostFocus(sender As Object, e As EventArgs) Handles Txt_Bairro.LostFocus, Txt_Complemento.LostFocus, Txt_Endereco.LostFocus, Txt_Razao_Social.LostFocus, Txt_Cidade.LostFocus

        sender.Text = Get_First_ToUpper(sender.Text.ToString(), False)

    End Sub

    Private Sub Pbx_Pictures_DoubleClick(sender As Object, e As EventArgs) Handles Pbx_Logotipo.DoubleClick, Pbx_Logotipo_Vertical.DoubleClick

        With Me.Ofd_Pictures

            .FileName = ""
            .DefaultExt = ".png"
            .Filter = "PNG|*.png|JPEG|*.jpg|BMP|*.bmp"
            .Multiselect = False
            .Title = "Selecione uma imagem"
            ' The Tag records which picture box opened the dialog, because one dialog serves both
            ' boxes and FileOk only receives the dialog.
            .Tag = sender.Name

            ' The dialog result is ignored, since the image is applied only in FileOk, which fires
            ' when a file is accepted.
            .ShowDialog()

        End With

    End Sub

    Private Sub Ofd_Pictures_FileOk(sender As Object, e As CancelEventArgs) Handles Ofd_Pictures.FileOk

        With Me.Ofd_Pictures

            ' An exact match is used for the horizontal logo because "pbx_logotipo_vertical" also
            ' contains "pbx_logotipo". A Contains test here would send both boxes to the first
            ' branch.
            If .Tag.ToString().ToLower() = "pbx_logotipo" Then

                Set_Picture_Box_Image(Me.Pbx_Logotipo, .FileName)

            ElseIf .Tag.ToString().ToLower().Contains("pbx_logotipo_vertical") Then

                Set_Picture_Box_Image(Me.Pbx_Logotipo_Vertical, .FileName)

            End If

            ' The Tag is cleared so a later FileOk cannot reuse a stale target.
            .Tag = ""

        End With

    End Sub

    ''' <summary>
    ''' Loads the file into memory so it is not kept open, and disposes the image it replaces.
    ''' </summary>
    Private Sub Set_Picture_Box_Image(ByVal Pbx As PictureBox, ByVal Str_File As String)

        Dim Img_Old As Image = Pbx.Image

        ' If reading or decoding the file throws, this assignment never happens and the box keeps
        ' its old image.
        Pbx.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Str_File)))

        ' The old image is disposed only after the box has been given its replacement.
        If Img_Old IsNot Nothing Then Img_Old.Dispose()

    End Sub

    Private Sub Localizar()

        ' Every row is selected, but only the current first row is read; the form handles a single
        ' company.
        Dim Str_SQL As String = "SELECT * FROM `empresa`"
        Dim Rst_Empresa As New ADODB.Recordset

        Try

            If Clas_MySQL.Query_Consult(Str_SQL, Rst_Empresa, True, True) Then

                With Rst_Empresa

                    ' Only an open recordset is read and closed.
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then

                        If .RecordCount > 0 Then

                            ' IIf evaluates both branches before choosing, and its Object result
                            ' is converted to Double for the field.
                            Me.idbl_Id_Empresa = IIf(IsDBNull(.Fields("id_empresa").Value), 0, .Fields("id_empresa").Value)

                            ' A null id shows as "0" in the box, matching the zero that means no
                            ' record.
                            Me.Txt_Id_Empresa.Text = IIf(IsDBNull(.Fields("id_empresa").Value), 0, .Fields("id_empresa").Value)
                            Me.Txt_Sigla.Text = IIf(IsDBNull(.Fields("sigla").Value), "", .Fields("sigla").Value)
                            Me.Txt_Razao_Social.Text = IIf(IsDBNull(.Fields("razao_social").Value), "", .Fields("razao_social").Value)
                            Me.Txt_Cnpj.Text = IIf(IsDBNull(.Fields("cnpj").Value), "", .Fields("cnpj").Value)
                            Me.Txt_Inscricao_Estadual.Text = IIf(IsDBNull(.Fields("inscricao_estadual").Value), "", .Fields("inscricao_estadual").Value)
                            Me.Txt_Inscricao_Municipal.Text = IIf(IsDBNull(.Fields("inscricao_municipal").Value), "", .Fields("inscricao_municipal").Value)
                            Me.Txt_Endereco.Text = IIf(IsDBNull(.Fields("endereco").Value), "", .Fields("endereco").Value)
                            Me.Txt_Numero.Text = IIf(IsDBNull(.Fields("numero").Value), "", .Fields("numero").Value)
                            Me.Txt_Complemento.Text = IIf(IsDBNull(.Fields("complemento").Value), "", .Fields("complemento").Value)
                            Me.Txt_Cidade.Text = IIf(IsDBNull(.Fields("cidade").Value), "", .Fields("cidade").Value)
                            Me.Txt_Bairro.Text = IIf(IsDBNull(.Fields("bairro").Value), "", .Fields("bairro").Value)
                            Me.Txt_Uf.Text = IIf(IsDBNull(.Fields("uf").Value), "", .Fields("uf").Value)
                            Me.Txt_Cep.Text = IIf(IsDBNull(.Fields("cep").Value), "", .Fields("cep").Value)
                            Me.Txt_Fone.Text = IIf(IsDBNull(.Fields("fone").Value), "", .Fields("fone").Value)
                            Me.Txt_Fax.Text = IIf(IsDBNull(.Fields("fax").Value), "", .Fields("fax").Value)
                            Me.Txt_Endereco_Web.Text = IIf(IsDBNull(.Fields("endereco_web").Value), "", .Fields("endereco_web").Value)

                            ' The logos come from the same recordset row, by column name, before
                            ' the recordset is closed.
                            Get_PictureBox_Stream(Rst_Empresa, Me.Pbx_Logotipo, "logotipo")
                            Get_PictureBox_Stream(Rst_Empresa, Me.Pbx_Logotipo_Vertical, "logotipo_vertical")

                        End If

                        .Close()

                    End If

                End With

            End If

            ' The id can be typed only when no record was loaded. This also runs when the query
            ' fails or returns no rows.
            Me.Txt_Id_Empresa.Enabled = (Me.idbl_Id_Empresa = 0)

        Catch ex As Exception

            MessageBox.Show("Erro: " & ex.Message, Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Stop)

        Finally

            ' Releasing the reference runs whether or not an exception occurred.
            Rst_Empresa = Nothing

        End Try

    End Sub

End Class
