''' <summary>
''' Lists Registros rows through sp_RegistrosLeer, passing the trimmed universal filter. Errors are
''' swallowed, and the table built so far, empty at the start, is returned.
''' </summary>
Public Class ClsRegistrosListar
    Implements IRegistrosListar

    Private conexion As IPeldarexConexion
    Public Sub New(conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function Listar(filtros As IRegistrosListarArgumentos) As DataTable Implements IRegistrosListar.Listar
        Dim dtResultado As DataTable = New DataTable

        Try
            Dim parametros As List(Of SqlClient.SqlParameter)

            ' A missing argument or filter is replaced by a fresh RegistrosListarArgumentos whose
            ' filter is "", so Trim never runs on Nothing.
            If IsNothing(filtros) OrElse IsNothing(filtros.FiltroUniversal) Then
                filtros = New RegistrosListarArgumentos
            End If

            parametros = New List(Of SqlClient.SqlParameter) From
                {
                    New SqlClient.SqlParameter("@filtro", filtros.FiltroUniversal.Trim())
                }

            dtResultado = conexion.ObtenerDataTable("sp_RegistrosLeer @filtro", parametros)

        Catch ex As Exception

        End Try

        Return dtResultado
    End Function

End Class
