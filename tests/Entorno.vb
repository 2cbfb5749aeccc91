Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the SQL Server stand-in once for the whole run, on a free port and a fresh data folder,
''' and points the kiosk's connections at it.
''' </summary>
Public Module Entorno
    Private ReadOnly inicio As New Lazy(Of Integer)(AddressOf Iniciar)
    Private servidor As Process

    Public ReadOnly Property Raiz As String
        Get
            Dim carpeta = AppDomain.CurrentDomain.BaseDirectory
            While Not File.Exists(Path.Combine(carpeta, "SolnoTia.slnx"))
                carpeta = Path.GetDirectoryName(carpeta.TrimEnd(Path.DirectorySeparatorChar))
            End While
            Return carpeta
        End Get
    End Property

    Public ReadOnly Property DataSource As String
        Get
            Return $"127.0.0.1,{inicio.Value}"
        End Get
    End Property

    ''' <summary>
    ''' Sets the kiosk's connections to the stand-in's local and master databases, with the upload
    ''' switched off whatever an earlier run saved in the settings.
    ''' </summary>
    Public Sub Preparar()
        actualizarBdMaestra = False
        conexionLocal = CrearCadenaConexion(DataSource, "SOLNOTIA", "sa", "clave")
        conexionMaestra = CrearCadenaConexion(DataSource, "MAESTRA", "sa", "clave")
    End Sub

    Private Function Iniciar() As Integer
        Dim libre As New TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()
        Dim datos = Path.Combine(Path.GetTempPath(), "solnotia-pruebas-" & Guid.NewGuid().ToString("N"))
        Dim dll = Path.Combine(Raiz, "stubs", "SqlServer", "bin", "Debug", "net10.0", "SqlServerStandIn.dll")
        Dim argumentos = $"""{dll}"" {puerto} ""{datos}"" SOLNOTIA=""{Path.Combine(Raiz, "src", "BaseDatos.sql")}"" MAESTRA=""{Path.Combine(Raiz, "stubs", "SqlServer", "Maestra.sql")}"""
        servidor = Process.Start(New ProcessStartInfo("dotnet", argumentos) With {.UseShellExecute = False})
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() servidor.Kill()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() servidor.Kill()
        For intento = 1 To 100
            Try
                Using prueba As New TcpClient("127.0.0.1", puerto)
                    Return puerto
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(200)
            End Try
        Next
        Throw New InvalidOperationException("El stand-in de SQL Server no arrancó.")
    End Function

    ''' <summary>How many message boxes CerrarMensajes has closed.</summary>
    Public MensajesCerrados As Integer

    ''' <summary>Closes each message box the code under test shows, as a user pressing OK.</summary>
    Public Function CerrarMensajes() As Timer
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   For Each mensaje In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
                                       MensajesCerrados += 1
                                       mensaje.Close()
                                   Next
                               End Sub
        reloj.Start()
        Return reloj
    End Function

    ''' <summary>A user created through ClsUsuariosCrear, with its id.</summary>
    Public Function CrearUsuario(numeroLegal As String, nombre As String, Optional ficha As String = "7") As Integer
        Dim mensaje = ""
        Dim creado = New ClsUsuariosCrear(New Conexion(conexionLocal, "")).Crear(New UsuariosCrearArgumentos With {
            .NumeroLegal = numeroLegal, .Password = "clave", .Rol = 2, .Nombre = nombre, .Apellidos = "PRUEBA", .IdEmpresa = 1,
            .InicioContrato = Date.Today, .FinContrato = Date.Today.AddYears(1), .IdAlternativo = ficha}, mensaje)
        Assert.True(creado, mensaje)
        Return CInt(New ClsUsuariosObtenerId(New Conexion(conexionLocal, "")).ObtenerIdUsuario(numeroLegal))
    End Function
End Module
