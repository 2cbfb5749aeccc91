Imports System.Data.SqlClient
''' <summary>
''' Form for editing one user. On load it fills its fields from that user's row. On save it
''' validates the input, passes the values to ClsUsuariosModificar, and on success refreshes the
''' owning list form and closes.
''' </summary>
Public Class FrmUsuariosModificar
    ''' <summary>
    ''' Id of the user being edited; the constructor sets it and the Load handler reads it.
    ''' </summary>
    Private idUsuario As String = ""
    ''' <summary>
    ''' Owner is set to the list form so that a successful save can cast it back and call Filtrar.
    ''' </summary>
    Public Sub New(ByVal frmUsuariosListar As FrmUsuariosListar, ByVal idUsuario As String)
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Owner = frmUsuariosListar
        Me.idUsuario = idUsuario
    End Sub

    Private Sub FrmUsuariosModificar_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cargaDatosUsuario(idUsuario)
        ' The cursor starts on TxtNumLegal.
        TxtNumLegal.Select()
    End Sub

    Private Sub BtnGuardar_Click(sender As System.Object, e As System.EventArgs) Handles BtnGuardar.Click
        Dim cn As New Conexion(conexionLocal, "")
        Dim objUsuariosModificar As New ClsUsuariosModificar(cn)
        Dim errores As String = ""
        Dim resultadoModificar As Boolean = False

        ' The passwords must match first. After that the ficha must be non-empty and numeric once
        ' trimmed: " 12 " passes, "12a" fails.
        If txtPass.Text <> txtPassRepetir.Text Then
            MessageBox.Show("Contraseñas no coinciden. Verificar")
            txtPass.Select()
        ElseIf txtFicha.Text.Trim().Length < 1 Or Not IsNumeric(txtFicha.Text.Trim()) Then
            MessageBox.Show("Ficha vacía ó no numerica. Verificar")
            txtFicha.Select()
        Else
            Try
                Dim argumentos As New UsuariosModificarArgumentos
                argumentos.Id = TxtIdFicha.Text
                argumentos.NumeroLegal = TxtNumLegal.Text
                argumentos.Password = txtPass.Text

                ' Rol is always 2 and IdEmpresa always 1, whatever the loaded row held.
                argumentos.Rol = 2 'Fijo
                ' Names and both mails are uppercased; phones, password and ficha are sent as
                ' typed.
                argumentos.Nombre = TxtNombres.Text.ToUpper()
                argumentos.Apellidos = TxtApellidos.Text.ToUpper()
                argumentos.IdEmpresa = 1
                argumentos.InicioContrato = DtpFecIni.Value
                argumentos.FinContrato = DtpFecFin.Value

                argumentos.MailPersonal = TxtMailPers.Text.ToUpper()
                argumentos.MailCorporativo = TxtMailCorp.Text.ToUpper()
                argumentos.MovilPersonal = TxtFonoPers.Text
                argumentos.MovilCorporativo = TxtFonoCorp.Text
                argumentos.IdAlternativo = txtFicha.Text

                resultadoModificar = objUsuariosModificar.Modificar(argumentos, errores)
            Catch ex As Exception
                ' An exception's message is appended on a new line to whatever errores already
                ' holds, so both are shown together.
                errores &= vbCrLf & ex.Message
            Finally
                ' Runs whether Modificar returned or threw.
                cn.Dispose()
            End Try

            ' resultadoModificar stays False after a caught exception, so that case falls into the
            ' error branch.
            If resultadoModificar Then
                MessageBox.Show("Usuario Modificado correctamente.")
                CType(Owner, FrmUsuariosListar).Filtrar()
                Me.Close()
            Else
                MsgBox(errores)
                TxtNumLegal.Focus()
                TxtNumLegal.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in any listed control becomes a Tab, moving focus to the next control.
    ''' Marking the key handled keeps the Enter character from reaching the control; all other keys
    ''' pass through untouched.
    ''' </summary>
    Private Sub KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNumLegal.KeyPress, TxtNombres.KeyPress, TxtMailPers.KeyPress, TxtFonoPers.KeyPress, TxtApellidos.KeyPress, TxtMailCorp.KeyPress, TxtFonoCorp.KeyPress, DtpFecIni.KeyPress, DtpFecFin.KeyPress, txtPass.KeyPress, txtPassRepetir.KeyPress, txtFicha.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        Else
            Return
        End If
    End Sub

    Private Sub cargaDatosUsuario(idUsuario As String)
        Dim dt As New DataTable
        Dim con As SqlConnection
        Dim da As SqlDataAdapter
        Dim sqlText As String
        con = New SqlConnection(conexionLocal)

        Try
            con.Open()
            sqlText = " SELECT * FROM usuarios "
            ' CInt throws on a non-numeric id; the Catch below shows that message.
            sqlText &= " WHERE id =  " & CInt(idUsuario)
            da = New SqlDataAdapter(sqlText, con)
            da.Fill(dt)
            ' With no matching row, every field keeps its designer value.
            If dt.Rows.Count > 0 Then

                TxtIdFicha.Text = idUsuario
                TxtNumLegal.Text = dt.Rows(0).Item("numeroLegal").ToString
                DtpFecIni.Value = dt.Rows(0).Item("inicioContrato")
                DtpFecFin.Value = dt.Rows(0).Item("finContrato")
                TxtNombres.Text = dt.Rows(0).Item("nombre").ToString
                TxtApellidos.Text = dt.Rows(0).Item("apellidos").ToString
                TxtMailPers.Text = dt.Rows(0).Item("mailPersonal").ToString
                TxtMailCorp.Text = dt.Rows(0).Item("mailCorporativo").ToString
                TxtFonoPers.Text = dt.Rows(0).Item("movilPersonal").ToString
                TxtFonoCorp.Text = dt.Rows(0).Item("movilCorporativo").ToString
                txtFicha.Text = dt.Rows(0).Item("idAlternativo").ToString


                ' Both boxes get the stored password, so the save-time match check passes unless
                ' one is edited.
                txtPass.Text = dt.Rows(0).Item("pass").ToString
                txtPassRepetir.Text = dt.Rows(0).Item("pass").ToString
            End If

            con.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
            con.Close()

        Finally
            ' The Finally block closes the connection on every path; calling Close on an already
            ' closed connection is allowed.
            con.Close()

        End Try

    End Sub
    ''' <summary>
    ''' An empty field is skipped. Otherwise the lowercased text goes to validar_Mail, and on
    ''' failure focus returns to the field.
    ''' </summary>
    Private Sub TxtMailPers_Leave(sender As Object, e As System.EventArgs) Handles TxtMailPers.Leave
        If TxtMailPers.Text <> "" Then
            If validar_Mail(LCase(TxtMailPers.Text)) = False Then
                MessageBox.Show("Formato de correo incorrecto, favor corregir. formato: nombre@dominio.com")
                TxtMailPers.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same check as the personal mail, applied to the corporate mail field.
    ''' </summary>
    Private Sub TxtMailCorp_Leave(sender As Object, e As System.EventArgs) Handles TxtMailCorp.Leave
        If TxtMailCorp.Text <> "" Then
            If validar_Mail(LCase(TxtMailCorp.Text)) = False Then
                MessageBox.Show("Formato de correo incorrecto, favor corregir. formato: nombre@dominio.com")
                TxtMailCorp.Focus()
            End If
        End If
    End Sub

End Class
