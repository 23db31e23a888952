Public Module Clas_Image

    ''' <summary>
    ''' Grava a imagem do PictureBox (PNG) no campo BLOB Field da linha de Table cuja chave
    ''' `id_[Table]` é Id; sem imagem, o campo fica nulo.
    ''' </summary>
    Public Sub Save_Image_Picture_Box(ByVal Id As String, ByVal Picture As PictureBox, ByVal Field As String, ByVal Table As String)
        Dim lobj_Image As Object = DBNull.Value
        If Picture.Image IsNot Nothing Then
            Using lstm As New IO.MemoryStream
                Picture.Image.Save(lstm, Imaging.ImageFormat.Png)
                lobj_Image = lstm.ToArray()
            End Using
        End If
        Dim lstr_Table As String = Table.Replace("`", "")
        Dim lcmd As New ADODB.Command With {.ActiveConnection = Adodb_Connection,
            .CommandText = "UPDATE `" & lstr_Table & "` SET `" & Field.Replace("`", "") & "` = ? WHERE `id_" & lstr_Table & "` = ?"}
        lcmd.Parameters.Add(lcmd.CreateParameter("imagem", ADODB.DataTypeEnum.adLongVarBinary, , , lobj_Image))
        lcmd.Parameters.Add(lcmd.CreateParameter("id", ADODB.DataTypeEnum.adVarChar, , , Id))
        lcmd.Execute()
    End Sub

    ''' <summary>Mostra no PictureBox a imagem do campo BLOB Field da linha atual de Rst; nulo limpa a imagem.</summary>
    Public Sub Get_PictureBox_Stream(ByVal Rst As ADODB.Recordset, ByVal Picture As PictureBox, ByVal Field As String)
        Picture.Image = Nothing
        If TypeOf Rst.Fields(Field).Value Is Byte() Then
            Using lstm As New IO.MemoryStream(CType(Rst.Fields(Field).Value, Byte()))
                Picture.Image = New Bitmap(Image.FromStream(lstm))
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Logotipo da empresa (campo `logotipo` da tabela `empresa` do banco [prefixo]_[empresa])
    ''' para a lista de empresas; sem logotipo, uma imagem em branco.
    ''' </summary>
    Public Function Get_Logo_Company_ListView(ByVal Company As String) As Image
        Dim lrst As New ADODB.Recordset
        Dim lstr_Schema As String = (Tables_Prefix & "_" & Company).ToLower.Replace("`", "")
        If Query_Consult("SELECT `logotipo` FROM `" & lstr_Schema & "`.`empresa` LIMIT 1", lrst, False, False) Then
            If lrst.RecordCount > 0 AndAlso TypeOf lrst.Fields("logotipo").Value Is Byte() Then
                Try
                    Using lstm As New IO.MemoryStream(CType(lrst.Fields("logotipo").Value, Byte()))
                        Return New Bitmap(Image.FromStream(lstm))
                    End Using
                Catch ex As ArgumentException
                End Try
            End If
        End If
        Return New Bitmap(48, 48)
    End Function

End Module
