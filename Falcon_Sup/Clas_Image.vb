Public Module Clas_Image

    Public Sub Save_Image_Picture_Box(ByVal Id As String, ByVal Picture As PictureBox, ByVal Field As String, ByVal Table As String)
    End Sub

    Public Sub Get_PictureBox_Stream(ByVal Rst As ADODB.Recordset, ByVal Picture As PictureBox, ByVal Field As String)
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
