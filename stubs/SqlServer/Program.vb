' SQL Server stand-in for NorriFen's tests and start. It stands in for SQL Server: it speaks the
' part of TDS 7.4 that Mono's System.Data.SqlClient uses (PRELOGIN, LOGIN7, SQL batches, RPC calls)
' and hands every statement on to PostgreSQL through Npgsql, turning the T-SQL the program sends
' into PostgreSQL on the way (see TsqlToPostgres.vb).
'
' Settings (command-line arguments, all optional):
'   --port 1433   --user sa   --password ""   --database master
'   --postgres "Host=127.0.0.1;Port=5432;Database=...;Username=..."   (an Npgsql connection string)
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class Settings
    Public Port As Integer = 1433
    Public User As String = "sa"
    Public Password As String = ""
    Public Database As String = "master"
    Public Postgres As String = "Host=127.0.0.1;Username=postgres"
End Class

Module Program

    Function Main(args As String()) As Integer
        Dim settings As New Settings
        If args.Length Mod 2 <> 0 Then Return Usage("each setting needs a value")
        For i = 0 To args.Length - 1 Step 2
            Dim value = args(i + 1)
            Select Case args(i).ToLowerInvariant()
                Case "--port" : settings.Port = Integer.Parse(value)
                Case "--user" : settings.User = value
                Case "--password" : settings.Password = value
                Case "--database" : settings.Database = value
                Case "--postgres" : settings.Postgres = value
                Case Else : Return Usage("unknown setting " & args(i))
            End Select
        Next

        ' Code page 874 for varchar parameters.
        Text.Encoding.RegisterProvider(Text.CodePagesEncodingProvider.Instance)
        Dim listener As New TcpListener(IPAddress.Loopback, settings.Port)
        listener.Start()
        Console.WriteLine($"SQL Server stand-in on {IPAddress.Loopback}:{settings.Port}, database {settings.Database}, handing on to PostgreSQL")
        Dim sessionId = 50
        Do
            Dim client = listener.AcceptTcpClient()
            sessionId = If(sessionId >= 30000, 51, sessionId + 1)
            Dim session As New TdsSession(client, settings, sessionId)
            Dim worker As New Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function

    Private Function Usage(problem As String) As Integer
        Console.Error.WriteLine(problem & "; the settings are listed at the top of Program.vb")
        Return 2
    End Function

End Module
