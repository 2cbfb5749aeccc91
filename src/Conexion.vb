Imports System.Data.SqlClient

''' <summary>
''' One SqlConnection kept open across calls until CerrarBD or Dispose.
''' </summary>
Public Class Conexion
    Implements IPeldarexConexion, IDisposable

    Private ReadOnly conexion As SqlConnection

    ''' <param name="cadenaConexion">Connection string, as built by CrearCadenaConexion.</param>
    ''' <param name="nombreAplicacion">Application name sent to the server; empty keeps the string's own.</param>
    Public Sub New(cadenaConexion As String, nombreAplicacion As String)
        Dim constructor As New SqlConnectionStringBuilder(cadenaConexion)
        If Not String.IsNullOrEmpty(nombreAplicacion) Then constructor.ApplicationName = nombreAplicacion
        conexion = New SqlConnection(constructor.ConnectionString)
    End Sub

    ''' <summary>
    ''' True when a connection with this string opens.
    ''' </summary>
    Public Shared Function ValidarConexion(cadenaConexion As String) As Boolean
        Try
            Using prueba As New SqlConnection(cadenaConexion)
                prueba.Open()
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function CrearComando(texto As String, parametros As List(Of SqlParameter), tipo As CommandType) As SqlCommand
        If conexion.State <> ConnectionState.Open Then conexion.Open()
        Dim comando As New SqlCommand(texto, conexion) With {.CommandType = tipo}
        If parametros IsNot Nothing Then
            ' A parameter belongs to one command only, so the caller's list is copied.
            For Each parametro In parametros
                comando.Parameters.Add(DirectCast(DirectCast(parametro, ICloneable).Clone(), SqlParameter))
            Next
        End If
        Return comando
    End Function

    Public Function EjecutarProcedimiento(procedimiento As String, parametros As List(Of SqlParameter)) As Boolean Implements IPeldarexConexion.EjecutarProcedimiento
        Return EjecutarProcedimiento(procedimiento, parametros, "")
    End Function

    ''' <summary>
    ''' Runs a stored procedure; False with SQL Server's message in mensajeError when it fails.
    ''' </summary>
    Public Function EjecutarProcedimiento(procedimiento As String, parametros As List(Of SqlParameter), ByRef mensajeError As String) As Boolean Implements IPeldarexConexion.EjecutarProcedimiento
        Try
            Using comando = CrearComando(procedimiento, parametros, CommandType.StoredProcedure)
                comando.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            mensajeError = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs a text command (one or several statements) and returns the first result set that has
    ''' columns.
    ''' </summary>
    Public Function ObtenerDataTable(consulta As String, parametros As List(Of SqlParameter)) As DataTable Implements IPeldarexConexion.ObtenerDataTable
        Dim tabla As New DataTable
        Using comando = CrearComando(consulta, parametros, CommandType.Text), lector = comando.ExecuteReader()
            Do While lector.FieldCount = 0
                If Not lector.NextResult() Then Return tabla
            Loop
            tabla.Load(lector)
        End Using
        Return tabla
    End Function

    ''' <summary>
    ''' The first value of the result, Nothing when there is none; the message of a failure goes
    ''' into mensajeError and is thrown on.
    ''' </summary>
    Public Function ObtenerObjeto(consulta As String, parametros As List(Of SqlParameter), tipo As CommandType, ByRef mensajeError As String) As Object Implements IPeldarexConexion.ObtenerObjeto
        Try
            Using comando = CrearComando(consulta, parametros, tipo)
                Return comando.ExecuteScalar()
            End Using
        Catch ex As Exception
            mensajeError = ex.Message
            Throw
        End Try
    End Function

    Public Sub CerrarBD() Implements IPeldarexConexion.CerrarBD
        conexion.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        conexion.Dispose()
    End Sub
End Class
