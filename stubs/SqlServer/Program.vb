' Stand-in for Microsoft SQL Server: a small TDS server that hands statements on to PostgreSQL.
' Usage: dotnet SqlServer.dll [port] [postgres-connection-string] [schema-file]
'   port               default 1433; it listens on 127.0.0.1 only.
'   connection string  the second argument, else the environment variable IXVA_PG, else
'                      Host=127.0.0.1;Username=postgres;Password=postgres;Database=ixvavia
'   schema file        the third argument, else IxvaVia.sql next to the program (the build copies
'                      src/IxvaVia.sql there).
' At start it creates in PostgreSQL the function ISNULL(a, b) and the operator text + text
' (concatenation), and the schema's tables that do not exist yet (through the same rewrite, TSql.vb).
' Then every TCP connection gets its own session with its own PostgreSQL connection (Session.vb).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Npgsql

Module Program
    Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 1433)
        Dim pg = If(args.Length > 1, args(1), If(Environment.GetEnvironmentVariable("IXVA_PG"),
                    "Host=127.0.0.1;Username=postgres;Password=postgres;Database=ixvavia"))
        Dim schema = If(args.Length > 2, args(2), Path.Combine(AppContext.BaseDirectory, "IxvaVia.sql"))
        Using c As New NpgsqlConnection(pg)
            c.Open()
            Dim init As New List(Of String) From {
                "CREATE OR REPLACE FUNCTION ISNULL(a anycompatible, b anycompatible) RETURNS anycompatible " &
                "LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE(a, b)'",
                "DO $$ BEGIN CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat); " &
                "EXCEPTION WHEN duplicate_function THEN NULL; END $$"}
            For Each s In TSql.ToPg(File.ReadAllText(schema))
                init.Add(Regex.Replace(s, "\bCREATE\s+TABLE\s+(?!IF\b)", "CREATE TABLE IF NOT EXISTS ", RegexOptions.IgnoreCase))
            Next
            For Each s In init
                Using cmd As New NpgsqlCommand(s, c)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim session As New Session(client, pg)
            Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub
End Module
