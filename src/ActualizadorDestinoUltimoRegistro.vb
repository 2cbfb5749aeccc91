' Reads the newest FECHA in remasistenciasRegistros as text in SQL Server style 21, with ISNULL
' supplying the 1900 value when the table has no rows. The query is retried on a fresh connection
' every 10 seconds while a SqlException occurs. Any other exception stops it, and the 1900 default
' held in resultado is returned.
Imports System.Data.SqlClient
Imports System.Data

Friend Class ActualizadorDestinoUltimoRegistro
    Friend Function UltimoRegistro(cadenaConexion As String) As String
        Dim resultado As String = "01-01-1900 00:00:00"
        Try
            Dim procedimiento As String = "SELECT CONVERT(VARCHAR,ISNULL((SELECT TOP(1) MAX(FECHA) AS FECHA FROM remasistenciasRegistros), '01-01-1900 00:00:00'),21) AS FECHA"
            Dim salir As Boolean = False

            'Se intenta en forma constante ejecutar la sentencia para obtener el último registro
            Do
                Using sqlCon = New SqlConnection(cadenaConexion)
                    Try
                        sqlCon.Open()
                        Dim cmd As New SqlCommand(procedimiento, sqlCon)
                        cmd.CommandType = CommandType.Text
                        Dim exito = cmd.ExecuteScalar
                        ' Only a reply that parses as a date is accepted. A Nothing reply throws
                        ' on ToString and ends the loop with the default.
                        If IsDate(exito.ToString) Then
                            resultado = exito
                            salir = True
                        End If
                    Catch ex As Exception
                        If TypeOf ex Is SqlException Then
                            Threading.Thread.Sleep(10000)
                        Else
                            salir = True
                        End If
                    End Try
                End Using
            Loop Until salir
        Catch ex As Exception

        End Try
        Return resultado
    End Function
End Class
