' Replaces a user's stored fingerprints. It first deletes the user's existing rows with
' sp_UsuariosEnrolarEliminar, then inserts one row per non-empty template slot with
' sp_UsuariosEnrolar. It returns True only if the delete and every insert succeed. Otherwise it
' prints the message and returns False. Each step is a separate call, so an insert that fails
' midway leaves the old rows deleted and the earlier new rows in place.
Imports System.Data.SqlClient
Imports DPFP

Public Class ClsUsuariosEnrolar
    Implements IUsuariosEnrolar

    Private conexion As IPeldarexConexion

    Public Sub New(conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function Enrolar(modelo As DeviceUserData) As Boolean Implements IUsuariosEnrolar.Enrolar

        Dim resultado As Boolean = False

        Try
            Dim parametros As List(Of SqlParameter)
            Dim wasEliminado As Boolean
            Dim mensajeError As String = ""

            parametros = New List(Of SqlParameter)
            parametros.Add(New SqlParameter("@idUsuario", modelo.IdUser))
            wasEliminado = Me.conexion.EjecutarProcedimiento("sp_UsuariosEnrolarEliminar", parametros, mensajeError)
            If Not wasEliminado Then Throw New Exception(mensajeError)

            ' Covers slots 0 to 9 and stores dedo as i + 1, so slot 0 is finger 1.
            For i As Int16 = 0 To 9
                If IsNothing(modelo.Templates(i)) Then
                    Continue For
                End If

                parametros = New List(Of SqlParameter)
                parametros.Add(New SqlParameter("@idUsuario", modelo.IdUser))
                parametros.Add(New SqlParameter("@fechaEnrolamiento", DateTime.Now))
                parametros.Add(New SqlParameter("@dedo", i + 1))
                parametros.Add(New SqlParameter("@huella", modelo.Templates(i).Bytes))
                parametros.Add(New SqlParameter("@activo", True))
                ' The mask, rate and flags are repeated on every row, and the lister takes them
                ' from the first row it reads for the user.
                parametros.Add(New SqlParameter("@mascara", modelo.EnrolledFingersMask))
                parametros.Add(New SqlParameter("@tasaAceptacion", modelo.FalseAcceptRate))
                parametros.Add(New SqlParameter("@esEquivalente", modelo.IsFeatureSetMatched))
                parametros.Add(New SqlParameter("@esExitoso", modelo.IsEventHandlerSucceeds))

                If Not Me.conexion.EjecutarProcedimiento("sp_UsuariosEnrolar", parametros, mensajeError) Then Throw New Exception(mensajeError)
            Next

            resultado = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        Return resultado

    End Function

End Class
