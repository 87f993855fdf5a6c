Imports System.Data.SqlClient
Public Class c_pencarian
    Function GetSearch(ByVal parameter As String) As DataSet
        Try
            Koneksi()
            Cmd = New SqlCommand("get_cari_arsip_sp", Conn)
            Cmd.CommandType = CommandType.StoredProcedure
            Dim LParam As New SqlParameter("@param", parameter)
            Cmd.Parameters.Add(LParam)
            DA = New SqlDataAdapter(Cmd)
            DS = New DataSet
            DA.Fill(DS)
        Catch ex As Exception
            WriteLog("Search", ex.Message)
        End Try
        Conn.Close()
        Return DS
    End Function
    Function GetAll() As DataSet
        Try
            Koneksi()
            ' CommandType stays Text, and SQL Server runs a batch made only of a procedure name as
            ' a call to that procedure.
            Cmd = New SqlCommand("get_arsip_all_sp", Conn)
            DA = New SqlDataAdapter(Cmd)
            DS = New DataSet
            DA.Fill(DS)
            Conn.Close()
        Catch ex As Exception
            WriteLog("Search", ex.Message)
        End Try
        Return DS
    End Function
    Function GetDetail(ByVal param As String) As DataSet
        Try
            Koneksi()
            ' Returns all columns of the tb_arsip row for the given code.
            DA = New SqlDataAdapter("select * from tb_arsip where no_arsip =@param", Conn)
            DA.SelectCommand.Parameters.AddWithValue("@param", If(param, ""))
            DS = New DataSet
            DA.Fill(DS)
            Conn.Close()
        Catch ex As Exception
            WriteLog("Search", ex.Message)
        End Try
        Return DS
    End Function
End Class
