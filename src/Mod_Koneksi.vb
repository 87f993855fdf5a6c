Imports System.Data.SqlClient

''' <summary>
''' The shared data objects every form and class uses, the connection to SQL Server and the activity log.
''' </summary>
Module Mod_Koneksi
    Public CONN As SqlConnection
    Public CMD As SqlCommand
    Public DR As SqlDataReader
    Public DA As SqlDataAdapter
    Public DS As DataSet

    ''' <summary>
    ''' Opens a new connection into CONN on each call, so a reader still open on the previous one is left alone.
    ''' </summary>
    Public Sub Koneksi()
        CONN = New SqlConnection(My.Settings.ConnectionString)
        CONN.Open()
    End Sub

    ''' <summary>
    ''' Adds one line to tb_log on a connection of its own; a failure is swallowed, as callers log from Catch blocks.
    ''' </summary>
    Public Sub WriteLog(ByVal modul As String, ByVal action As String)
        Try
            Using LogConn As New SqlConnection(My.Settings.ConnectionString)
                LogConn.Open()
                Dim LogCmd As New SqlCommand("insert into tb_log (tgl_log, username, modul, action_log) values (@tgl_log, @username, @modul, @action_log)", LogConn)
                LogCmd.Parameters.AddWithValue("@tgl_log", Now)
                LogCmd.Parameters.AddWithValue("@username", If(My.Settings.Username, ""))
                LogCmd.Parameters.AddWithValue("@modul", If(modul, ""))
                LogCmd.Parameters.AddWithValue("@action_log", If(action, ""))
                LogCmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
        End Try
    End Sub
End Module
