''' <summary>
''' Holds the arguments for creating and for listing Registros rows. The create class is plain data,
''' while the list class turns its filter into a %-wrapped pattern and never hands out Nothing.
''' </summary>
Public Class RegistrosCrearArgumentos
    Implements IRegistrosCrearArgumentos

    Public Property IdUsuario As Integer Implements IRegistrosCrearArgumentos.IdUsuario
    Public Property TipoMovimiento As Integer Implements IRegistrosCrearArgumentos.TipoMovimiento
    Public Property Autenticacion As Integer Implements IRegistrosCrearArgumentos.Autenticacion
    Public Property FechaRegistro As DateTime Implements IRegistrosCrearArgumentos.FechaRegistro
    ''' <summary>
    ''' ClsRegistrosCrear ignores Export and FechaExport and always sends False and NULL.
    ''' </summary>
    Public Property Export As Boolean Implements IRegistrosCrearArgumentos.Export
    Public Property FechaExport As DateTime Implements IRegistrosCrearArgumentos.FechaExport
End Class

Public Class RegistrosListarArgumentos
    Implements IRegistrosListarArgumentos

    Private _FiltroUniversal As String = ""

    Public Property FiltroUniversal As String Implements IRegistrosListarArgumentos.FiltroUniversal
        Get
            ' The getter always yields a string, so ClsRegistrosListar can call Trim on it without
            ' a Nothing check.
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

            ' Blank input stores "", and any other text is wrapped untrimmed. For example, "ana"
            ' becomes "%ana%", and " ana" becomes "% ana%", whose inner space survives the later
            ' Trim in ClsRegistrosListar.
            If value.Trim().Length > 0 Then
                filtro = "%" + value + "%"
            End If
            _FiltroUniversal = filtro
        End Set
    End Property

End Class
