Imports System.Data.SqlClient
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions

''' <summary>
''' Program-wide state: the connection strings and upload switch read from My.Settings at start,
''' and the enrolled users whose templates the reader is matched against.
''' </summary>
Public Module MdlVariables

    Public conexionLocal As String = CrearCadenaConexion(My.Settings.ConexionLocalDataSource, My.Settings.ConexionLocalInitialCatalog, My.Settings.ConexionLocalUser, My.Settings.ConexionLocalPassword)
    Public conexionMaestra As String = CrearCadenaConexion(My.Settings.ConexionMaestraDataSource, My.Settings.ConexionMaestraInitialCatalog, My.Settings.ConexionMaestraUsuario, My.Settings.ConexionMaestraPassword)
    Public actualizarBdMaestra As Boolean = My.Settings.ActualizarMaestra

    ''' <summary>
    ''' The enrolled users with their templates; Nothing until UpdateEnrollUsersData runs.
    ''' </summary>
    Public EnrollUsersData As List(Of DeviceUserData)

    Public Function CrearCadenaConexion(dataSource As String, initialCatalog As String, user As String, password As String) As String
        Dim constructor As New SqlConnectionStringBuilder With {
            .DataSource = dataSource,
            .InitialCatalog = initialCatalog,
            .UserID = user,
            .Password = password
        }
        Return constructor.ConnectionString
    End Function

    ''' <summary>
    ''' Reloads the enrolled users and their templates from the local database.
    ''' </summary>
    Public Sub UpdateEnrollUsersData()
        EnrollUsersData = New ClsUsuariosEnroladosListar(New Conexion(conexionLocal, "")).Listar()
    End Sub

    ''' <summary>
    ''' The loaded entry of the user, or a new empty one for that id.
    ''' </summary>
    Public Function GetUserDeviceData(idUsuario As Integer) As DeviceUserData
        Dim datos = EnrollUsersData?.Find(Function(usuario) usuario.IdUser = idUsuario)
        Return If(datos, New DeviceUserData With {.IdUser = idUsuario})
    End Function

    ''' <summary>
    ''' Spanish name of a finger numbered 1 to 10 as the reader numbers them: the left hand from the
    ''' little finger, then the right hand from the thumb.
    ''' </summary>
    Public Function ObtenerNombreDedo(finger As Integer) As String
        Dim nombres = {"Meñique izquierdo", "Anular izquierdo", "Medio izquierdo", "Índice izquierdo", "Pulgar izquierdo",
                       "Pulgar derecho", "Índice derecho", "Medio derecho", "Anular derecho", "Meñique derecho"}
        If finger < 1 OrElse finger > 10 Then Return finger.ToString()
        Return nombres(finger - 1)
    End Function

    Public Function PreguntaSimple_Msgbox(pregunta As String, titulo As String) As MsgBoxResult
        Return MsgBox(pregunta, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, titulo)
    End Function

    ''' <summary>
    ''' True for the nombre@dominio.com form.
    ''' </summary>
    Public Function validar_Mail(mail As String) As Boolean
        Return Regex.IsMatch(mail, "^[\w.+-]+@[\w-]+(\.[\w-]+)+$")
    End Function

    <Extension()>
    Public Function UpperCaseFirstChar(texto As String) As String
        If String.IsNullOrEmpty(texto) Then Return texto
        Return Char.ToUpper(texto(0)) & texto.Substring(1)
    End Function

End Module
