' Deletes a user by passing the user's id to sp_usuariosEliminar and returns the procedure's
' result. Any exception text is appended to mensajeError after a line break, and the connection is
' closed in Finally.
Imports System.Data.SqlClient

Public Class ClsUsuariosEliminar
    Implements IUsuariosEliminar

    Private conexion As IPeldarexConexion
    Public Sub New(conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function Eliminar(usuariosModeloEliminar As IUsuariosEliminarArgumentos, ByRef mensajeError As String) As Boolean Implements IUsuariosEliminar.Eliminar
        Dim resultado As Boolean = False
        mensajeError = ""
        Try
            ' Id is an Integer, so = Nothing is true only for 0, which is also the value of an
            ' unset Id.
            If usuariosModeloEliminar.Id = Nothing Then
                Throw New Exception("Id no puede ser vacío")
            End If

            Dim parametros As List(Of SqlParameter)

            parametros = New List(Of SqlParameter) From
                {
                    New SqlParameter("@idUsuario", usuariosModeloEliminar.Id)
                }

            resultado = conexion.EjecutarProcedimiento("sp_usuariosEliminar", parametros)
        Catch ex As Exception
            mensajeError = mensajeError + vbCrLf + ex.Message
        Finally
            conexion.CerrarBD()
        End Try

        Return resultado
    End Function

End Class
