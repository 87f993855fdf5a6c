Imports System.Data.SqlClient
Imports System.IO

Public Class c_Setting
    ''' <summary>
    ''' Empties the archive tables and resets the archive root folder. Detail rows are deleted
    ''' before header rows, the same order c_entry.DeleteArchive uses for a single archive. Then the
    ''' folder from GetPath is removed with all its contents and recreated empty. Returns "Delete
    ''' Success", or "Error : " plus the message on the first failure, in which case later steps are
    ''' skipped.
    ''' </summary>
    Function DeleteArchive()
        Dim Result As String = ""
        Try
            Dim entry As New c_entry
            Koneksi()
            Dim Sqldel As String = "delete from tb_arsip_detail"
            Cmd = New SqlCommand(Sqldel, Conn)
            Cmd.ExecuteNonQuery()

            Koneksi()
            Dim _Sqldel As String = "delete from tb_arsip"
            Cmd = New SqlCommand(_Sqldel, Conn)
            Cmd.ExecuteNonQuery()

            'Delete Folder
            Dim RootPath As String = entry.GetPath()
            If Directory.Exists(RootPath) Then
                Directory.Delete(RootPath, True)
            End If
            ' GetPath yields an empty string when tb_directory has no row, and the non-empty test
            ' keeps the method from creating a folder in that case.
            If RootPath <> "" And Not Directory.Exists(RootPath) Then
                Directory.CreateDirectory(RootPath)
            End If
            Result = "Delete Success"
        Catch ex As Exception
            Result = "Error : " + vbCrLf + ex.Message
            WriteLog("Delete Archive", ex.Message)
        End Try
        Return Result
    End Function
    Function DeleteLog()
        Dim Result As String = ""
        Try
            Koneksi()
            Dim Sqldel As String = "delete from tb_log"
            Cmd = New SqlCommand(Sqldel, Conn)
            Cmd.ExecuteNonQuery()
            Result = "Delete Success"
        Catch ex As Exception
            Result = "Error : " + vbCrLf + ex.Message
            WriteLog("Delete Log", ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Deletes every account except the named one, so passing the logged-in username leaves that
    ''' account as the only row in tb_user.
    ''' </summary>
    Function DeleteUser(ByVal Username As String)
        Dim Result As String = ""
        Try
            Koneksi()
            Dim Sqldel As String = "delete from tb_user where username !=@Username"
            Cmd = New SqlCommand(Sqldel, Conn)
            Cmd.Parameters.AddWithValue("@Username", If(Username, ""))
            Cmd.ExecuteNonQuery()
            Result = "Delete Success"
        Catch ex As Exception
            Result = "Error : " + vbCrLf + ex.Message
            WriteLog("Delete User", ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Runs the directory query, moves the reader to its first row and returns the reader itself,
    ''' so the caller reads the current row directly. Any exception is discarded without logging,
    ''' and the shared reader is returned as it then stands.
    ''' </summary>
    Function CheckPath()
        Try
            Koneksi()
            Cmd = New SqlCommand("select directory from tb_directory", Conn)
            Dr = Cmd.ExecuteReader
            Dr.Read()
        Catch ex As Exception
        End Try
        Return Dr
    End Function
    ''' <summary>
    ''' Keeps the directory setting by inserting the path when tb_directory is empty and updating it
    ''' otherwise. Returns "Saving Success", or "Error : " plus the message.
    ''' </summary>
    Function SaveSetting(ByVal Directory As String)
        Dim _message As String = ""
        Try
            'check apakah sudah ada
            Koneksi()
            Cmd = New SqlCommand("select directory from tb_directory", Conn)
            Dr = Cmd.ExecuteReader
            Dr.Read()
            If Not Dr.HasRows Then
                'jika belum ada, lakukan insert

                Koneksi()
                Dim SqlInsert As String
                SqlInsert = "insert into tb_directory (directory) values(@Directory)"
                Cmd = New SqlCommand(SqlInsert, Conn)
                Cmd.Parameters.AddWithValue("@Directory", If(Directory, ""))
                Cmd.ExecuteNonQuery()

            Else
                'jika ada lakukan update
                Koneksi()
                Dim SqlUpdate As String
                ' There is no WHERE clause, so every row in tb_directory receives the new path.
                SqlUpdate = "update tb_directory set directory=@Directory"
                Cmd = New SqlCommand(SqlUpdate, Conn)
                Cmd.Parameters.AddWithValue("@Directory", If(Directory, ""))
                Cmd.ExecuteNonQuery()
            End If
            _message = "Saving Success"
        Catch ex As Exception
            _message = "Error : " + vbCrLf + ex.Message
            WriteLog("Save Setting", ex.Message)
        End Try
        Return _message
    End Function
    ''' <summary>
    ''' COUNT(column) counts only non-null values. The result is 0 both for an empty tb_arsip and
    ''' for a failed query, and callers cannot tell the two apart. GetCount_User and GetCount_log
    ''' follow the same pattern.
    ''' </summary>
    Function GetCount_Archive()
        Dim total As Long
        Try
            Koneksi()
            Cmd = New SqlCommand("select count(no_arsip) from tb_arsip", Conn)
            Dr = Cmd.ExecuteReader
            Dr.Read()
            total = Dr.Item(0)
        Catch ex As Exception
            total = 0
        End Try
        Return total
    End Function
    Function GetCount_User()
        Dim total As Long
        Try
            Koneksi()
            Cmd = New SqlCommand("select count(username) from tb_user", Conn)
            Dr = Cmd.ExecuteReader
            Dr.Read()
            total = Dr.Item(0)
        Catch ex As Exception
            total = 0
        End Try
        Return total
    End Function
    Function GetCount_log()
        Dim total As Long
        Try
            Koneksi()
            Cmd = New SqlCommand("select count(id) from tb_log", Conn)
            Dr = Cmd.ExecuteReader
            Dr.Read()
            total = Dr.Item(0)
        Catch ex As Exception
            total = 0
        End Try
        Return total
    End Function
    ''' <summary>
    ''' Compares the given password with the stored pwd of the user named in My.Settings.Username.
    ''' Callers should check for the exact string "OK": a mismatch gives "Incorrect Password", and
    ''' any failure gives the raw exception message.
    ''' </summary>
    Function CheckPassword(ByVal password As String)
        Dim Result As String = ""
        Try
            Dim Username As String = My.Settings.Username

            Koneksi()
            Cmd = New SqlCommand("select pwd from tb_user where username =@Username", Conn)
            Cmd.Parameters.AddWithValue("@Username", If(Username, ""))
            Dr = Cmd.ExecuteReader
            Dr.Read()
            ' If no row matches, or pwd is NULL, this read throws and the catch returns the
            ' exception message instead.
            Dim Pass As String = Dr.Item(0)
            If password <> Pass Then
                Result = "Incorrect Password"
            Else
                Result = "OK"
            End If
        Catch ex As Exception
            Result = ex.Message
            WriteLog("Change Password", ex.Message)
        End Try
        Conn.Close()
        Return Result
    End Function
    ''' <summary>
    ''' Writes the new password as given for the user in My.Settings.Username. The affected row
    ''' count is not checked, so the success text is returned even when no row matched.
    ''' </summary>
    Function ChangePassword(ByVal password As String)
        Dim Result As String = ""
        Try
            Dim Username As String = My.Settings.Username
            Koneksi()
            Cmd = New SqlCommand("update tb_user set pwd=@Password where username =@Username", Conn)
            Cmd.Parameters.AddWithValue("@Password", If(password, ""))
            Cmd.Parameters.AddWithValue("@Username", If(Username, ""))
            Cmd.ExecuteNonQuery()

            Result = "Change Password Success"
        Catch ex As Exception
            Result = ex.Message
            WriteLog("Change Password", ex.Message)
        End Try
        Conn.Close()
        Return Result
    End Function
    ''' <summary>
    ''' Unlike DeleteUser, this removes every account, including the current one. Errors are logged
    ''' under the same "Delete User" label.
    ''' </summary>
    Function ClearUser()
        Dim Result As String = ""
        Try
            Koneksi()
            Dim Sqldel As String = "delete from tb_user"
            Cmd = New SqlCommand(Sqldel, Conn)
            Cmd.ExecuteNonQuery()
            Result = "Delete Success"
        Catch ex As Exception
            Result = "Error : " + vbCrLf + ex.Message
            WriteLog("Delete User", ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' After this, GetPath returns an empty string, and CreateFolder throws when it reads the
    ''' missing row.
    ''' </summary>
    Function ClearDirectory()
        Dim Result As String = ""
        Try
            Koneksi()
            Dim Sqldel As String = "delete from tb_directory"
            Cmd = New SqlCommand(Sqldel, Conn)
            Cmd.ExecuteNonQuery()
            Result = "Delete Success"
        Catch ex As Exception
            Result = "Error : " + vbCrLf + ex.Message
            WriteLog("Delete Directory", ex.Message)
        End Try
        Return Result
    End Function
End Class
