''' <summary>
''' Drives the kiosk's forms directly by filling their controls and pressing buttons with
''' PerformClick. It then checks which forms are open and what the shared connection settings hold.
''' The constructor calls Preparar before each test, and the parameters test restores the same state
''' in a Finally because saving overwrites the global connections. CerrarMensajes closes the message
''' boxes the forms raise, so each click returns.
''' </summary>
Public Class PantallasPruebas
    Public Sub New()
        Preparar()
    End Sub

    ''' <summary>
    ''' Matches on each form's Name, and Application.OpenForms lists only forms that are currently
    ''' open.
    ''' </summary>
    Private Shared Function Abierto(nombre As String) As Boolean
        Return Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Name = nombre)
    End Function

    <Fact>
    Public Sub ClaveAdmin_LaCorrectaAbreElMenuSecundarioYLaIncorrectaNo()
        Using principal As New FrmMenuPrincipal()
            principal.Show()
            Dim clave As New FrmClaveAdmin(principal)
            clave.Show()
            ' A wrong password and the upper-case form of the right one both leave the secondary
            ' menu closed, so the comparison is case-sensitive.
            Using CerrarMensajes()
                clave.TxtContraseña.Text = "otra"
                clave.BtnIniciarSesion.PerformClick()
                Assert.False(Abierto("FrmMenuSecundario"))
                clave.TxtContraseña.Text = "CHILE"
                clave.BtnIniciarSesion.PerformClick()
                Assert.False(Abierto("FrmMenuSecundario"))
            End Using
            clave.TxtContraseña.Text = "chile"
            clave.BtnIniciarSesion.PerformClick()
            Assert.True(Abierto("FrmMenuSecundario"))
            ' Opening the secondary menu also turns off fingerprint verification on the main form.
            Assert.False(principal.VerificationControl.Active)
            ' The secondary menu is opened by FrmClaveAdmin rather than by this test, so it is
            ' found by name and closed here.
            Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Name = "FrmMenuSecundario").ToList().ForEach(Sub(f) f.Close())
            principal.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Parametros_GuardarAplicaLasConexiones()
        Using frm As New FrmParametros()
            frm.Show()
            ' These point at ports with no database, but only the resulting strings are checked
            ' and no connection is opened.
            frm.txtCnxLocalDataSource.Text = "127.0.0.1,1"
            frm.txtCnxLocalInitialCatalog.Text = "LOCAL"
            frm.txtCnxLocalUser.Text = "U"
            frm.txtCnxLocalPass.Text = "p"
            frm.txtCnxMaestraDataSource.Text = "127.0.0.1,2"
            frm.txtCnxMaestraInitialCatalog.Text = "MAESTRA"
            frm.chActivarDaemon.Checked = True
            Using CerrarMensajes()
                frm.BtnGuardar.PerformClick()
            End Using
            frm.Close()
        End Using
        Try
            ' Saving rebuilds conexionLocal from the four local fields through
            ' CrearCadenaConexion. It sets the master string and the upload switch from the master
            ' fields and the checkbox.
            Assert.Equal(CrearCadenaConexion("127.0.0.1,1", "LOCAL", "U", "p"), conexionLocal)
            Assert.Contains("Initial Catalog=MAESTRA", conexionMaestra)
            Assert.True(actualizarBdMaestra)
            ' The data source is also persisted to the application settings.
            Assert.Equal("127.0.0.1,1", Global.SolnoTia.My.MySettings.Default.ConexionLocalDataSource)
        Finally
            Preparar()
        End Try
    End Sub

    <Fact>
    Public Sub PantallasDeOtrasVersiones_SeConstruyenYSeMuestran()
        ' These forms are only constructed and shown; the checks are that both become visible and
        ' the lock button loads its image.
        Using marcar As New FrmMarcarSinHuella(), clave As New FrmIngClaveAlternativa()
            marcar.Show()
            clave.Show()
            Assert.True(marcar.Visible AndAlso clave.Visible)
            Assert.NotNull(marcar.BtnBloqueo.BackgroundImage)
        End Using
    End Sub
End Class
