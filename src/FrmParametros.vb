''' <summary>
''' Form for editing the local and master database connection parameters and the master-update flag.
''' On load it copies each value from My.Settings into its control. On save it writes the controls
''' back, persists the settings, and rebuilds conexionLocal, conexionMaestra and actualizarBdMaestra
''' from the same inputs, so these variables match what was saved.
''' </summary>
Public Class FrmParametros

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        'Guardar la configuración de la aplicacion. 
        My.Settings.ActualizarMaestra = chActivarDaemon.Checked

        My.Settings.ConexionLocalDataSource = txtCnxLocalDataSource.Text
        My.Settings.ConexionLocalInitialCatalog = txtCnxLocalInitialCatalog.Text
        My.Settings.ConexionLocalUser = txtCnxLocalUser.Text
        My.Settings.ConexionLocalPassword = txtCnxLocalPass.Text

        My.Settings.ConexionMaestraDataSource = txtCnxMaestraDataSource.Text
        My.Settings.ConexionMaestraInitialCatalog = txtCnxMaestraInitialCatalog.Text
        My.Settings.ConexionMaestraUsuario = txtCnxMaestraUser.Text
        My.Settings.ConexionMaestraPassword = txtCnxMaestraPass.Text

        ' Without Save the new values would not be written to the settings store.
        My.Settings.Save()

        'Actualizar la cadena de conexión actual. 
        conexionLocal = CrearCadenaConexion(txtCnxLocalDataSource.Text, txtCnxLocalInitialCatalog.Text, txtCnxLocalUser.Text, txtCnxLocalPass.Text)
        ' Both strings are built from the text boxes, which hold exactly what was just stored in
        ' the settings.
        conexionMaestra = CrearCadenaConexion(txtCnxMaestraDataSource.Text, txtCnxMaestraInitialCatalog.Text, txtCnxMaestraUser.Text, txtCnxMaestraPass.Text)
        actualizarBdMaestra = chActivarDaemon.Checked
        MsgBox("Guardado exitoso.")

    End Sub

    Private Sub FrmParametros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each control gets the setting that BtnGuardar_Click writes from it, so saving without
        ' edits stores the same values again.
        chActivarDaemon.Checked = My.Settings.ActualizarMaestra

        txtCnxLocalDataSource.Text = My.Settings.ConexionLocalDataSource
        txtCnxLocalInitialCatalog.Text = My.Settings.ConexionLocalInitialCatalog
        txtCnxLocalUser.Text = My.Settings.ConexionLocalUser
        txtCnxLocalPass.Text = My.Settings.ConexionLocalPassword

        txtCnxMaestraDataSource.Text = My.Settings.ConexionMaestraDataSource
        txtCnxMaestraInitialCatalog.Text = My.Settings.ConexionMaestraInitialCatalog
        txtCnxMaestraUser.Text = My.Settings.ConexionMaestraUsuario
        txtCnxMaestraPass.Text = My.Settings.ConexionMaestraPassword
    End Sub
End Class
