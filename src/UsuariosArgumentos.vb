''' <summary>
''' Holds the arguments for user operations: single-id carriers for unenrolling and deleting, a
''' listing filter, the fields of a new user, and a modify carrier that adds an Id to every create
''' field.
''' </summary>
Public Class UsuariosDesenrolarArgumentos
    Implements IUsuariosDesenrolarArgumentos

    ''' <summary>
    ''' ClsUsuariosDesenrolar refuses 0, the value left when this is never set.
    ''' </summary>
    Public Property IdUsuario As Integer Implements IUsuariosDesenrolarArgumentos.IdUsuario
End Class

Public Class UsuariosEliminarArgumentos
    Implements IUsuariosEliminarArgumentos

    ''' <summary>
    ''' ClsUsuariosEliminar refuses 0, so an unset Id fails before any query runs.
    ''' </summary>
    Public Property Id As Integer Implements IUsuariosEliminarArgumentos.Id

End Class

Public Class UsuariosListar2Argumentos
    Implements IUsuariosListar2Argumentos

    Private _FiltroUniversal As String = ""

    Public Property FiltroUniversal As String Implements IUsuariosListar2Argumentos.FiltroUniversal
        Get
            ' The getter always returns a string, so callers can trim it without a Nothing check.
            If IsNothing(_FiltroUniversal) Then
                _FiltroUniversal = ""
            End If

            Return _FiltroUniversal
        End Get
        Set(ByVal value As String)
            Dim filtro As String = ""

            If IsNothing(value) Then
                value = ""
            End If

            ' This follows the same rule as RegistrosListarArgumentos: "juan" is stored as
            ' "%juan%", and blank or Nothing input is stored as "".
            If value.Trim().Length > 0 Then
                filtro = "%" + value + "%"
            End If
            _FiltroUniversal = filtro
        End Set
    End Property

End Class

''' <summary>
''' ClsUsuariosCrear refuses an empty Nombre, NumeroLegal or Password and an IdEmpresa of 0.
''' </summary>
Public Class UsuariosCrearArgumentos
    Implements IUsuariosCrearArgumentos

    Public Property NumeroLegal As String Implements IUsuariosCrearArgumentos.NumeroLegal
    Public Property Password As String Implements IUsuariosCrearArgumentos.Password
    Public Property Rol As Integer Implements IUsuariosCrearArgumentos.Rol
    Public Property Nombre As String Implements IUsuariosCrearArgumentos.Nombre
    Public Property Apellidos As String Implements IUsuariosCrearArgumentos.Apellidos
    Public Property IdEmpresa As Integer Implements IUsuariosCrearArgumentos.IdEmpresa
    ''' <summary>
    ''' When unset, InicioContrato and FinContrato stay at DateTime.MinValue and are passed to
    ''' sp_usuariosCrear unchanged.
    ''' </summary>
    Public Property InicioContrato As DateTime Implements IUsuariosCrearArgumentos.InicioContrato
    Public Property FinContrato As DateTime Implements IUsuariosCrearArgumentos.FinContrato
    Public Property MailPersonal As String Implements IUsuariosCrearArgumentos.MailPersonal
    Public Property MailCorporativo As String Implements IUsuariosCrearArgumentos.MailCorporativo
    Public Property MovilPersonal As String Implements IUsuariosCrearArgumentos.MovilPersonal
    Public Property MovilCorporativo As String Implements IUsuariosCrearArgumentos.MovilCorporativo
    ''' <summary>
    ''' Kept as text but converted with CInt by ClsUsuariosCrear, so it must hold numeric text such
    ''' as "105".
    ''' </summary>
    Public Property IdAlternativo As String Implements IUsuariosCrearArgumentos.IdAlternativo
End Class

''' <summary>
''' ClsUsuariosModificar refuses an Id of 0 and an empty Nombre or NumeroLegal.
''' </summary>
Public Class UsuariosModificarArgumentos
    Inherits UsuariosCrearArgumentos
    Implements IUsuariosModificarArgumentos

    ''' <summary>
    ''' Adds the row key to the inherited create fields, so one instance carries a full set of user
    ''' fields plus the id they apply to.
    ''' </summary>
    Public Property Id As Integer Implements IUsuariosModificarArgumentos.Id
End Class
