' Stand-in for Microsoft SQL Server: starts TdsServer on 127.0.0.1 until the process is stopped.
' Arguments: [port, default 1433] [database file, default KPS_DB.sqlite]
Module Program
    Sub Main(args As String())
        Dim port = If(args.Length > 0, Integer.Parse(args(0)), 1433)
        Dim databaseFile = Path.GetFullPath(If(args.Length > 1, args(1), "KPS_DB.sqlite"))
        Using server As New TdsServer(port, databaseFile)
            Console.WriteLine("SQL Server stand-in on 127.0.0.1:{0}, database {1}", port, databaseFile)
            Thread.Sleep(Timeout.Infinite)
        End Using
    End Sub
End Module
