Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Checks record listing and the upload of records from the local database to the master one. Subir
''' follows the kiosk's upload chain: it asks the master where it stands, marks and reads the local
''' records after that point, serialises them as XML and inserts them in the master. The upload test
''' runs two passes to show that the second sends only the newer record and marks the earlier one.
''' </summary>
Public Class RegistrosPruebas
    Public Sub New()
        Preparar()
    End Sub

    ''' <summary>
    ''' Every record is an entry authenticated by fingerprint, and only the date varies.
    ''' </summary>
    Private Shared Sub Registrar(id As Integer, fecha As DateTime)
        Assert.True(New ClsRegistrosCrear(New Conexion(conexionLocal, "")).Crear(New RegistrosCrearArgumentos With {
            .IdUsuario = id, .TipoMovimiento = TipoMovimiento.ENTRADA, .Autenticacion = TipoAutenticacion.HUELLA, .FechaRegistro = fecha}))
    End Sub

    Private Shared Function Listar(filtro As String) As List(Of DataRow)
        Return New ClsRegistrosListar(New Conexion(conexionLocal, "")).Listar(New RegistrosListarArgumentos With {.FiltroUniversal = filtro}).Rows.Cast(Of DataRow)().ToList()
    End Function

    <Fact>
    Public Sub ListarRegistros_PorFechaDeHoyPorNombreYTodosDelMasNuevo()
        Dim id = CrearUsuario("J5-1", "JULIETA")
        Registrar(id, DateTime.Now.AddDays(-1))
        Registrar(id, DateTime.Now)
        ' A day-month-year filter matches by date. Restricting to this user's id drops rows that
        ' other tests saved on the shared database.
        Dim hoy = Listar(DateTime.Now.ToString("dd-MM-yyyy")).Where(Function(f) CInt(f("idUsuario")) = id).ToList()
        Assert.Single(hoy)
        Assert.Equal("ENTRADA", hoy(0)("descripcionTipoMovimiento"))
        ' The lower-case filter still finds JULIETA, so name matching ignores case, and both
        ' records are returned.
        Assert.Equal(2, Listar("julieta").Count)
        Dim todos = Listar("")
        ' The full list is newest first, so the record just saved for this user heads it.
        Assert.Equal(id, CInt(todos(0)("idUsuario")))
        Assert.True(CDate(todos(0)("fechaRegistro")) >= CDate(todos(1)("fechaRegistro")))
    End Sub

    ''' <summary>One upload pass, chained as BackgroundWorker1_DoWork chains it; returns the records sent.</summary>
    Private Shared Function Subir() As Integer
        ' The master's answer sets where MarcarYLeer starts reading the local records.
        Dim ultimo = New ActualizadorDestinoUltimoRegistro().UltimoRegistro(conexionMaestra)
        Dim tabla = New ActualizadorRegistrosMarcarYLeer(New Conexion(conexionLocal, "")).MarcarYLeer(ultimo)
        ' An empty table means nothing new, so the XML and the insert are skipped.
        If tabla.Rows.Count = 0 Then Return 0
        ' The table name becomes the XML element name. Unspecified mode writes the dates without a
        ' time-zone offset.
        tabla.TableName = "Registros"
        tabla.Columns("fechaRegistro").DateTimeMode = DataSetDateTime.Unspecified
        Using escritor As New StringWriter()
            tabla.WriteXml(escritor)
            Assert.True(New ActualizadorDestinoInsertarRegistros().InsertarRegistros(conexionMaestra, escritor.ToString()))
        End Using
        Return tabla.Rows.Count
    End Function

    ''' <summary>
    ''' Opens its own SqlConnection so that either database can be counted directly, and returns the
    ''' first column of the first row.
    ''' </summary>
    Private Shared Function Contar(cadena As String, sql As String) As Integer
        Using conexion As New SqlConnection(cadena), comando As New SqlCommand(sql, conexion)
            conexion.Open()
            Return CInt(comando.ExecuteScalar())
        End Using
    End Function

    <Fact>
    Public Sub Subida_LlevaLosRegistrosALaMaestraYLuegoSoloLosNuevos()
        ' The ficha 913 becomes ID_USUARIO in the master table, which is how this user's master
        ' rows are counted.
        Dim id = CrearUsuario("J13-1", "KEVIN", "913")
        Registrar(id, DateTime.Now.AddMinutes(-1))
        ' The first pass can also carry records from other tests, so only a nonzero count is
        ' asserted.
        Assert.NotEqual(0, Subir())
        Assert.Equal(1, Contar(conexionMaestra, "SELECT COUNT(*) FROM remasistenciasRegistros WHERE ID_USUARIO = 913"))
        Dim enMaestra = Contar(conexionMaestra, "SELECT COUNT(*) FROM remasistenciasRegistros")

        ' The next pass marks what the master already holds and sends only the newer record.
        Registrar(id, DateTime.Now)
        Assert.Equal(1, Subir())
        Assert.Equal(enMaestra + 1, Contar(conexionMaestra, "SELECT COUNT(*) FROM remasistenciasRegistros"))
        Assert.Equal(2, Contar(conexionMaestra, "SELECT COUNT(*) FROM remasistenciasRegistros WHERE ID_USUARIO = 913"))
        ' After two passes only the first record is marked exported. The record just sent is
        ' marked by a later pass, once the master holds it.
        Assert.Equal(1, Contar(conexionLocal, $"SELECT COUNT(*) FROM Registros WHERE export = 1 AND idUsuario = {id}"))
    End Sub
End Class
