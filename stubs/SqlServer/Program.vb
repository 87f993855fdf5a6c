' Stand-in for SQL Server for the Xpire program: a TDS listener handing the SQL to SQLite.
' It lets the program's System.Data.SqlClient code run unchanged against a local SQLite file.
'
' Build: dotnet build stubs/SqlServer -c Release
' Run:   dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --port N --data DIR [--schema src/Xpire.sql]
'   --port N       TCP port, bound on 127.0.0.1 only (default 1433; 0 = any free port)
'   --data DIR     folder holding xpire.db, created with the folder when missing (default: current folder)
'   --schema FILE  T-SQL script (batches separated by GO lines) run once, when xpire.db is new
' Prints "listening on 127.0.0.1:N" once ready. Any login, password and database name is accepted.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
  Function Main(args As String()) As Integer
    Dim port = 1433, dataDir = ".", schema As String = Nothing
    For i = 0 To args.Length - 1 Step 2
      Dim v = If(i + 1 < args.Length, args(i + 1), Nothing)
      Select Case If(v Is Nothing, "", args(i))
        Case "--port" : port = Integer.Parse(v)
        Case "--data" : dataDir = v
        Case "--schema" : schema = v
        Case Else
          Console.Error.WriteLine("usage: SqlServer --port N --data DIR [--schema FILE]")
          Return 2
      End Select
    Next
    IO.Directory.CreateDirectory(dataDir)
    Dim file = IO.Path.Combine(dataDir, "xpire.db")
    Dim isNew = Not IO.File.Exists(file)
    Dim db As Database = Nothing
    Try
      db = New Database(file)
      If isNew AndAlso schema IsNot Nothing Then db.RunScript(IO.File.ReadAllText(schema))
    Catch ex As Exception
      Console.Error.WriteLine("schema failed: " & ex.Message)
      db?.Close()
      If isNew Then IO.File.Delete(file)
      Return 1
    End Try
    Dim listener As New TcpListener(IPAddress.Loopback, port)
    listener.Start()
    Console.WriteLine("listening on 127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
    Do
      Dim client = listener.AcceptTcpClient()
      Dim t As New Thread(Sub() Call New TdsSession(client, db).Run()) With {.IsBackground = True}
      t.Start()
    Loop
  End Function
End Module
