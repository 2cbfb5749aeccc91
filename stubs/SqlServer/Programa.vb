' Stand-in for Microsoft SQL Server (not served here): a small TDS server on 127.0.0.1 that keeps
' each database in a SQLite file and runs what SqlClient sends. Usage:
'   SqlServerStandIn <port> <data folder> <database>=<T-SQL script> ...
' A database is created from its script the first time a login names it.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Programa

    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("uso: SqlServerStandIn <puerto> <carpeta de datos> <base>=<script.sql> ...")
            Return 2
        End If
        Dim puerto = Integer.Parse(args(0))
        Dim carpeta = Path.GetFullPath(args(1))
        Directory.CreateDirectory(carpeta)
        Dim scripts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each par In args.Skip(2)
            Dim i = par.IndexOf("="c)
            scripts(par.Substring(0, i)) = Path.GetFullPath(par.Substring(i + 1))
        Next
        Dim catalogo As New Catalogo(carpeta, scripts)
        Dim escucha As New TcpListener(IPAddress.Loopback, puerto)
        escucha.Start()
        Console.WriteLine($"SQL Server stand-in escuchando en 127.0.0.1:{puerto}")
        Do
            Dim cliente = escucha.AcceptTcpClient()
            Dim hilo As New Thread(Sub() Call New Sesion(cliente, catalogo).Atender()) With {.IsBackground = True}
            hilo.Start()
        Loop
    End Function

End Module
