' Runs sp_usuariosLeer2 with the universal filter and returns the resulting table. Any exception
' is swallowed and an empty DataTable is returned, so a caller cannot tell a failure from no
' matches.
Imports System.Data.SqlClient

Public Class ClsUsuariosListar
    Implements IUsuariosListar2

    Private conexion As IPeldarexConexion

    Public Sub New(ByVal conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function Listar(filtros As IUsuariosListar2Argumentos) As DataTable Implements IUsuariosListar2.Listar

        Dim resultado As New DataTable

        Try
            Dim parametros As New List(Of SqlParameter)

            parametros.Add(New SqlParameter("@filtro", filtros.FiltroUniversal))

            resultado = Me.conexion.ObtenerDataTable("sp_usuariosLeer2 @filtro", parametros)

        Catch ex As Exception

        End Try

        Return resultado

    End Function

End Class
