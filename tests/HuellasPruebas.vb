Imports System.Text

''' <summary>
''' Exercises fingerprint enrolment and marking against the local database that the shared
''' environment starts. Each test creates its own user with a distinct legal number, enrols finger
''' templates built from plain UTF-8 text, and then checks what the kiosk loads, saves or refuses. A
''' feature set built from the same text as an enrolled template is expected to verify as that user,
''' while other text is expected to fail. The marking test swaps conexionLocal for an unreachable
''' string partway through, so the constructor's Preparar call is what gives the next test a working
''' connection again.
''' </summary>
Public Class HuellasPruebas
    ''' <summary>
    ''' xUnit builds a new instance for each test, so this resets both connection strings and
    ''' switches the upload off before every test.
    ''' </summary>
    Public Sub New()
        Preparar()
    End Sub

    ''' <summary>A local connection to a port where no database listens.</summary>
    Private Shared ReadOnly SinBase As String = CrearCadenaConexion("127.0.0.1,1", "SOLNOTIA", "sa", "clave") & ";Connect Timeout=2"

    ''' <summary>
    ''' Equal text gives equal bytes, so one call can produce the enrolled template and another the
    ''' matching captured sample.
    ''' </summary>
    Private Shared Function Muestra(texto As String) As Byte()
        Return Encoding.UTF8.GetBytes(texto)
    End Function

    ''' <summary>Enrols one finger of the user through ClsUsuariosEnrolar.</summary>
    Private Shared Sub Enrolar(id As Integer, dedo As Integer, muestra As Byte())
        ' The mask sets bit dedo-1 and the template goes in slot dedo-1 of the zero-based array.
        ' For finger 3 that is 1 << 2 = 4 and Templates(2), and the two must agree.
        Dim datos As New DeviceUserData With {.IdUser = id, .EnrolledFingersMask = 1 << (dedo - 1), .FalseAcceptRate = 5}
        datos.Templates(dedo - 1) = New DPFP.Template(muestra)
        ' A failed enrolment stops the test here, before any check reads a finger that was never
        ' saved.
        Assert.True(New ClsUsuariosEnrolar(New Conexion(conexionLocal, "")).Enrolar(datos))
    End Sub

    <Fact>
    Public Sub Inicio_CargaLasHuellasDeLosUsuariosEnrolados()
        Dim id = CrearUsuario("J1-1", "FABIAN")
        Enrolar(id, 3, Muestra("huella J1"))
        ' EnrollUsersData is refreshed from the database only by this call, so it must run after
        ' the enrolment or the new user is missing and Single throws.
        UpdateEnrollUsersData()
        Dim datos = EnrollUsersData.Single(Function(u) u.IdUser = id)
        Assert.Equal(Muestra("huella J1"), datos.Templates(2).Bytes)
        Assert.Equal(4, datos.EnrolledFingersMask)
        Assert.Equal(5, datos.FalseAcceptRate)
    End Sub

    <Fact>
    Public Sub MarcarConHuella_GuardaElRegistroYRechazaElRepetido()
        Dim id = CrearUsuario("J2-1", "GABRIELA")
        Enrolar(id, 7, Muestra("huella J2"))
        ' This is a lambda, so each call queries again and every assertion sees the table as it is
        ' at that moment.
        Dim registros = Function() New ClsRegistrosListar(New Conexion(conexionLocal, "")).Listar(New RegistrosListarArgumentos With {.FiltroUniversal = "J2-1"}).Rows.Count
        Using frm As New FrmMenuPrincipal()
            frm.Show()
            Dim estado = DPFP.Gui.EventHandlerStatus.Success
            ' OnComplete reports through the ByRef estado. It is Success when a mark is saved and
            ' Failure when it is refused.
            frm.OnComplete(frm.VerificationControl, New DPFP.FeatureSet(Muestra("huella J2")), estado)
            Assert.Equal(DPFP.Gui.EventHandlerStatus.Success, estado)
            Assert.Equal(1, registros())
            Assert.StartsWith("ÚLTIMO REGISTRO: GABRIELA", frm.lblUltimoRegistro.Text)

            ' A second entry mark by the same user is refused as a repeat, and the count stays at
            ' 1.
            frm.OnComplete(frm.VerificationControl, New DPFP.FeatureSet(Muestra("huella J2")), estado)
            Assert.Equal(DPFP.Gui.EventHandlerStatus.Failure, estado)
            Assert.Equal(1, registros())
            Assert.StartsWith("REGISTRO YA INGRESADO ->", frm.lblUltimoRegistro.Text)

            ' In exit mode the same finger is a different movement, so it is accepted as a second
            ' record.
            frm.BtnSalida.PerformClick()
            estado = DPFP.Gui.EventHandlerStatus.Success
            frm.OnComplete(frm.VerificationControl, New DPFP.FeatureSet(Muestra("huella J2")), estado)
            Assert.Equal(DPFP.Gui.EventHandlerStatus.Success, estado)
            Assert.Equal(2, registros())
            Assert.Contains("SALIDA", frm.lblUltimoRegistro.Text)

            ' A sample matching no enrolled template fails without saving, and the count stays at
            ' 2.
            frm.OnComplete(frm.VerificationControl, New DPFP.FeatureSet(Muestra("desconocida")), estado)
            Assert.Equal(DPFP.Gui.EventHandlerStatus.Failure, estado)
            Assert.Equal(2, registros())

            ' With the database down, the mark that is not saved shows the error message.
            frm.BtnEntrada.PerformClick()
            ' With nothing listening on port 1 the save fails, and the 2-second connect timeout
            ' keeps that wait short.
            conexionLocal = SinBase
            MensajesCerrados = 0
            ' The timer closes the error box so that OnComplete can return, and disposing it at
            ' End Using stops the polling.
            Using CerrarMensajes()
                frm.OnComplete(frm.VerificationControl, New DPFP.FeatureSet(Muestra("huella J2")), estado)
            End Using
            ' The working connection must be back before registros() runs, or the count would
            ' query the dead port.
            Preparar()
            Assert.Equal(1, MensajesCerrados)
            Assert.Equal(2, registros())
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EnrolarEnElFormulario_GuardaLaHuellaYElQuioscoLaRecarga()
        Dim id = CrearUsuario("J10-1", "HUGO")
        Using listar As New FrmUsuariosListar()
            listar.Show()
            UpdateEnrollUsersData()
            ' GetUserDeviceData reads the user's current fingerprint data, which is none here, for
            ' the form to start from.
            Dim enrolar As New FrmUsuariosEnrolar(GetUserDeviceData(id), "HUGO PRUEBA", "J10-1", listar)
            enrolar.Show()
            ' Pulsar(2) selects the second finger, so the mask becomes 1 << 1 = 2 and the template
            ' lands in Templates(1).
            enrolar.EnrollmentControl.Pulsar(2)
            enrolar.EnrollmentControl.Enrolar(Muestra("huella J10"))
            Assert.Equal(2, enrolar.EnrollmentControl.EnrolledFingerMask)
            Using CerrarMensajes()
                enrolar.BtnGuardar.PerformClick()
            End Using
            listar.Close()
        End Using
        ' Reading back from the database after the forms are closed shows that BtnGuardar stored
        ' the template.
        Dim datos = GetUserDeviceData(id)
        Assert.Equal(Muestra("huella J10"), datos.Templates(1).Bytes)
        Assert.Equal(2, datos.EnrolledFingersMask)
        ' Only one of the template slots is filled.
        Assert.Equal(1, datos.Templates.Where(Function(t) t IsNot Nothing).Count())

        ' With the database down, saving reports failure.
        Assert.False(New ClsUsuariosEnrolar(New Conexion(SinBase, "")).Enrolar(datos))
    End Sub

    <Fact>
    Public Sub Desenrolar_QuitaTodasLasHuellas()
        Dim id = CrearUsuario("J11-1", "INES")
        Enrolar(id, 1, Muestra("huella J11"))
        Dim mensaje = ""
        Assert.True(New ClsUsuariosDesenrolar(New Conexion(conexionLocal, "")).Desenrolar(New UsuariosDesenrolarArgumentos With {.IdUsuario = id}, mensaje), mensaje)
        ' A single Desenrolar call takes the user off the enrolled list.
        Assert.DoesNotContain(New ClsUsuariosEnroladosListar(New Conexion(conexionLocal, "")).Listar(), Function(u) u.IdUser = id)
    End Sub
End Class
