''' <summary>
''' Contracts for saving one movement record of a user, with its movement, authentication, dates and
''' export state, and for listing records as a DataTable narrowed by one filter string.
''' </summary>
Public Interface IRegistrosCrearArgumentos
    Property IdUsuario As Integer
    Property TipoMovimiento As Integer
    Property Autenticacion As Integer
    Property FechaRegistro As DateTime
    Property Export As Boolean
    Property FechaExport As DateTime
End Interface

Public Interface IRegistrosCrear
    Function Crear(data As IRegistrosCrearArgumentos) As Boolean
End Interface

Public Interface IRegistrosListarArgumentos
    Property FiltroUniversal As String
End Interface

Public Interface IRegistrosListar
    Function Listar(filtros As IRegistrosListarArgumentos) As DataTable
End Interface
