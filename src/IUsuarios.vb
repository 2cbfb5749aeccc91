''' <summary>
''' Contracts for the user operations; most come as an argument interface plus a second interface
''' holding the one method that takes it. Modify arguments are every create field plus Id, while
''' delete needs only Id and unenrolment only a user id. Create, modify, delete and unenrol return a
''' Boolean and hand a message back through ByRef mensajeError.
''' </summary>
Public Interface IUsuariosCrearArgumentos
    Property NumeroLegal As String
    Property Password As String
    Property Rol As Integer
    Property Nombre As String
    Property Apellidos As String
    Property IdEmpresa As Integer
    Property InicioContrato As DateTime
    Property FinContrato As DateTime
    Property MailPersonal As String
    Property MailCorporativo As String
    Property MovilPersonal As String
    Property MovilCorporativo As String
    Property IdAlternativo As String
End Interface

Public Interface IUsuariosCrear
    Function Crear(usuariosModelo As IUsuariosCrearArgumentos, ByRef mensajeError As String) As Boolean
End Interface

Public Interface IUsuariosModificarArgumentos
    Inherits IUsuariosCrearArgumentos
    Property Id As Integer
End Interface

Public Interface IUsuariosModificar
    Function Modificar(modeloUsuarioModificar As IUsuariosModificarArgumentos, ByRef mensajeError As String) As Boolean
End Interface

Public Interface IUsuariosEliminarArgumentos
    Property Id As Integer
End Interface

Public Interface IUsuariosEliminar
    Function Eliminar(usuariosModeloEliminar As IUsuariosEliminarArgumentos, ByRef mensajeError As String) As Boolean
End Interface

Public Interface IUsuariosDesenrolarArgumentos
    Property IdUsuario As Integer
End Interface

Public Interface IUsuariosDesenrolar
    Function Desenrolar(usuariosModeloDesenrolar As IUsuariosDesenrolarArgumentos, ByRef mensajeError As String) As Boolean
End Interface

Public Interface IUsuariosListar2Argumentos
    Property FiltroUniversal As String
End Interface

Public Interface IUsuariosListar2
    Function Listar(filtros As IUsuariosListar2Argumentos) As DataTable
End Interface

Public Interface IUsuariosAutenticar
    ''' <summary>
    ''' CredencialesBasicasModelo.DatosOk is true only when both Usuario and Password are non-blank.
    ''' </summary>
    Function Autenticar(datos As CredencialesBasicasModelo) As Boolean
End Interface

Public Interface IUsuariosObtenerId
    Function ObtenerIdUsuario(usuarioNumeroLegal As String) As String
End Interface

Public Interface IUsuariosEnrolar
    ''' <summary>
    ''' DeviceUserData carries IdUser, one template slot per finger and the enrolled-finger mask.
    ''' </summary>
    Function Enrolar(modelo As DeviceUserData) As Boolean
End Interface

Public Interface IUsuariosEnroladosListar
    ''' <summary>
    ''' GetUserDeviceData in MdlVariables searches a list of this type, EnrollUsersData, by IdUser
    ''' and makes an empty entry when no user matches.
    ''' </summary>
    Function Listar() As List(Of DeviceUserData)
End Interface
