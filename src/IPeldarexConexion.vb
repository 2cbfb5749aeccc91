Imports System.Data.SqlClient

''' <summary>
''' A connection to a SQL Server database that the Cls* data classes run their commands on.
''' </summary>
Public Interface IPeldarexConexion
    Function EjecutarProcedimiento(procedimiento As String, parametros As List(Of SqlParameter)) As Boolean
    Function EjecutarProcedimiento(procedimiento As String, parametros As List(Of SqlParameter), ByRef mensajeError As String) As Boolean
    Function ObtenerDataTable(consulta As String, parametros As List(Of SqlParameter)) As DataTable
    Function ObtenerObjeto(consulta As String, parametros As List(Of SqlParameter), tipo As CommandType, ByRef mensajeError As String) As Object
    Sub CerrarBD()
End Interface
