' Marks every Registros row whose fechaRegistro is up to @fecha as exported and then, in the same
' batch, returns the rows still unexported, joined to usuarios and ordered by fechaRegistro.
' Because the UPDATE runs first, the result holds only rows newer than @fecha that were not
' already marked. Failures are swallowed, and an empty DataTable is returned instead of Nothing.
Imports System.Data.SqlClient

Public Class ActualizadorRegistrosMarcarYLeer
    Private conexion As IPeldarexConexion
    Public Sub New(conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function MarcarYLeer(fecha As String) As DataTable
        Dim dtResultado As DataTable = New DataTable
        Try
            ' idUsuario falls back to the negated internal id, so user 42 with no idAlternativo
            ' comes out as -42. Rows whose export is NULL are also left out, since NULL <> 1 is
            ' not true.
            Dim sql As String = "UPDATE Registros SET EXPORT = 1, fechaExport = GETDATE() WHERE " &
                                " CONVERT(DATETIME,fechaRegistro,20) <= " &
                                "CONVERT(DATETIME,@fecha,20); " & vbCrLf &
                                "SELECT " & vbCrLf &
                                "    ISNULL(usuarios.idAlternativo, -Registros.IdUsuario) as idUsuario, " & vbCrLf &
                                "    Registros.tipoMovimiento," & vbCrLf &
                                "    Registros.autenticacion," & vbCrLf &
                                "    Registros.fechaRegistro" & vbCrLf &
                                "FROM Registros INNER JOIN " & vbCrLf &
                                "usuarios ON usuarios.id = Registros.idUsuario " & vbCrLf &
                                "WHERE export <> 1 " & vbCrLf &
                                "ORDER BY fechaRegistro"
            dtResultado = conexion.ObtenerDataTable(sql, New List(Of SqlParameter) From
                {
                    New SqlParameter("@fecha", If(fecha, ""))
                })
        Catch ex As Exception

        End Try


        If IsNothing(dtResultado) Then
            dtResultado = New DataTable
        End If

        Return dtResultado

    End Function
End Class
