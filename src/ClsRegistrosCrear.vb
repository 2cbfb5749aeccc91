''' <summary>
''' Creates one Registros row through sp_RegistrosCrear and returns what EjecutarProcedimiento
''' reports, writing any exception message to the console and returning False.
''' </summary>
Public Class ClsRegistrosCrear
    Implements IRegistrosCrear

    Private conexion As IPeldarexConexion
    Public Sub New(conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub
    Public Function Crear(data As IRegistrosCrearArgumentos) As Boolean Implements IRegistrosCrear.Crear
        Dim resultado As Boolean = False
        Try
            Dim parametros As List(Of SqlClient.SqlParameter)
            ' @export is always False and @fechaExport always NULL, whatever data holds, so every
            ' new row starts unexported and can later be picked up by
            ' ActualizadorRegistrosMarcarYLeer.
            parametros = New List(Of SqlClient.SqlParameter) From
                {
                    New SqlClient.SqlParameter("@idUsuario", data.IdUsuario),
                    New SqlClient.SqlParameter("@tipoMovimiento", data.TipoMovimiento),
                    New SqlClient.SqlParameter("@autenticacion", data.Autenticacion),
                    New SqlClient.SqlParameter("@fechaRegistro", data.FechaRegistro),
                    New SqlClient.SqlParameter("@export", False),
                    New SqlClient.SqlParameter("@fechaExport", DBNull.Value)
                }
            resultado = conexion.EjecutarProcedimiento("sp_RegistrosCrear", parametros)

        Catch ex As Exception
            Console.WriteLine(vbCrLf + ex.Message)
        Finally
            ' Runs after both success and failure, so the connection is closed on every path.
            conexion.CerrarBD()
        End Try

        Return resultado
    End Function
End Class
