' Checks the edit arguments, then passes every user field to sp_usuariosEditar and returns its
' success flag. Failed checks and exceptions put their text in the ByRef mensajeError and return
' False. Errors reported by the procedure come back through that same argument. The connection is
' closed in every case.
Imports System.Data.SqlClient

Public Class ClsUsuariosModificar
    Implements IUsuariosModificar

    Private conexion As IPeldarexConexion

    Public Sub New(conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function Modificar(modeloUsuarioModificar As IUsuariosModificarArgumentos, ByRef mensajeError As String) As Boolean Implements IUsuariosModificar.Modificar
        Dim resultado As Boolean = False

        ' Clears the message first so that a successful call never returns stale text.
        mensajeError = ""

        Try
            ' An Id of 0 counts as missing, so edits can only target an existing non-zero id.
            If modeloUsuarioModificar.Id = 0 Then
                Throw New Exception("Id no puede ser nothing o vacio")
            End If

            ' In VB, comparing a String with = Nothing is true for both Nothing and "", so an
            ' empty name is rejected as well.
            If modeloUsuarioModificar.Nombre = Nothing Then
                Throw New Exception("Nombre no puede ser nothing o vacio")
            End If

            If modeloUsuarioModificar.NumeroLegal = Nothing Then
                Throw New Exception("Número legal no puede ser vacío")
            End If

            Dim parametros As List(Of SqlParameter)

            parametros = New List(Of SqlParameter)
            parametros.Add(New SqlParameter("@idUsuario", modeloUsuarioModificar.Id))
            parametros.Add(New SqlParameter("@numeroLegal", modeloUsuarioModificar.NumeroLegal))
            parametros.Add(New SqlParameter("@pass", modeloUsuarioModificar.Password))
            parametros.Add(New SqlParameter("@rol", modeloUsuarioModificar.Rol))
            parametros.Add(New SqlParameter("@nombre", modeloUsuarioModificar.Nombre))
            parametros.Add(New SqlParameter("@apellidos", modeloUsuarioModificar.Apellidos))
            parametros.Add(New SqlParameter("@idEmpresa", modeloUsuarioModificar.IdEmpresa))
            parametros.Add(New SqlParameter("@inicioContrato", modeloUsuarioModificar.InicioContrato))
            parametros.Add(New SqlParameter("@finContrato", modeloUsuarioModificar.FinContrato))
            parametros.Add(New SqlParameter("@mailPersonal", modeloUsuarioModificar.MailPersonal))
            parametros.Add(New SqlParameter("@mailCorporativo", modeloUsuarioModificar.MailCorporativo))
            parametros.Add(New SqlParameter("@movilPersonal", modeloUsuarioModificar.MovilPersonal))
            parametros.Add(New SqlParameter("@movilCorporativo", modeloUsuarioModificar.MovilCorporativo))
            ' CInt throws if IdAlternativo cannot be converted, and the Catch then reports that
            ' through mensajeError.
            parametros.Add(New SqlParameter("@idAlternativo", CInt(modeloUsuarioModificar.IdAlternativo)))

            resultado = Me.conexion.EjecutarProcedimiento("sp_usuariosEditar", parametros, mensajeError)

        Catch ex As Exception
            mensajeError = ex.Message
        Finally
            ' Also runs when validation throws, before any database call has been made.
            Me.conexion.CerrarBD()
        End Try

        Return resultado

    End Function

End Class
