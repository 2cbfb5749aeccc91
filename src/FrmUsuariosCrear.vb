Public Class FrmUsuariosCrear
    ''' <summary>
    ''' Sets the listing form as Owner so that, after a successful save, the new user can be shown
    ''' by refreshing that form's filter.
    ''' </summary>
    Sub New(frmUsuariosListar As FrmUsuariosListar)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Owner = frmUsuariosListar
    End Sub
    Private Sub FrmUsuariosCrear_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Both contract dates start at the current date and time, so the contract has no length
        ' unless the user changes a picker.
        DtpFecFin.Value = Now
        DtpFecIni.Value = Now
    End Sub

    ''' <summary>
    ''' Checks the password and the ficha field first, stopping at the first failure with focus on
    ''' the field to fix. It then builds the arguments, runs the create and reports the result.
    ''' </summary>
    Private Sub BtnGuardar_Click(sender As System.Object, e As System.EventArgs) Handles BtnGuardar.Click
        Dim conexion As New Conexion(conexionLocal, "")
        Dim objUsuariosCrear As New ClsUsuariosCrear(conexion)
        Dim Errores As String = ""
        Dim resultadoCrear As Boolean = False

        ' A password of only spaces is rejected, but a password that passes is stored as typed,
        ' without trimming.
        If txtPass.Text.Trim.Length < 1 Then
            MessageBox.Show("Contraseña vacía. Verificar")
            txtPass.Select()
            Exit Sub
        End If

        ' The comparison is exact and case-sensitive, so "Abc" and "abc" do not match.
        If Not txtPass.Text = txtPassRepetir.Text Then
            MessageBox.Show("Contraseñas no coinciden. Verificar")
            txtPass.Select()
            Exit Sub
        End If

        ' For example, "12a" is rejected, and " 42 " passes because it is trimmed before the
        ' check.
        If txtFicha.Text.Trim.Length < 1 Or Not IsNumeric(txtFicha.Text.Trim) Then
            MessageBox.Show("Ficha vacía ó no numerica. Verificar")
            txtFicha.Select()
            Exit Sub
        End If


        Try
            Dim Argumentos As New UsuariosCrearArgumentos
            Argumentos.NumeroLegal = TxtNumLegal.Text
            Argumentos.Password = txtPass.Text
            ' Every user created here gets role 2 and company 1; the form has no control for
            ' either.
            Argumentos.Rol = 2
            ' Names and mail addresses are saved in upper case, while phone numbers and the ficha
            ' are saved as typed.
            Argumentos.Nombre = TxtNombres.Text.ToUpper
            Argumentos.Apellidos = TxtApellidos.Text.ToUpper
            Argumentos.IdEmpresa = 1
            Argumentos.InicioContrato = DtpFecIni.Value
            Argumentos.FinContrato = DtpFecFin.Value
            Argumentos.MailPersonal = TxtMailPers.Text.ToUpper
            Argumentos.MailCorporativo = TxtMailCorp.Text.ToUpper
            Argumentos.MovilPersonal = TxtFonoPers.Text
            Argumentos.MovilCorporativo = TxtFonoCorp.Text
            Argumentos.IdAlternativo = txtFicha.Text
            resultadoCrear = objUsuariosCrear.Crear(Argumentos, Errores)

        Catch caughtEx As Exception
            ' The exception text goes after whatever Errores already holds, so earlier messages
            ' are kept.
            Errores = Errores & vbNewLine & caughtEx.Message
        Finally
            ' The connection is disposed on both success and failure, before any message is shown.
            conexion.Dispose()
        End Try
        If resultadoCrear Then
            MessageBox.Show("Usuario creado correctamente.")
            ' This cast depends on the constructor having set Owner to an FrmUsuariosListar.
            DirectCast(Me.Owner, FrmUsuariosListar).Filtrar()
            Me.Close()
        Else
            ' On failure the form stays open with the legal number selected, so the user can
            ' correct it and save again.
            MsgBox(Errores)
            TxtNumLegal.Focus()
            TxtNumLegal.SelectAll()
        End If


    End Sub
    'EventoEnter
    Private Sub KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DtpFecIni.KeyPress, _
                                                                                                            TxtApellidos.KeyPress, _
                                                                                                            TxtFonoCorp.KeyPress, _
                                                                                                            TxtFonoPers.KeyPress, _
                                                                                                            TxtNombres.KeyPress, _
                                                                                                            TxtNumLegal.KeyPress, _
                                                                                                            TxtMailPers.KeyPress, _
                                                                                                            TxtMailCorp.KeyPress, _
                                                                                                            txtPass.KeyPress, _
                                                                                                            txtPassRepetir.KeyPress, _
                                                                                                            txtFicha.KeyPress, _
                                                                                                            DtpFecFin.KeyPress
        ' Enter acts like Tab, moving to the next control in tab order. Marking the key handled
        ' stops the Enter character from reaching the control.
        If e.KeyChar = ControlChars.Cr Then 'Si presionan ENTER
            SendKeys.Send("{TAB}")
            e.Handled = True

        End If

    End Sub

    Private Sub TxtMailPers_Leave(sender As System.Object, e As System.EventArgs) Handles TxtMailPers.Leave
        If TxtMailPers.Text <> "" Then
            ' An empty field is skipped. Otherwise the address is lower-cased before validar_Mail
            ' checks it, while the text in the box is left unchanged.
            Dim Invalido As Boolean = Not validar_Mail(LCase(TxtMailPers.Text))
            If Invalido Then
                MessageBox.Show("Formato de correo incorrecto, favor corregir. formato: nombre@dominio.com")
                ' Focus goes back to the field so the user can correct the address.
                TxtMailPers.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same check to the corporate address as to the personal one.
    ''' </summary>
    Private Sub TxtMailCorp_Leave(sender As System.Object, e As System.EventArgs) Handles TxtMailCorp.Leave
        If TxtMailCorp.Text <> "" Then
            Dim InvalidoCorp As Boolean = Not validar_Mail(LCase(TxtMailCorp.Text))
            If InvalidoCorp Then
                MessageBox.Show("Formato de correo incorrecto, favor corregir. formato: nombre@dominio.com")
                TxtMailCorp.Focus()
            End If
        End If
    End Sub
End Class
