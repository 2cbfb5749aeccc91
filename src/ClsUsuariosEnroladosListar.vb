' Reads every row of usuariosHuellasEnroladas and groups the rows into one DeviceUserData per
' idUsuario, with each row filling one slot of that user's Templates. The mask, acceptance rate
' and flags come from the first row seen for a user, and later rows for that user only add
' templates. Any error is written to the console and the list built so far is returned. The
' connection is closed whether or not an error occurs.
Imports System.Data.SqlClient
Imports DPFP

Public Class ClsUsuariosEnroladosListar
    Implements IUsuariosEnroladosListar

    Private conexion As IPeldarexConexion

    Public Sub New(ByVal conexion As IPeldarexConexion)
        Me.conexion = conexion
    End Sub

    Public Function Listar() As List(Of DeviceUserData) Implements IUsuariosEnroladosListar.Listar

        Dim listadoDispositivo As New List(Of DeviceUserData)

        Try
            Dim dataTable As DataTable = Me.conexion.ObtenerDataTable("SELECT * FROM usuariosHuellasEnroladas", New List(Of SqlParameter))

            For Each objRegistro As DataRow In dataTable.Rows
                Dim mstream As New System.IO.MemoryStream(CType(objRegistro.Item("huella"), Byte()))

                Dim objHuella As New DPFP.Template(mstream)

                ' Exists and then FindIndex both scan the list for each row. For example, rows (7,
                ' dedo 1) and (7, dedo 3) give one entry with Templates(0) and Templates(2) set.
                If listadoDispositivo.Exists(Function(value) value.IdUser = CInt(objRegistro.Item("idUsuario"))) Then
                    Dim index As Integer = listadoDispositivo.FindIndex(Function(value) value.IdUser = CInt(objRegistro.Item("idUsuario")))
                    ' dedo is stored 1-based, as ClsUsuariosEnrolar writes i + 1, so subtracting 1
                    ' gives the array slot.
                    listadoDispositivo.Item(index).Templates(CType(objRegistro.Item("dedo"), Integer) - 1) = objHuella
                Else
                    Dim objUsuarioEnrolado As New DeviceUserData
                    objUsuarioEnrolado.IdUser = objRegistro.Item("idUsuario")
                    objUsuarioEnrolado.EnrolledFingersMask = objRegistro.Item("mascara")
                    objUsuarioEnrolado.FalseAcceptRate = CInt(objRegistro.Item("tasaAceptacion"))
                    objUsuarioEnrolado.IsFeatureSetMatched = objRegistro.Item("esEquivalente")
                    objUsuarioEnrolado.IsEventHandlerSucceeds = objRegistro.Item("esExitoso")
                    objUsuarioEnrolado.Templates(CInt(objRegistro.Item("dedo")) - 1) = objHuella
                    listadoDispositivo.Add(objUsuarioEnrolado)
                End If
            Next
        Catch ex As Exception
            Console.WriteLine(vbNewLine + ex.Message)
        Finally
            ' Runs after both a full read and a failed one.
            Me.conexion.CerrarBD()
        End Try

        Return listadoDispositivo

    End Function

End Class
