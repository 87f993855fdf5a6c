Imports System.Data.SqlClient
Public Class c_entry
    ''' <summary>
    ''' Builds the next archive code from today's date in "MMddyyy" form followed by a four-digit
    ''' sequence. The query orders all codes by their last four characters, so the first row carries
    ''' the highest sequence across every day, not only today. That number plus one is padded to
    ''' four digits: a top code ending "0041" gives 41 + 1 = 42, formatted "0042". Past 9999 the
    ''' "0000" format prints five digits. With no rows the sequence starts at "0001", and on any
    ''' error an empty string is returned.
    ''' </summary>
    Function AutoCode()
        Dim _no As String = ""
        Try
            Koneksi()
            Cmd = New SqlCommand("select no_arsip from tb_arsip order by right(no_arsip, 4) desc", Conn)
            Dr = Cmd.ExecuteReader
            Dr.Read()
            If Not Dr.HasRows Then
                _no = Format(Today, "MMddyyy") + "0001"
            Else
                ' jika data sudah ada, kita membuat nomor selanjutnya
                _no = Format(Today, "MMddyyy") + Format(CDbl(Microsoft.VisualBasic.Right(Dr.Item("no_arsip"), 4)) + 1, "0000")
            End If
            Conn.Close()
            Return _no
        Catch ex As Exception
            _no = ""
            Return _no
        End Try
    End Function
    ''' <summary>
    ''' Creates the folder for one archive under the root path stored in tb_directory. There is no
    ''' Try block, so a missing directory row makes Item(0) throw to the caller. CreateDirectory
    ''' also creates the root folder if it does not exist.
    ''' </summary>
    Sub CreateFolder(ByVal ArchiveCode As String)
        Koneksi()
        Cmd = New SqlCommand("select top 1 directory from tb_directory", Conn)
        Dr = Cmd.ExecuteReader
        Dr.Read()
        Dim RootPath As String = Dr.Item(0)
        Dim completePath As String = RootPath + "\" + ArchiveCode
        If Not System.IO.Directory.Exists(completePath) Then
            System.IO.Directory.CreateDirectory(completePath)
        End If
        Conn.Close()
    End Sub
    ''' <summary>
    ''' Inserts the header row for a new archive and stamps tgl_created with today formatted as
    ''' text. Failures are only logged, so the caller gets no signal that the row was not written.
    ''' </summary>
    Sub InitialSaveArchive(ByVal ArchiveCode As String, ByVal DocNumber As String, ByVal Title As String, ByVal _Date As String, ByVal Information As String)
        Try
            Koneksi()
            Dim _Modified As String = Format(Today, "MM/dd/yyy")
            Dim values As String = "@ArchiveCode, @DocNumber, @Date, @Title, @Information, @Modified"
            Dim SqlInsert As String = "insert into tb_arsip(no_arsip, no_surat, tgl_surat, judul_surat, keterangan, tgl_created) values(" + values + ")"
            Cmd = New SqlCommand(SqlInsert, Conn)
            Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
            Cmd.Parameters.AddWithValue("@DocNumber", If(DocNumber, ""))
            Cmd.Parameters.AddWithValue("@Date", If(_Date, ""))
            Cmd.Parameters.AddWithValue("@Title", If(Title, ""))
            Cmd.Parameters.AddWithValue("@Information", If(Information, ""))
            Cmd.Parameters.AddWithValue("@Modified", _Modified)
            Cmd.ExecuteNonQuery()
            Conn.Close()
        Catch ex As Exception
            WriteLog("Initial Save Archive", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first stored root path, or an empty string when tb_directory has no row.
    ''' CreateFolder, SaveImage, DeleteAll, DeleteFolder and c_Setting.DeleteArchive all build their
    ''' paths from it.
    ''' </summary>
    Function GetPath()
        Dim _path As String = ""
        Koneksi()
        Cmd = New SqlCommand("select top 1 directory from tb_directory", Conn)
        Dr = Cmd.ExecuteReader
        Dr.Read()
        If Dr.HasRows Then
            _path = Dr.Item(0)
        End If
        Return _path
    End Function
    ''' <summary>
    ''' Records an image in tb_arsip_detail and returns the full path where it belongs,
    ''' root\code\name.jpg, or "Error" if the insert fails. The image file itself is not written
    ''' here.
    ''' </summary>
    Function SaveImage(ByVal ArchiveCode As String, ByVal ImageName As String)
        Dim SqlInsert As String
        Dim _Result As String = ""
        ' The path is resolved before the Try block, so a failure while reading the root path
        ' reaches the caller instead of returning "Error".
        Dim GetRoot As String = GetPath()  'Path Folder
        Dim _location As String = System.IO.Path.Combine(GetRoot, ArchiveCode, ImageName + ".jpg")
        Try
            Koneksi()
            Dim _Modified As String = Format(Today, "MM/dd/yyy")
            Dim values As String = "@ArchiveCode, @ImageName, @Location, @Modified"
            SqlInsert = "insert into tb_arsip_detail(no_arsip, nama_gambar, lokasi, tgl_created) values(" + values + ")"
            Cmd = New SqlCommand(SqlInsert, Conn)
            Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
            Cmd.Parameters.AddWithValue("@ImageName", If(ImageName, ""))
            Cmd.Parameters.AddWithValue("@Location", _location)
            Cmd.Parameters.AddWithValue("@Modified", _Modified)
            Cmd.ExecuteNonQuery()
            Conn.Close()
        Catch ex As Exception
            _location = "Error"
            WriteLog("Save Image", ex.Message)
        End Try
        Return _location
    End Function
    ''' <summary>
    ''' Overwrites every editable field of an existing archive and resets tgl_created to today.
    ''' UpdateArchive differs only in writing today to tgl_modified instead. Both return "Saving
    ''' Success", or "Error : " plus the message, and both log under "Update Archive".
    ''' </summary>
    Function SaveArchive(ByVal ArchiveCode As String, ByVal DocNumber As String, ByVal Title As String, ByVal _Date As String, ByVal Information As String)
        Dim _message As String = ""
        Try
            Koneksi()
            Dim _Modified As String = Format(Today, "MM/dd/yyy")
            Dim SqlUpdate As String = "update tb_arsip set no_surat=@DocNumber, tgl_surat=@Date, judul_surat=@Title, keterangan=@Information, tgl_created=@Modified"
            SqlUpdate += " where no_arsip=@ArchiveCode"
            Cmd = New SqlCommand(SqlUpdate, Conn)
            Cmd.Parameters.AddWithValue("@DocNumber", If(DocNumber, ""))
            Cmd.Parameters.AddWithValue("@Date", If(_Date, ""))
            Cmd.Parameters.AddWithValue("@Title", If(Title, ""))
            Cmd.Parameters.AddWithValue("@Information", If(Information, ""))
            Cmd.Parameters.AddWithValue("@Modified", _Modified)
            Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
            Cmd.ExecuteNonQuery()
            Conn.Close()
            _message = "Saving Success"
        Catch ex As Exception
            _message = "Error : " + vbCrLf + ex.Message
            WriteLog("Update Archive", ex.Message)
        End Try
        Return _message
    End Function
    Function UpdateArchive(ByVal ArchiveCode As String, ByVal DocNumber As String, ByVal Title As String, ByVal _Date As String, ByVal Information As String)
        Dim _message As String = ""
        Try
            Koneksi()
            Dim _tgl_mod As String = Format(Today, "MM/dd/yyy")
            Dim SqlUpdate As String = "update tb_arsip set no_surat=@DocNumber, tgl_surat=@Date, judul_surat=@Title, keterangan=@Information, tgl_modified = @TglMod"
            SqlUpdate += " where no_arsip=@ArchiveCode"
            Cmd = New SqlCommand(SqlUpdate, Conn)
            Cmd.Parameters.AddWithValue("@DocNumber", If(DocNumber, ""))
            Cmd.Parameters.AddWithValue("@Date", If(_Date, ""))
            Cmd.Parameters.AddWithValue("@Title", If(Title, ""))
            Cmd.Parameters.AddWithValue("@Information", If(Information, ""))
            Cmd.Parameters.AddWithValue("@TglMod", _tgl_mod)
            Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
            Cmd.ExecuteNonQuery()
            Conn.Close()
            _message = "Saving Success"
        Catch ex As Exception
            _message = "Error : " + vbCrLf + ex.Message
            WriteLog("Update Archive", ex.Message)
        End Try
        Return _message
    End Function
    ''' <summary>
    ''' Returns True only when a row with this code exists. A failed query also yields False.
    ''' </summary>
    Function CheckArchiveCode(ByVal ArchiveCode As String)
        Dim _status As Boolean
        Try
            Koneksi()
            Dim Sql As String = "select no_arsip from tb_arsip where no_arsip=@ArchiveCode"
            Cmd = New SqlCommand(Sql, Conn)
            Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
            Dr = Cmd.ExecuteReader
            Dr.Read()
            If Dr.HasRows Then
                _status = True
            Else
                _status = False
            End If
        Catch ex As Exception
            _status = False
        End Try
        Conn.Close()
        Return _status
    End Function
    ''' <summary>
    ''' Builds the next image name for an archive from the code plus a three-digit sequence. Names
    ''' are sorted descending as strings, so the first row holds the highest sequence while all
    ''' names share one prefix and width. Its last three characters plus one are padded to three
    ''' digits: a highest name ending "007" gives 7 + 1 = 8, so the result is the code followed by
    ''' "008". With no images it returns the code plus "001". Errors are not caught.
    ''' </summary>
    Function CreateImageName(ByVal ArchiveCode As String)
        Koneksi()
        Dim StrName As String
        Dim SqlName As String = "select nama_gambar from tb_arsip_detail where no_arsip=@ArchiveCode order by nama_gambar desc"
        Cmd = New SqlCommand(SqlName, Conn)
        Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
        Dr = Cmd.ExecuteReader
        Dr.Read()
        If Not Dr.HasRows Then
            'jika data belum ada
            StrName = ArchiveCode + "001"
        Else
            StrName = ArchiveCode + Format(CDbl(Microsoft.VisualBasic.Right(Dr.Item("nama_gambar"), 3)) + 1, "000")
        End If
        Conn.Close()
        Return StrName
    End Function
    ''' <summary>
    ''' Returns the open reader over the archive's images, ordered by name and positioned before the
    ''' first row, so the caller advances it with Read().
    ''' </summary>
    Function GetAllImage(ByVal ArchiveCode As String)
        Koneksi()
        Dim SqlReader As String = "select nama_gambar, lokasi from tb_arsip_detail where no_arsip =@ArchiveCode order by 1"
        Cmd = New SqlCommand(SqlReader, Conn)
        Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
        Dr = Cmd.ExecuteReader
        Return Dr
    End Function
    ''' <summary>
    ''' Removes one image: first its detail row, then the file at the path the caller supplies,
    ''' which is not looked up from the row. Returns an empty string on success or the exception
    ''' message.
    ''' </summary>
    Function DeleteSelected(ByVal ArchiveCode As String, ByVal ImageName As String, ByVal Path As String)
        Dim Result As String = ""
        Try
            Koneksi()
            Dim Sqldel As String = "delete from tb_arsip_detail where no_arsip=@ArchiveCode and nama_gambar =@ImageName"
            Cmd = New SqlCommand(Sqldel, Conn)
            Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
            Cmd.Parameters.AddWithValue("@ImageName", If(ImageName, ""))
            Cmd.ExecuteNonQuery()
            Conn.Close()
            'Hapus File
            If System.IO.File.Exists(Path) Then
                System.IO.File.Delete(Path)
                Application.DoEvents()
            End If
        Catch ex As Exception
            Result = ex.Message
            WriteLog("Delete Image", ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Removes every image of one archive, both rows and files, but keeps the archive's folder and
    ''' header row.
    ''' </summary>
    Function DeleteAll(ByVal ArchiveCode As String)
        Dim Result As String = ""
        Try
            Koneksi()
            Dim Sqldel As String = "delete from tb_arsip_detail where no_arsip=@ArchiveCode"
            Cmd = New SqlCommand(Sqldel, Conn)
            Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
            Cmd.ExecuteNonQuery()
            Conn.Close()
            'Hapus File
            Dim GetRoot As String = GetPath() & "\" & ArchiveCode & "\*.*"
            ' Kill raises an error when no file matches the pattern, so Dir is checked first to
            ' skip an empty folder.
            If Dir(GetRoot) <> "" Then Kill(GetRoot)
        Catch ex As Exception
            Result = ex.Message
            WriteLog("Delete Image All", ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Deletes one archive completely: detail rows before the header row, then its folder through
    ''' DeleteFolder. Folder errors are logged inside DeleteFolder and never reach Result. An empty
    ''' result therefore means the database rows are gone but says nothing of the folder.
    ''' </summary>
    Function DeleteArchive(ByVal ArchiveCode As String)
        Dim Result As String = ""
        Try
            Koneksi()
            Dim Sqldel As String = "delete from tb_arsip_detail where no_arsip=@ArchiveCode"
            Cmd = New SqlCommand(Sqldel, Conn)
            Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
            Cmd.ExecuteNonQuery()

            Koneksi()
            Dim _Sqldel As String = "delete from tb_arsip where no_arsip=@ArchiveCode"
            Cmd = New SqlCommand(_Sqldel, Conn)
            Cmd.Parameters.AddWithValue("@ArchiveCode", If(ArchiveCode, ""))
            Cmd.ExecuteNonQuery()
            Conn.Close()

            DeleteFolder(ArchiveCode)
        Catch ex As Exception
            Result = ex.Message
            WriteLog("Delete Archive", ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Deletes the archive folder and everything in it, and skips a folder that does not exist
    ''' without raising an error.
    ''' </summary>
    Sub DeleteFolder(ByVal ArchiveCode As String)
        Try
            Dim path As String = GetPath() + "\" + ArchiveCode
            If System.IO.Directory.Exists(path) Then
                System.IO.Directory.Delete(path, True)
            End If
        Catch ex As Exception
            WriteLog("Delete Folder", ex.Message)
        End Try
    End Sub
End Class
