''' <summary>
''' ClsUsuariosDesenrolar refuses an IdUsuario of 0.
''' </summary>
Public Class UsuariosDesenrolarArgumentos
    Implements IUsuariosDesenrolarArgumentos

    Public Property IdUsuario As Integer Implements IUsuariosDesenrolarArgumentos.IdUsuario
End Class

''' <summary>
''' ClsUsuariosEliminar refuses an Id of 0.
''' </summary>
Public Class UsuariosEliminarArgumentos
    Implements IUsuariosEliminarArgumentos

    Public Property Id As Integer Implements IUsuariosEliminarArgumentos.Id

End Class

''' <summary>
''' Same filter rule as RegistrosListarArgumentos: null or blank becomes empty, and anything else is
''' wrapped in % for LIKE.
''' </summary>
Public Class UsuariosListar2Argumentos
    Implements IUsuariosListar2Argumentos

    Private _FiltroUniversal As String = ""

    Public Property FiltroUniversal As String Implements IUsuariosListar2Argumentos.FiltroUniversal
        Get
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

            If value.Trim().Length > 0 Then
                filtro = "%" + value + "%"
            End If
            _FiltroUniversal = filtro
        End Set
    End Property

End Class
