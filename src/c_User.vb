Imports System.Data.SqlClient

''' <summary>
''' Reads and changes tb_user rows through the shared objects of Mod_Koneksi. Each method calls
''' Koneksi for a freshly opened connection, runs one parameterised query and closes it after
''' success. Writes return a fixed success text or the exception message. Each caught exception is
''' passed to WriteLog.
''' </summary>
Public Class c_User
    Function CheckUser(ByVal Username As String)
        Dim _status As Boolean
        Try
            Koneksi()
            Cmd = New SqlCommand("select username from tb_user where username=@Username", Conn)
            ' If turns a Nothing argument into an empty string, so the parameter always carries a
            ' value; every method here does the same.
            Cmd.Parameters.AddWithValue("@Username", If(Username, ""))
            Dr = Cmd.ExecuteReader
            Dr.Read()
            ' HasRows is True when the query matched any row, so the Read result is not needed.
            _status = Dr.HasRows
        Catch ex As Exception
            _status = False
            WriteLog("User", ex.Message)
        End Try
        Conn.Close()
        Return _status
    End Function
    Function SaveUser(ByVal Username As String, ByVal Name As String, ByVal Level As String, ByVal Password As String)
        Dim _message As String = ""
        Try
            Koneksi()
            Dim SqlInsert As String = "insert into tb_user (username, pwd, level_akses, nama_login) values(@Username, @Password, @Level, @Name)"
            Cmd = New SqlCommand(SqlInsert, Conn)
            Cmd.Parameters.AddWithValue("@Username", If(Username, ""))
            Cmd.Parameters.AddWithValue("@Password", If(Password, ""))
            Cmd.Parameters.AddWithValue("@Level", If(Level, ""))
            Cmd.Parameters.AddWithValue("@Name", If(Name, ""))
            Cmd.ExecuteNonQuery()
            Conn.Close()
            ' Callers compare against this exact text; on failure the exception message is
            ' returned instead.
            _message = "Saving Success"
        Catch ex As Exception
            _message = ex.Message
            WriteLog("Save User", ex.Message)
        End Try
        Return _message
    End Function
    Function EditUser(ByVal Username As String, ByVal Name As String, ByVal Level As String, ByVal Password As String)
        Dim _message As String = ""
        Try
            Koneksi()
            Dim SqlUpdate As String = "update tb_user set nama_login=@Name, level_akses=@Level, pwd=@Password where username=@Username"
            Cmd = New SqlCommand(SqlUpdate, Conn)
            Cmd.Parameters.AddWithValue("@Name", If(Name, ""))
            Cmd.Parameters.AddWithValue("@Level", If(Level, ""))
            Cmd.Parameters.AddWithValue("@Password", If(Password, ""))
            Cmd.Parameters.AddWithValue("@Username", If(Username, ""))
            ' The affected-row count is not checked, so a username with no row still yields
            ' "Update Success"; DeleteUser behaves the same.
            Cmd.ExecuteNonQuery()
            Conn.Close()
            _message = "Update Success"
        Catch ex As Exception
            _message = ex.Message
            WriteLog("Edit User", ex.Message)
        End Try
        Return _message
    End Function
    Function DeleteUser(ByVal Username As String)
        Dim Result As String = ""
        Try
            Koneksi()
            Cmd = New SqlCommand("delete from tb_user where username=@Username", Conn)
            Cmd.Parameters.AddWithValue("@Username", If(Username, ""))
            Cmd.ExecuteNonQuery()
            Conn.Close()
            Result = "Delete Success"
        Catch ex As Exception
            Result = ex.Message
            WriteLog("Delete User", ex.Message)
        End Try
        Return Result
    End Function
    Function GetAllUser() As DataSet
        ' An empty filter makes each pattern '%%', which matches any non-null value, so every user
        ' with a non-null field is returned.
        Return SearchUser("")
    End Function
    Function SearchUser(ByVal Text As String) As DataSet
        Try
            Koneksi()
            Dim strSql As String = "select username as 'Username', nama_login as 'Name', level_akses as 'Level' from tb_user"
            ' The one parameter fills all three patterns; for example, "adm" matches a username
            ' "admin". Rows are sorted by Username.
            strSql += " where username like '%' + @param + '%' or nama_login like '%' + @param + '%' or level_akses like '%' + @param + '%' order by 1"
            DA = New SqlDataAdapter(strSql, Conn)
            DA.SelectCommand.Parameters.AddWithValue("@param", If(Text, ""))
            DS = New DataSet
            DA.Fill(DS)
            Conn.Close()
        Catch ex As Exception
            WriteLog("User", ex.Message)
        End Try
        ' DS is the shared module field, so after a failure this returns whatever it held before:
        ' an earlier result or Nothing.
        Return DS
    End Function
    Function GetDetail(ByVal Username As String) As DataSet
        Try
            Koneksi()
            ' Unlike the search, this query includes pwd and keeps the raw column names.
            DA = New SqlDataAdapter("select username, nama_login, level_akses, pwd from tb_user where username=@Username", Conn)
            DA.SelectCommand.Parameters.AddWithValue("@Username", If(Username, ""))
            DS = New DataSet
            DA.Fill(DS)
            Conn.Close()
        Catch ex As Exception
            WriteLog("User", ex.Message)
        End Try
        Return DS
    End Function
End Class
