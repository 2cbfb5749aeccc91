''' <summary>
''' Admin password prompt. Its owner must be FrmMenuPrincipal, since a correct password calls
''' AbrirMenuSecundario on it.
''' </summary>
Public Class FrmClaveAdmin

    'Funcion constructora, indica que propietario tendra el formulario
    Public Sub New(ByRef owner As Form)
        ' Llamada necesaria para el diseñador.
        If TypeOf owner IsNot FrmMenuPrincipal Then Throw New Exception("El formulario clave administrador solo se puede abrir desde el menu principal.")
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.Owner = owner
    End Sub

    Private Sub BtnIniciarSesion_Click(sender As Object, e As EventArgs) Handles BtnIniciarSesion.Click
        ProcesarContraseña()
    End Sub

    ''' <summary>
    ''' Valida que la contraseña sea correcta y en ese caso
    ''' se ejecuta la lista de permisos para el usuario
    ''' </summary>
    ''' <remarks>Valida que la contraseña sea correcta y en ese caso
    ''' se ejecuta la lista de permisos para el usuario</remarks>
    Private Sub ProcesarContraseña()

        ' The password is the ClaveAdministrador setting and must match exactly, letter case included.
        If TxtContraseña.Text.Equals(My.Settings.ClaveAdministrador, StringComparison.Ordinal) Then
            'usuario correcto, mostramos el menu
            CType(Me.Owner, FrmMenuPrincipal).AbrirMenuSecundario()
            Me.Close()

        Else

            MessageBox.Show("Contraseña incorrecta.", "", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            ' Select the wrong entry so the next typing replaces it.
            TxtContraseña.Select()
            TxtContraseña.SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Handles both the text box and the form, so Enter submits and Escape closes from either.
    ''' </summary>
    Private Sub Keypress_Enter(sender As Object, e As KeyPressEventArgs) Handles TxtContraseña.KeyPress, MyBase.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            ProcesarContraseña()
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub LinkSalir_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Me.Close()
    End Sub
End Class
