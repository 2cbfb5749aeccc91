' Inserts log rows by sending an XML payload to sp_remAsistenciasInsertarLogs as a parameterised
' text command, and returns True only when the scalar it sends back reads "1". Each pass opens its
' own connection. A SqlException waits 10 seconds and tries again; any other exception ends the
' loop with False.
Imports System.Data.SqlClient
Imports System.Data

Friend Class ActualizadorDestinoInsertarRegistros
    Friend Function InsertarRegistros(cadenaConexion As String, datosXml As String) As Boolean
        Dim resultado As Boolean = False
        Try
            Dim procedimiento As String = "sp_remAsistenciasInsertarLogs @datosXml"
            Dim salir As Boolean = False

            'Se intenta en forma constante ejecutar el sentencia para insertar el registro
            Do
                Using sqlCon = New SqlConnection(cadenaConexion)
                    Try
                        sqlCon.Open()
                        Dim cmd As New SqlCommand(procedimiento, sqlCon)
                        cmd.CommandType = CommandType.Text
                        cmd.Parameters.Add(New SqlParameter("@datosXml", datosXml))
                        Dim exito = cmd.ExecuteScalar
                        ' A Nothing scalar throws here on ToString, which is not a SqlException,
                        ' so the loop ends and False is returned. A reply of 0 is numeric and also
                        ' ends the loop with False.
                        If IsNumeric(exito.ToString) Then
                            resultado = exito.ToString.Equals("1")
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
