' Lists users in a grid filtered by the search box and routes clicks on the grid's button columns
' to enroll, edit, delete or unenroll actions. Filtrar queries through a fresh connection using
' the search text as a universal filter and rebinds the grid. It runs on load, on Enter, when the
' mouse leaves the search box, and after each successful delete or unenroll. The create, modify
' and enroll windows receive Me, and each is opened as a single instance: an already open form
' with the same Name is reused instead.
Imports DevComponents.DotNetBar.Controls

Public Class FrmUsuariosListar

#Region "Funciones de Formularios"

    Private Sub BtnNuevo_Click(sender As System.Object, e As System.EventArgs) Handles BtnNuevo.Click

        ' The new form is built first only so its Name can be compared against open forms; if a
        ' match exists, this instance is never shown.
        Dim frmCrear As New FrmUsuariosCrear(Me)

        For Each Frm As Form In Application.OpenForms
            If Frm.Name = frmCrear.Name Then
                Frm.Show()
                Frm.Activate()
                Dim resolution As Size = Screen.PrimaryScreen.WorkingArea.Size
                ' Centers the reused form on the primary working area, e.g. a 1920x1040 area and
                ' an 800x600 form give (560, 220).
                Frm.Location = New Point(CInt((resolution.Width / 2) - (Frm.Width / 2)), CInt((resolution.Height / 2) - (Frm.Height / 2)))
                Return
            End If
        Next

        frmCrear.Show()
        frmCrear.Activate()

    End Sub

#End Region

#Region "Funciones Privadas CRUD"

    ''' <summary>
    ''' Reentrancy flag for Filtrar; it is cleared in Finally so an exception cannot leave filtering
    ''' blocked.
    ''' </summary>
    Private filtrarOcupado As Boolean = False
    Public Sub Filtrar()
        'funcion usada para no entrar en embudo con el evento keypress.
        If filtrarOcupado = True Then
            Return
        End If
        Try
            filtrarOcupado = True
            Dim objConexion As New Conexion(MdlVariables.conexionLocal, "")
            Dim objUsuariosListar As New ClsUsuariosListar(objConexion)
            Dim datos As New DataTable
            Dim argumentos As New UsuariosListar2Argumentos
            argumentos.FiltroUniversal = TxtBuscar.Text
            ' The whole result replaces the grid's data source, so rows never accumulate across
            ' searches.
            datos = objUsuariosListar.Listar(argumentos)
            objConexion.Dispose()
            DgvFichas.DataSource = datos
        Catch ex As Exception
            ' Errors are only written to the console, and the grid keeps its previous rows.
            Console.WriteLine(ex.Message)
        Finally
            filtrarOcupado = False
        End Try
    End Sub

    Private Sub FrmUsuariosListar_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Only designer-defined columns are shown, which the click handler relies on when it looks
        ' columns up by name.
        DgvFichas.AutoGenerateColumns = False
        Filtrar()
    End Sub

#End Region

#Region "Controles"

    Private Sub TxtBuscar_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBuscar.KeyPress
        ' Enter arrives as a carriage return; marking it handled stops the text box from
        ' processing the key further.
        If e.KeyChar = ControlChars.Cr Then
            Filtrar()
            e.Handled = True
        End If
    End Sub

    Private Sub TxtBuscar_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtBuscar.MouseLeave
        ' Refilters every time the pointer leaves the box, even if the text has not changed.
        Filtrar()
    End Sub

    Private Sub DgvFichas_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvFichas.CellContentClick

        If IsNothing(sender) Then
            Return
        End If

        ' RowIndex is -1 for header clicks, which carry no user data.
        If e.RowIndex = -1 Then
            Return
        End If

        Dim dgv As DataGridViewX = TryCast(sender, DataGridViewX)

        ' All four cells are read before the clicked column is known, so every click on a data row
        ' needs these columns present and their values non-null.
        Dim idUsuario As String = dgv.Item(DgvFichasIdentificador.Name, e.RowIndex).Value.ToString()
        Dim nombre As String = dgv.Item(DgvFichasNombre.Name, e.RowIndex).Value.ToString()
        Dim apellidos As String = dgv.Item(DgvFichasApellidos.Name, e.RowIndex).Value.ToString()
        Dim numeroLegal As String = dgv.Item(DgvFichasNumeroLegal.Name, e.RowIndex).Value.ToString()

        ' Each action column is checked for existence before its index is compared; the first
        ' match runs and returns, and clicks on any other column do nothing.
        If Not IsNothing(dgv.Columns(DgvFichasBtnEnrolar.Name)) Then
            If e.ColumnIndex = dgv.Columns(DgvFichasBtnEnrolar.Name).Index Then
                ' Enrollment data is refreshed before the lookup so the device data for idUsuario
                ' is current.
                MdlVariables.UpdateEnrollUsersData()
                Dim usuarioDatosDevice As DeviceUserData = MdlVariables.GetUserDeviceData(idUsuario)
                Enrolar(usuarioDatosDevice, String.Format("{0} {1}", nombre, apellidos), numeroLegal)
                Return
            End If
        End If

        If Not IsNothing(dgv.Columns(DgvFichasBtnEditar.Name)) Then
            If e.ColumnIndex = dgv.Columns(DgvFichasBtnEditar.Name).Index Then
                Editar(idUsuario)
                Return
            End If
        End If

        If Not IsNothing(dgv.Columns(DgvFichasBtnEliminar.Name)) Then
            If e.ColumnIndex = dgv.Columns(DgvFichasBtnEliminar.Name).Index Then
                Eliminar(idUsuario, nombre)
                Return
            End If
        End If

        If Not IsNothing(dgv.Columns(DgvFichasDesenrolar.Name)) Then
            If e.ColumnIndex = dgv.Columns(DgvFichasDesenrolar.Name).Index Then
                Desenrolar(idUsuario, nombre)
                Return
            End If
        End If

    End Sub

