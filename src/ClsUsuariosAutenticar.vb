''' <summary>
''' Checks a user and password with the stored procedure sp_UsuariosAutenticar and returns True only
''' when the returned value is the integer 1. Credentials that fail DatosOk are refused before any
''' query. Every exception is printed to the console and gives False.
''' </summary>
Public Class ClsUsuariosAutenticar
    Implements IUsuariosAutenticar
    Private conexion As IPeldarexConexion
    Public Sub New(conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function Autenticar(datos As CredencialesBasicasModelo) As Boolean Implements IUsuariosAutenticar.Autenticar
        Dim resultado As Boolean = False
        Try
            If Not datos.DatosOk Then
                Throw New Exception("Credenciales invalidas")
            End If
            Dim parametros As List(Of SqlClient.SqlParameter) =
                New List(Of SqlClient.SqlParameter) From
                {
                    New SqlClient.SqlParameter("@numeroLegal", datos.Usuario),
                    New SqlClient.SqlParameter("@password", datos.Password)
                }

            Dim respuesta As String = ""
            Dim parametroSalida = conexion.ObtenerObjeto("sp_UsuariosAutenticar", parametros, CommandType.StoredProcedure, respuesta)

            If Not IsNothing(parametroSalida) AndAlso
                IsNumeric(parametroSalida) Then
                ' A reply such as "1.0" passes IsNumeric but makes Integer.Parse throw, which ends
                ' in the Catch with False.
                resultado = Integer.Parse(parametroSalida).Equals(1)
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        Return resultado
    End Function
End Class
