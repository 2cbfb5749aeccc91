' Runs procedimiento against MdlVariables.conexionMaestra with an @tipo_sii parameter and returns
' whether the scalar equals 1. It retries on a fresh connection every 10 seconds after each
' SqlException and stops with False on any other exception.
Imports System.Data.SqlClient
Imports System.Data

Public Class ActualizadorRegistros
    Private Function Actualizar() As Boolean
        Dim resultado As Boolean = False
        Dim procedimiento = ""
        Dim salir As Boolean = False
        While Not salir
            Using sqlCon = New SqlConnection(MdlVariables.conexionMaestra)
                Try
                    sqlCon.Open()
                    Dim cmd As New SqlCommand(procedimiento, sqlCon)
                    cmd.CommandType = CommandType.Text
                    cmd.Parameters.Add(New SqlParameter("@tipo_sii", ""))
                    Dim exito = cmd.ExecuteScalar
                    If IsNumeric(exito.ToString) Then
                        ' Equals compares the boxed scalar with the Integer 1, so a numeric reply
                        ' of another type, such as the string "1" or a Decimal 1, yields False.
                        resultado = exito.Equals(1)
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
        End While
        Return resultado
    End Function
End Class