#End Region

#Region "CRUD"

    ''' <summary>
    ''' The connection is opened before asking for confirmation and is disposed in Finally, which
    ''' also runs when the user answers No and Return leaves the Try.
    ''' </summary>
    Private Sub Desenrolar(ByVal idUsuario As String, ByVal nombreUsuario As String)
        Dim respuesta As MsgBoxResult
        Dim objConexion As New Conexion(MdlVariables.conexionLocal, "")
        Dim objUsuariosDesenrolar As New ClsUsuariosDesenrolar(objConexion)
        Dim strErrores As String = ""
        Dim resultadoDesenrolar As Boolean = False

        Try
            Dim argumentos As New UsuariosDesenrolarArgumentos
            ' A non-numeric id throws here; the message is appended to strErrores and shown below.
            argumentos.IdUsuario = CInt(idUsuario)

            respuesta = MdlVariables.PreguntaSimple_Msgbox(String.Format("¿Está seguro que desea desenrolar al usuario '{0}'?", nombreUsuario), "Confirmación")

            If respuesta = MsgBoxResult.Yes Then
                resultadoDesenrolar = objUsuariosDesenrolar.Desenrolar(argumentos, strErrores)
            Else
                Return
            End If
        Catch ex As Exception
            strErrores += vbCrLf & ex.Message
        Finally
            objConexion.Dispose()
        End Try

        If resultadoDesenrolar Then
            MessageBox.Show("Usuario desenrolado correctamente.")
            Filtrar()
        Else
            ' strErrores holds whatever Desenrolar reported plus any exception text, each
            ' exception prefixed by a line break.
            MsgBox(strErrores)
        End If

    End Sub

    ''' <summary>
    ''' Same confirm, act and report flow as Desenrolar, but the id goes into the argument's Id
    ''' property.
    ''' </summary>
    Private Sub Eliminar(ByVal idUsuario As String, ByVal nombreUsuario As String)
        Dim respuesta As MsgBoxResult
        Dim objConexion As New Conexion(MdlVariables.conexionLocal, "")
        Dim objUsuariosEliminar As New ClsUsuariosEliminar(objConexion)
        Dim strErrores As String = ""
        Dim resultadoEliminar As Boolean = False

        Try
            Dim argumentos As New UsuariosEliminarArgumentos
            argumentos.Id = CInt(idUsuario)

            respuesta = MdlVariables.PreguntaSimple_Msgbox(String.Format("¿Está seguro que desea eliminar el usuario '{0}'?", nombreUsuario), "Confirmación")

            If respuesta = MsgBoxResult.Yes Then
                resultadoEliminar = objUsuariosEliminar.Eliminar(argumentos, strErrores)
            Else
                Return
            End If
        Catch ex As Exception
            strErrores += vbCrLf & ex.Message
        Finally
            objConexion.Dispose()
        End Try

        If resultadoEliminar Then
            MessageBox.Show("Usuario eliminado correctamente.")
            Filtrar()
        Else
            MsgBox(strErrores)
        End If

    End Sub

    Private Sub Editar(ByVal idUsuario As String)

        ' Open forms are matched by Name only, so a modify form already open for any user is
        ' brought forward and this idUsuario is not applied to it.
        Dim frmModificar As New FrmUsuariosModificar(Me, idUsuario)

        For Each Frm As Form In Application.OpenForms
            If Frm.Name = frmModificar.Name Then
                Frm.Show()
                Frm.Activate()
                Return
            End If
        Next

        frmModificar.Show()
        frmModificar.Activate()

    End Sub

    ''' <summary>
    ''' Reuses an open enroll form like Editar does, without the centering applied to the create
    ''' form.
    ''' </summary>
    Private Sub Enrolar(ByVal data As DeviceUserData, ByVal usuarioFullNombre As String, ByVal usuarioNumeroLegal As String)

        Dim frmEnrolar As New FrmUsuariosEnrolar(data, usuarioFullNombre, usuarioNumeroLegal, Me)

        For Each Frm As Form In Application.OpenForms
            If Frm.Name = frmEnrolar.Name Then
                Frm.Show()
                Frm.Activate()
                Return
            End If
        Next

        frmEnrolar.Show()
        frmEnrolar.Activate()

    End Sub

#End Region

End Class
