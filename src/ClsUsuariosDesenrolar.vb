' Removes a user's enrolment by passing the user's id to sp_UsuariosEnrolarEliminar and returns
' the procedure's result, closing the connection on every path.
Imports System.Data.SqlClient
Imports System.Linq

Public Class ClsUsuariosDesenrolar
    Implements IUsuariosDesenrolar
    Private conexion As IPeldarexConexion
    Public Sub New(conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function Desenrolar(usuariosModeloDesenrolar As IUsuariosDesenrolarArgumentos, ByRef mensajeError As String) As Boolean Implements IUsuariosDesenrolar.Desenrolar
        Dim resultado As Boolean = False
        mensajeError = ""
        Try
            ' IdUsuario is an Integer, so comparing it with Nothing means comparing it with 0.
            ' Only id 0 is refused, and negative ids go through.
            If usuariosModeloDesenrolar.IdUsuario = Nothing Then
                Throw New Exception("Id no puede ser vacío")
            End If

            Dim parametros As List(Of SqlParameter) = New List(Of SqlParameter) From
                {
                    New SqlParameter("@idUsuario", usuariosModeloDesenrolar.IdUsuario)
                }

            ' mensajeError is not handed to the procedure here, so it only ever carries text from
            ' a caught exception.
            resultado = conexion.EjecutarProcedimiento("sp_UsuariosEnrolarEliminar", parametros)
        Catch ex As Exception
            mensajeError = mensajeError + vbCrLf + ex.Message
        Finally
            conexion.CerrarBD()
        End Try

        Return resultado
    End Function
End Class
