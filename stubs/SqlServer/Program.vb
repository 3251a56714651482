' Stand-in for SQL Server: listens on 127.0.0.1 for SQL Server's own protocol (TDS 7.4, no encryption,
' SQL logins) and passes every login, procedure call and SQL batch through to MariaDB, so that
' System.Data.SqlClient sees real result sets, output parameters and SqlExceptions.
' Settings (App.config appSettings): Port (default 14330), MariaDb (default Server=127.0.0.1;Port=3306),
' LogRequests (true: one line per request on stdout; so does the environment variable SQLSTANDIN_LOG=1).
Imports System.Configuration

Module Program
    Public MariaDb As String = "Server=127.0.0.1;Port=3306"
    Public LogRequests As Boolean

    Sub Main()
        Dim port = 14330
        Dim s = ConfigurationManager.AppSettings("Port")
        If Not String.IsNullOrEmpty(s) Then port = CInt(s)
        s = ConfigurationManager.AppSettings("MariaDb")
        If Not String.IsNullOrEmpty(s) Then MariaDb = s
        LogRequests = String.Equals(ConfigurationManager.AppSettings("LogRequests"), "true", StringComparison.OrdinalIgnoreCase) OrElse
                      Environment.GetEnvironmentVariable("SQLSTANDIN_LOG") = "1"

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Log("listening on 127.0.0.1:" & port & ", MariaDB at " & MariaDb)
        Dim nextId = 50
        Do
            Dim client = listener.AcceptTcpClient()
            nextId += 1
            Dim session As New TdsSession(client, nextId)
            Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Public Sub Log(line As String)
        If LogRequests Then Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " " & line)
    End Sub
End Module
