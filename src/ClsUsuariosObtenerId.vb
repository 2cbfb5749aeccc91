' Looks up a user's id from their legal number by running sp_usuariosObtenerId as a stored
' procedure that returns a single value. The value comes back as trimmed text, or as "" when
' nothing is found or an error occurs.
Imports System.Data.SqlClient

Public Class ClsUsuariosObtenerId
    Implements IUsuariosObtenerId

    Private conexion As IPeldarexConexion

    Public Sub New(ByVal conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function ObtenerIdUsuario(usuarioNumeroLegal As String) As String Implements IUsuariosObtenerId.ObtenerIdUsuario

        Dim resultado As String = ""
        Dim mensaje As String = ""

        Try

            Dim parametros As List(Of SqlParameter)
            Dim objeto As Object

            parametros = New List(Of SqlParameter)
            parametros.Add(New SqlParameter("@numeroLegal", usuarioNumeroLegal))

            objeto = Me.conexion.ObtenerObjeto("sp_usuariosObtenerId", parametros, CommandType.StoredProcedure, mensaje)

            ' A value of 42 becomes "42", while DBNull or a non-numeric value leaves the result as
            ' "".
            If Not IsNothing(objeto) AndAlso IsNumeric(objeto) Then resultado = objeto.ToString.Trim

        Catch ex As Exception
            ' mensaje may hold error text set by ObtenerObjeto, so it is printed together with the
            ' exception message.
            Console.WriteLine(String.Format("{0}. {1}", mensaje, ex.Message))
        End Try

        Return resultado

    End Function

End Class
