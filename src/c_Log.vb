''' <summary>
''' Reads tb_log into a DataSet for one calendar day or an inclusive day range, optionally narrowed
''' by a text search. Each method calls Koneksi(), builds an adapter over the shared conn, binds its
''' parameters, fills a new DataSet kept in the shared DS field and returns it. All four select the
''' same aliased columns, so their tables share one shape. Failures go to WriteLog under "Log"
''' instead of being thrown.
''' </summary>
Public Class c_Log
    Function GetLogSelect(ByVal _date As String)
        Try
            Koneksi()
            Dim strSql As String = "select tgl_log as 'Date', username as 'Author', Modul, action_log as 'Action Log' from tb_log"
            ' CONVERT(date, ...) drops the time part, so every entry made during the given day
            ' matches. ORDER BY 1 sorts by the first selected column, the log time, oldest first.
            strSql = strSql + " where CONVERT(date,tgl_log) =@date order by 1 asc"
            DA = New SqlClient.SqlDataAdapter(strSql, conn)
            DA.SelectCommand.Parameters.AddWithValue("@date", If(_date, ""))
            DS = New DataSet
            DA.Fill(DS)
        Catch ex As Exception
            ' On failure the method still returns the shared DataSet as it stands, which may be
            ' the new empty one or the result of an earlier call.
            WriteLog("Log", ex.Message)
        End Try
        Return DS
    End Function
    Function GetLogRange(ByVal From_date As String, ByVal until_date As String)
        Try
            Koneksi()
            Dim strSql As String = "select tgl_log as 'Date', username as 'Author', Modul, action_log as 'Action Log' from tb_log"
            ' Both bounds use >= and <=, so entries on the start day and on the end day are
            ' included.
            strSql += " where CONVERT(date,tgl_log) >=@from_date and CONVERT(date,tgl_log) <=@until_date order by 1 asc"
            DA = New SqlClient.SqlDataAdapter(strSql, conn)
            DA.SelectCommand.Parameters.AddWithValue("@from_date", If(From_date, ""))
            DA.SelectCommand.Parameters.AddWithValue("@until_date", If(until_date, ""))
            DS = New DataSet
            DA.Fill(DS)
        Catch ex As Exception
            WriteLog("Log", ex.Message)
        End Try
        Return DS
    End Function
    Function SearchLog_Select(ByVal _date As String, ByVal parameter As String)
        Try
            Koneksi()
            Dim strSql As String = "select tgl_log as 'Date', username as 'Author', Modul, action_log as 'Action Log' from tb_log"
            ' The same text is matched as a substring against all four columns, so a row matches
            ' if any one of them contains it.
            strSql += " where (tgl_log like '%' + @param + '%' or username like '%' + @param + '%' or modul like '%' + @param + '%' or action_log like '%' + @param + '%')"
            strSql += " and CONVERT(date,tgl_log) =@date order by 1 asc"
            DA = New SqlClient.SqlDataAdapter(strSql, conn)
            DA.SelectCommand.Parameters.AddWithValue("@param", If(parameter, ""))
            DA.SelectCommand.Parameters.AddWithValue("@date", If(_date, ""))
            DS = New DataSet
            DA.Fill(DS)
        Catch ex As Exception
            WriteLog("Log", ex.Message)
        End Try
        Return DS
    End Function
    Function SearchLog_Range(ByVal From_date As String, ByVal until_date As String, ByVal parameter As String)
        Try
            Koneksi()
            Dim strSql As String = "select tgl_log as 'Date', username as 'Author', Modul, action_log as 'Action Log' from tb_log"
            strSql += " where (tgl_log like '%' + @param + '%' or username like '%' + @param + '%' or modul like '%' + @param + '%' or action_log like '%' + @param + '%')"
            strSql += " and (CONVERT(date,tgl_log) >=@from_date and CONVERT(date,tgl_log) <=@until_date) order by 1 asc"
            DA = New SqlClient.SqlDataAdapter(strSql, conn)
            DA.SelectCommand.Parameters.AddWithValue("@param", If(parameter, ""))
            DA.SelectCommand.Parameters.AddWithValue("@from_date", If(From_date, ""))
            DA.SelectCommand.Parameters.AddWithValue("@until_date", If(until_date, ""))
            DS = New DataSet
            DA.Fill(DS)
        Catch ex As Exception
            WriteLog("Log", ex.Message)
        End Try
        Return DS
    End Function
End Class
