Imports System.Data.SqlClient

Public Class UsuariosPruebas
    Public Sub New()
        Preparar()
    End Sub

    ''' <summary>
    ''' The filter goes through UsuariosListar2Argumentos, which wraps text for LIKE and leaves
    ''' blank as empty, the case that lists every user.
    ''' </summary>
    Private Function ListarUsuarios(filtro As String) As List(Of DataRow)
        Dim argumentos As New UsuariosListar2Argumentos With {.FiltroUniversal = filtro}
        Return New ClsUsuariosListar(New Conexion(conexionLocal, "")).Listar(argumentos).Rows.Cast(Of DataRow)().ToList()
    End Function

    <Fact>
    Public Sub ListarUsuarios_FiltraPorNombreYListaTodosConVacio()
        Dim id = CrearUsuario("J6-1", "ANASTASIA")
        ' The lower-case filter finds the upper-case name, and a new user reports zero enrolled
        ' fingers.
        Assert.Contains(ListarUsuarios("anastasia"), Function(f) CInt(f("id")) = id AndAlso CInt(f("huellasEnroladas")) = 0)
        Assert.DoesNotContain(ListarUsuarios("no-existe"), Function(f) CInt(f("id")) = id)
        Assert.Contains(ListarUsuarios(""), Function(f) CInt(f("id")) = id)
    End Sub

    <Fact>
    Public Sub CrearUsuario_GuardaLosDatosYElNumeroLegalRepetidoLoRechazaLaBase()
        Dim id = CrearUsuario("J7-1", "BRUNO", "4521")
        Dim fila = ListarUsuarios("J7-1").Single()
        Assert.Equal(id, CInt(fila("id")))
        ' The ficha given as text "4521" comes back as the integer idAlternativo 4521.
        Assert.Equal(4521, CInt(fila("idAlternativo")))

        Dim mensaje = ""
        ' Every required field is set, so the class checks pass, and the duplicate legal number is
        ' refused by the database. The database's text reaches mensaje.
        Dim repetido = New ClsUsuariosCrear(New Conexion(conexionLocal, "")).Crear(New UsuariosCrearArgumentos With {
            .NumeroLegal = "J7-1", .Password = "x", .Nombre = "OTRO", .IdEmpresa = 1, .IdAlternativo = "1",
            .InicioContrato = Date.Today, .FinContrato = Date.Today}, mensaje)
        Assert.False(repetido)
        Assert.Contains("ya está registrado", mensaje)

        Using listar As New FrmUsuariosListar(), crear As New FrmUsuariosCrear(listar)
            listar.Show()
            crear.Show()
            ' The password is left empty, so saving fails and no user J7-2 is created. The timer
            ' closes the resulting message.
            crear.TxtNumLegal.Text = "J7-2"
            crear.TxtNombres.Text = "SIN CLAVE"
            crear.txtFicha.Text = "8"
            Using CerrarMensajes()
                crear.BtnGuardar.PerformClick()
            End Using
            listar.Close()
        End Using
        Assert.Empty(ListarUsuarios("J7-2"))
    End Sub

    <Fact>
    Public Sub ModificarUsuario_ElFormularioCargaElUsuarioYGuardaLosCambios()
        Dim id = CrearUsuario("J8-1", "CARLA", "12")
        Using listar As New FrmUsuariosListar(), modificar As New FrmUsuariosModificar(listar, id.ToString())
            listar.Show()
            modificar.Show()
            Assert.Equal("J8-1", modificar.TxtNumLegal.Text)
            Assert.Equal("CARLA", modificar.TxtNombres.Text)
            ' The form loads the stored password, which is the one CrearUsuario sets for every
            ' test user.
            Assert.Equal("clave", modificar.txtPass.Text)
            modificar.TxtNombres.Text = "Carolina"
            Using CerrarMensajes()
                modificar.BtnGuardar.PerformClick()
            End Using
            listar.Close()
        End Using
        ' The name typed as "Carolina" is stored as "CAROLINA".
        Assert.Equal("CAROLINA", CStr(ListarUsuarios("J8-1").Single()("nombre")))
    End Sub

    <Fact>
    Public Sub EliminarUsuario_LoQuitaDeLaLista()
        Dim id = CrearUsuario("J9-1", "DARIO")
        Dim mensaje = ""
        Assert.True(New ClsUsuariosEliminar(New Conexion(conexionLocal, "")).Eliminar(New UsuariosEliminarArgumentos With {.Id = id}, mensaje), mensaje)
        Assert.Empty(ListarUsuarios("J9-1"))
    End Sub

    <Fact>
    Public Sub MarcarConClave_AutenticaYObtieneElId()
        Dim id = CrearUsuario("J3-1", "ELENA")
        Dim conexion As New Conexion(conexionLocal, "")
        Assert.True(New ClsUsuariosAutenticar(conexion).Autenticar(New CredencialesBasicasModelo With {.Usuario = "J3-1", .Password = "clave"}))
        Assert.False(New ClsUsuariosAutenticar(conexion).Autenticar(New CredencialesBasicasModelo With {.Usuario = "J3-1", .Password = "otra"}))
        ' The id comes back as text, and an unknown legal number gives an empty string rather than
        ' Nothing.
        Assert.Equal(id.ToString(), New ClsUsuariosObtenerId(conexion).ObtenerIdUsuario("J3-1"))
        Assert.Equal("", New ClsUsuariosObtenerId(conexion).ObtenerIdUsuario("no-existe"))
    End Sub

    Public Shared ReadOnly Property CreacionesInvalidas As TheoryData(Of String, String, Integer, String, String)
        Get
            ' Each row leaves exactly one required field empty or zero and gives the text its
            ' message must contain. The rows cover name, legal number, company 0 and password.
            Return New TheoryData(Of String, String, Integer, String, String) From {
                {"", "L-1", 1, "x", "Nombre no puede ser"},
                {"N", "", 1, "x", "Número lega no puede ser"},
                {"N", "L-1", 0, "x", "Empresa no puede ser"},
                {"N", "L-1", 1, "", "Debe ingresar contraseña"}}
        End Get
    End Property

    <Theory, MemberData(NameOf(CreacionesInvalidas))>
    Public Sub CrearUsuario_RechazaDatosObligatoriosVacios(nombre As String, numeroLegal As String, idEmpresa As Integer, password As String, esperado As String)
        Dim mensaje = ""
        ' IdAlternativo is always filled, so the only missing value is the one the row names.
        Assert.False(New ClsUsuariosCrear(New Conexion(conexionLocal, "")).Crear(New UsuariosCrearArgumentos With {
            .Nombre = nombre, .NumeroLegal = numeroLegal, .IdEmpresa = idEmpresa, .Password = password, .IdAlternativo = "1"}, mensaje))
        Assert.Contains(esperado, mensaje)
    End Sub

    <Fact>
    Public Sub ModificarEliminarYDesenrolar_RechazanElId0()
        Dim mensaje = ""
        Dim conexion As New Conexion(conexionLocal, "")
        ' Modificar, Eliminar and Desenrolar all refuse id 0. Modificar with a nonzero id still
        ' refuses an empty name.
        Assert.False(New ClsUsuariosModificar(conexion).Modificar(New UsuariosModificarArgumentos With {.Id = 0, .Nombre = "N", .NumeroLegal = "L"}, mensaje))
        Assert.Contains("Id no puede ser", mensaje)
        Assert.False(New ClsUsuariosModificar(conexion).Modificar(New UsuariosModificarArgumentos With {.Id = 5, .Nombre = "", .NumeroLegal = "L"}, mensaje))
        Assert.Contains("Nombre no puede ser", mensaje)
        Assert.False(New ClsUsuariosEliminar(conexion).Eliminar(New UsuariosEliminarArgumentos With {.Id = 0}, mensaje))
        Assert.Contains("Id no puede ser", mensaje)
        Assert.False(New ClsUsuariosDesenrolar(conexion).Desenrolar(New UsuariosDesenrolarArgumentos With {.IdUsuario = 0}, mensaje))
        Assert.Contains("Id no puede ser", mensaje)
    End Sub

    <Fact>
    Public Sub FiltrosUniversales_VacioQuedaVacioYTextoSeEnvuelveParaLike()
        ' Blank text and Nothing both become an empty string, which the listings treat as no
        ' filter. Other text is wrapped in % so that LIKE matches it anywhere.
        Assert.Equal("", New RegistrosListarArgumentos With {.FiltroUniversal = "   "}.FiltroUniversal)
        Assert.Equal("", New UsuariosListar2Argumentos With {.FiltroUniversal = Nothing}.FiltroUniversal)
        Assert.Equal("%ana%", New RegistrosListarArgumentos With {.FiltroUniversal = "ana"}.FiltroUniversal)
        Assert.Equal("%ana%", New UsuariosListar2Argumentos With {.FiltroUniversal = "ana"}.FiltroUniversal)
    End Sub

    ''' <summary>Counts the calls that reach the database.</summary>
    Private Class ConexionContada
        Implements IPeldarexConexion
        ''' <summary>
        ''' Counts every data call, but CerrarBD is not counted.
        ''' </summary>
        Public Llamadas As Integer

        ''' <summary>
        ''' Each member counts the call and returns a success-looking value, so a class that did
        ''' reach the base would not fail for some other reason.
        ''' </summary>
        Public Function EjecutarProcedimiento(procedimiento As String, parametros As List(Of SqlParameter)) As Boolean Implements IPeldarexConexion.EjecutarProcedimiento
            Llamadas += 1
            Return True
        End Function
        Public Function EjecutarProcedimiento(procedimiento As String, parametros As List(Of SqlParameter), ByRef mensajeError As String) As Boolean Implements IPeldarexConexion.EjecutarProcedimiento
            Llamadas += 1
            Return True
        End Function
        Public Function ObtenerDataTable(consulta As String, parametros As List(Of SqlParameter)) As DataTable Implements IPeldarexConexion.ObtenerDataTable
            Llamadas += 1
            Return New DataTable
        End Function
        Public Function ObtenerObjeto(consulta As String, parametros As List(Of SqlParameter), tipo As CommandType, ByRef mensajeError As String) As Object Implements IPeldarexConexion.ObtenerObjeto
            Llamadas += 1
            Return 1
        End Function
        Public Sub CerrarBD() Implements IPeldarexConexion.CerrarBD
        End Sub
    End Class

    <Fact>
    Public Sub Autenticar_SinDatosCompletosNoLlamaALaBase()
        Dim conexion As New ConexionContada
        ' With an empty password Autenticar refuses before any call, which leaves the count at 0.
        Assert.False(New ClsUsuariosAutenticar(conexion).Autenticar(New CredencialesBasicasModelo With {.Usuario = "L-1", .Password = ""}))
        Assert.Equal(0, conexion.Llamadas)
    End Sub
End Class
