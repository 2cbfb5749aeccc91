' Validates the fields of a new user and creates the user through sp_usuariosCrear with thirteen
' parameters, returning the procedure's result. Validation failures are raised as exceptions so
' they share one Catch, which appends their text to mensajeError. The connection is closed in
' Finally on every path.
Imports System.Data.SqlClient

Public Class ClsUsuariosCrear
    Implements IUsuariosCrear

    Private conexion As IPeldarexConexion
    Public Sub New(conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function Crear(usuariosModelo As IUsuariosCrearArgumentos, ByRef mensajeError As String) As Boolean Implements IUsuariosCrear.Crear
        Dim resultado As Boolean = False
        ' mensajeError is ByRef, so it is cleared first to keep text from an earlier call out of
        ' this result.
        mensajeError = ""
        Try
            ' In Visual Basic a String compared with = Nothing is also true for "", so empty text
            ' is refused here and for NumeroLegal and Password. A value made only of spaces still
            ' passes.
            If usuariosModelo.Nombre = Nothing Then
                Throw New Exception("Nombre no puede ser nothing o vacio")
            End If

            If usuariosModelo.NumeroLegal = Nothing Then
                Throw New Exception("Número lega no puede ser vacío")
            End If

            ' IdEmpresa is 0 when never set, which is what this rejects; Rol has no such check.
            If usuariosModelo.IdEmpresa = 0 Then
                Throw New Exception("Empresa no puede ser vacío")
            End If

            If usuariosModelo.Password = Nothing Then
                Throw New Exception("Debe ingresar contraseña")
            End If

            ' IdAlternativo is a string converted with CInt, so text such as "A7" throws, lands in
            ' the Catch and returns False.
            Dim parametros As List(Of SqlParameter) = New List(Of SqlParameter) From
                {
                    New SqlParameter("@numeroLegal", usuariosModelo.NumeroLegal),
                    New SqlParameter("@pass", usuariosModelo.Password),
                    New SqlParameter("@rol", usuariosModelo.Rol),
                    New SqlParameter("@nombre", usuariosModelo.Nombre),
                    New SqlParameter("@apellidos", usuariosModelo.Apellidos),
                    New SqlParameter("@idEmpresa", usuariosModelo.IdEmpresa),
                    New SqlParameter("@inicioContrato", usuariosModelo.InicioContrato),
                    New SqlParameter("@finContrato", usuariosModelo.FinContrato),
                    New SqlParameter("@mailPersonal", usuariosModelo.MailPersonal),
                    New SqlParameter("@mailCorporativo", usuariosModelo.MailCorporativo),
                    New SqlParameter("@movilPersonal", usuariosModelo.MovilPersonal),
                    New SqlParameter("@movilCorporativo", usuariosModelo.MovilCorporativo),
                    New SqlParameter("@idAlternativo", CInt(usuariosModelo.IdAlternativo))
                }

            resultado = conexion.EjecutarProcedimiento("sp_usuariosCrear", parametros, mensajeError)
        Catch ex As Exception
            ' On a validation failure mensajeError is still "", so the message starts with a line
            ' break. Text already set by EjecutarProcedimiento is kept ahead of the new message.
            mensajeError = mensajeError + vbCrLf + ex.Message
        Finally
            conexion.CerrarBD()
        End Try

        Return resultado
    End Function
End Class
