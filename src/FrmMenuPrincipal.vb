' Main kiosk screen for clocking staff in and out. A fingerprint verification control checks each
' captured sample against the enrolled templates, or a user can log in with a password instead. A
' successful mark is written to the local database, and the newest record is shown on a label and
' kept in ultimoRegistro so that the same user cannot repeat the same movement type twice in a
' row. A background task updates the clock every second and restores the idle image a few seconds
' after a mark. A BackgroundWorker copies new local records to the master database every 40
' seconds.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading

Public Class FrmMenuPrincipal
    ''' <summary>
    ''' The token is copied into cancellationToken in New.
    ''' </summary>
    Private cancellationTokenSource As New CancellationTokenSource()
    Private cancellationToken As CancellationToken
    ''' <summary>
    ''' Holds the user id and movement type of the newest local record. NotificarUltimoRegistro
    ''' refreshes it, and OnComplete compares each fingerprint match against it.
    ''' </summary>
    Private ultimoRegistro As New UltimoIngreso
    ''' <summary>
    ''' This value is shared between the UI thread, which sets 0 on each mark, and RefreshTimeTask,
    ''' which counts it up and back to -1. Starting at -1 means no image reset is pending at launch.
    ''' </summary>
    Dim contadorImagen As Integer = -1

    ''' <summary>
    ''' The task is created unstarted, and IniciarReloj starts it from Load. It loops until an
    ''' exception, such as an Invoke after the form is gone, ends it in the Catch below.
    ''' </summary>
    Private RefreshTimeTask As New Task(Sub()
                                            Try
                                                While True
                                                    Me.Invoke(Sub()
                                                                  LblHora.Text = Now.ToString("hh:mm tt")
                                                                  ' The "dddd" day name comes from the current
                                                                  ' culture.
                                                                  LblFecha.Text = Now.ToString("dddd, dd-MM-yyyy").UpperCaseFirstChar
                                                              End Sub)
                                                    ' -1 means no feedback image is showing. A mark sets
                                                    ' it to 0, and the ticks then count 1, 2, 3, so the
                                                    ' plain image comes back about three seconds later.
                                                    ' A mark made meanwhile on the UI thread sets 0
                                                    ' again, so the count is only ended where it has
                                                    ' not changed, and the image only while it stays -1.
                                                    If contadorImagen >= 0 Then
                                                        Dim contado As Integer = Interlocked.Increment(contadorImagen)
                                                        ' Example: after a mark the ticks give 1, 2 and 3.
                                                        ' On 3, CompareExchange swaps in -1 only if the
                                                        ' value is still 3. If a new mark has set 0 in
                                                        ' between, the swap fails and counting starts again
                                                        ' from 0.
                                                        If contado >= 3 AndAlso Interlocked.CompareExchange(contadorImagen, -1, contado) = contado Then
                                                            Me.Invoke(Sub()
                                                                          ' A mark can land between the swap and this UI call,
                                                                          ' so -1 is checked again here before the idle image
                                                                          ' is restored.
                                                                          If contadorImagen = -1 AndAlso Not IsNothing(PBImagen) Then
                                                                              PBImagen.Image = My.Resources.huella
                                                                          End If
                                                                      End Sub)
                                                        End If
                                                    End If
                                                    ' The one-second sleep sets both the clock refresh
                                                    ' rate and the length of each image-reset tick.
                                                    Thread.Sleep(1000)
                                                End While
                                            Catch ex As Exception
                                                Console.WriteLine("RefreshTimeTask(100): " & ex.Message)
                                            End Try
                                        End Sub, cancellationToken)
    ''' <summary>
    ''' The BackgroundWorker loop keeps running while this is False.
    ''' </summary>
    Dim CloseWorker As Boolean = False

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        cancellationToken = cancellationTokenSource.Token
    End Sub

    ''' <summary>
    ''' The clock always starts, but enrollment data and the master sync start only if the local
    ''' connection validates.
    ''' </summary>
    Private Sub FrmMenuPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IniciarReloj()
        If Conexion.ValidarConexion(conexionLocal) Then
            UpdateEnrollUsersData()
            BackgroundWorker1.RunWorkerAsync()
        Else
            MsgBox("Conexión local invalida, sin usar el capta huella por favor ingrese cadena de conexión local en parámetros.")
        End If
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, which leaves exactly one bar visible; TipoMovimiento reads
    ''' that bar. LblAyuda.Select moves focus off the clicked button.
    ''' </summary>
    Private Sub BtnCategoria_Click(sender As Object, e As EventArgs) Handles BtnEntrada.Click, BtnSalida.Click
        If TypeOf sender Is DevComponents.DotNetBar.ButtonX Then
            Dim btnCategoria = DirectCast(sender, DevComponents.DotNetBar.ButtonX)
            barraBtnEntrada.Visible = btnCategoria.Name.Equals(BtnEntrada.Name)
            barraBtnSalida.Visible = btnCategoria.Name.Equals(BtnSalida.Name)
            LblAyuda.Select()
        End If
    End Sub

    ''' <summary>
    ''' The new FrmParametros is only used for its Name. If a form with that name is already open,
    ''' it is shown and centred on the primary screen's working area instead.
    ''' </summary>
    Friend Sub AbrirFrmParametros()
        Dim frm As New FrmParametros
        For Each f As Form In Application.OpenForms
            If f.Name = frm.Name Then
                f.Show()
                f.Activate()
                Dim screenResolution = Screen.PrimaryScreen.WorkingArea.Size
                f.Location = New Point(screenResolution.Width / 2 - f.Width / 2, screenResolution.Height / 2 - f.Height / 2) ' Puedes ajustar las coordenadas según tus necesidades
                Return
            End If
        Next
        frm.Show()
        frm.Activate()
    End Sub


    ''' <summary>
    ''' Fails at once when no enrollment data is loaded. Otherwise users and templates are scanned
    ''' in order, and the first template that verifies decides the outcome; duplicates also stop the
    ''' search.
    ''' </summary>
    Public Sub OnComplete(Control As Object, FeatureSet As DPFP.FeatureSet, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles VerificationControl.OnComplete
        If IsNothing(EnrollUsersData) Then
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
            Exit Sub
        End If
        Beep()
        Dim Verificator As New DPFP.Verification.Verification       ' The Verificator
        Dim Result As New DPFP.Verification.Verification.Result()   ' The Verificator result
        Dim IsRegistrado As Boolean = False

        For Each enrollUser As DeviceUserData In EnrollUsersData
            For Each template As DPFP.Template In enrollUser.Templates
                If template IsNot Nothing Then
                    Verificator.Verify(FeatureSet, template, Result)
                    ' These two fields are rewritten on every template tried, so they keep the
                    ' values from the last template checked for that user.
                    enrollUser.IsFeatureSetMatched = Result.Verified
                    enrollUser.FalseAcceptRate = Result.FARAchieved
                    If Result.Verified Then
                        ' A match counts only if the user or the movement type differs from the
                        ' newest record. Example: user 5 last marked ENTRADA. Scanning again with
                        ' Entrada selected is refused, while scanning with Salida selected is
                        ' recorded.
                        If (ultimoRegistro.IdUsuario <> enrollUser.IdUser OrElse Not Me.TipoMovimiento() = ultimoRegistro.TipoMovimiento) Then
                            contadorImagen = 0
                            PBImagen.Image = My.Resources.huellaBien
                            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
                            Registrar(enrollUser.IdUser, TipoAutenticacion.HUELLA, TipoMovimiento())
                            NotificarUltimoRegistro()
                            IsRegistrado = True
                        Else
                            ' For a repeat, nothing is inserted; the label only gains the repeat
                            ' prefix.
                            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
                            contadorImagen = 0
                            PBImagen.Image = My.Resources.huellaMala
                            NotificarUltimoRegistro(True)
                            IsRegistrado = True
                        End If
                        ' This leaves the template loop; IsRegistrado then leaves the user loop.
                        ' Because of that, Result still holds the verified outcome below.
                        Exit For
                    End If
                End If
            Next
            If IsRegistrado Then
                Exit For
            End If
        Next

        ' This runs when no template verified, so Result holds the last failed check.
        If Not Result.Verified Then
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
            contadorImagen = 0
            PBImagen.Image = My.Resources.huellaMala
        End If
    End Sub

    ''' <summary>
    ''' Takes the first row that Listar returns as the newest record. In repeat mode the label text
    ''' is prefixed rather than rebuilt. Errors only go to the console.
    ''' </summary>
    Private Sub NotificarUltimoRegistro(Optional repetido As Boolean = False)
        Try
            Dim conexionBd = New Conexion(conexionLocal, "")
            Dim crudListar = New ClsRegistrosListar(conexionBd)
            Dim dt = crudListar.Listar(Nothing)

            If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
                Dim dr = dt.Rows(0)
                If Not repetido Then
                    ' A surname of "N/A" is shown as blank.
                    lblUltimoRegistro.Text = $"ÚLTIMO REGISTRO: {dr("nombreUsuario")} {dr("apellidoUsuario").ToString.Replace("N/A", "")} - {dr("descripcionTipoMovimiento")} -> {dr("fechaRegistro")}"
                    lblUltimoRegistro.BackColor = Color.FromArgb(255, 101, 221, 185)
                    lblUltimoRegistro.ForeColor = Color.White
                Else
                    ' The prefix is added once, so repeated duplicates do not stack it.
                    If Not lblUltimoRegistro.Text.StartsWith("REGISTRO YA INGRESADO ->") Then
                        lblUltimoRegistro.Text = "REGISTRO YA INGRESADO ->" & lblUltimoRegistro.Text
                    End If
                    lblUltimoRegistro.BackColor = Color.Red
                    lblUltimoRegistro.ForeColor = Color.White
                End If

                ' This runs in both modes, so ultimoRegistro follows the database row and not just
                ' the last mark made here.
                ultimoRegistro.IdUsuario = CInt(dr("idUsuario"))
                ultimoRegistro.TipoMovimiento = CInt(dr("idTipoMovimiento"))

            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A False result from Crear is turned into an exception, so both failure paths show the same
    ''' message. The timestamp is the local time of this machine.
    ''' </summary>
    Private Sub Registrar(idUser As Integer, tipoAutenticacion As TipoAutenticacion, tipoMovimiento As TipoMovimiento)
        Try
            Dim conexionBd = New Conexion(conexionLocal, "")
            Dim crudCrear = New ClsRegistrosCrear(conexionBd)
            If Not crudCrear.Crear(New RegistrosCrearArgumentos With {.IdUsuario = idUser, .Autenticacion = tipoAutenticacion, .TipoMovimiento = tipoMovimiento, .Export = False, .FechaExport = Nothing, .FechaRegistro = DateTime.Now}) Then Throw New Exception("sp_RegistrosCrear no guardó el registro.")
        Catch ex As Exception
            MessageBox.Show("Error al realizar el registro. Por favor, comunique al admininstrador.")
        End Try
    End Sub

    ''' <summary>
    ''' Select Case True takes the first visible bar. If neither bar is visible, the result stays
    ''' ENTRADA.
    ''' </summary>
    Private Function TipoMovimiento() As TipoMovimiento
        Dim tipo As TipoMovimiento = SolnoTia.TipoMovimiento.ENTRADA
        Select Case True
            Case barraBtnEntrada.Visible
                tipo = SolnoTia.TipoMovimiento.ENTRADA
            Case barraBtnSalida.Visible
                tipo = SolnoTia.TipoMovimiento.SALIDA
        End Select
        Return tipo
    End Function

    Sub IniciarReloj()
        RefreshTimeTask.Start()
    End Sub

    ''' <summary>
    ''' This uses the same reuse-by-Name pattern as AbrirFrmParametros, passing this form to
    ''' FrmClaveAdmin.
    ''' </summary>
    Private Sub BtnIngresoMenuSecundario_Click(sender As Object, e As EventArgs) Handles BtnIngresoMenuSecundario.Click
        Dim frm As New FrmClaveAdmin(Me)
        For Each f As Form In Application.OpenForms
            If f.Name = frm.Name Then
                f.Show()
                f.Activate()
                Dim screenResolution = Screen.PrimaryScreen.WorkingArea.Size
                f.Location = New Point(screenResolution.Width / 2 - f.Width / 2, screenResolution.Height / 2 - f.Height / 2) ' Puedes ajustar las coordenadas según tus necesidades
                Return
            End If
        Next
        frm.Show()
        frm.Activate()
    End Sub

    ''' <summary>
    ''' The reader is turned off before the secondary menu opens. The Activated handler turns it
    ''' back on when this form regains focus.
    ''' </summary>
    Friend Sub AbrirMenuSecundario()
        VerificationControl.Active = False
        Dim frm As New FrmMenuSecundario(Me)
        For Each f As Form In Application.OpenForms
            If f.Name = frm.Name Then
                f.Show()
                f.Activate()
                f.WindowState = FormWindowState.Maximized
                Return
            End If
        Next
        frm.Show()
        frm.Activate()
        frm.WindowState = FormWindowState.Maximized
    End Sub

    Friend Sub AbrirFrmUsuarios()
        VerificationControl.Active = False
        Dim frm As New FrmUsuariosListar
        For Each f As Form In Application.OpenForms
            If f.Name = frm.Name Then
                f.Show()
                f.Activate()
                f.WindowState = FormWindowState.Maximized
                Return
            End If
        Next
        frm.Show()
        frm.Activate()
        frm.WindowState = FormWindowState.Maximized
    End Sub
    Friend Sub AbrirFrmRegistros()
        VerificationControl.Active = False
        Dim frm As New FrmRegistrosListar
        For Each f As Form In Application.OpenForms
            If f.Name = frm.Name Then
                f.Show()
                f.Activate()
                f.WindowState = FormWindowState.Maximized
                Return
            End If
        Next
        frm.Show()
        frm.Activate()
        frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub FrmMenuPrincipal_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' These forms are gathered first and closed afterwards, because closing a form while
        ' looping over Application.OpenForms would change the collection during the loop.
        Dim Bannedforms As New List(Of String) From {FrmUsuariosListar.Name, "FrmMenuSecundario", "FrmClaveAdmin", FrmParametros.Name, FrmRegistrosListar.Name}
        Dim forms As New List(Of Form)
        For Each frm As Form In Application.OpenForms
            If Bannedforms.Contains(frm.Name) Then
                forms.Add(frm)
            End If
        Next
        forms.ForEach(Sub(x) x.Close())

        ' Together with Deactivate, this keeps the reader active only while this form is the
        ' active one.
        VerificationControl.Active = True
    End Sub

    Private Sub FrmMenuPrincipal_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
        VerificationControl.Active = False
    End Sub

    Private Sub LinkMarcarClave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkMarcarClave.LinkClicked
        ' A mark is recorded only if the dialog data is OK, authentication succeeds and the id
        ' lookup is numeric. Every other outcome falls through to the beep and the bad image.
        ' Unlike the fingerprint path, this path makes no comparison with ultimoRegistro.
        Dim credencialesBasicas = New FrmLogin().ShowDialog()

        Dim conexionBd = New Conexion(conexionLocal, "")
        Dim crudAutenticar = New ClsUsuariosAutenticar(conexionBd)
        If credencialesBasicas.DatosOk AndAlso crudAutenticar.Autenticar(credencialesBasicas) Then
            Dim crudObtenerId = New ClsUsuariosObtenerId(conexionBd)
            Dim idUsuario = crudObtenerId.ObtenerIdUsuario(credencialesBasicas.Usuario)
            If Not IsNothing(idUsuario) AndAlso IsNumeric(idUsuario) Then
                contadorImagen = 0
                PBImagen.Image = My.Resources.huellaBien
                Registrar(CInt(idUsuario), TipoAutenticacion.COTRASEÑA, TipoMovimiento())
                NotificarUltimoRegistro()
                Return
            End If
        End If

        Beep()
        contadorImagen = 0
        PBImagen.Image = My.Resources.huellaMala
    End Sub

    ''' <summary>
    ''' Runs only while the actualizarBdMaestra flag is set. It asks the master for its last record,
    ''' marks and reads the newer local rows, and sends them to the master as XML. Errors are
    ''' swallowed, so the same work is tried again on the next 40-second cycle.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        While Not CloseWorker
            If MdlVariables.actualizarBdMaestra Then
                Try
                    Dim ultimoRegistro = New ActualizadorDestinoUltimoRegistro().UltimoRegistro(MdlVariables.conexionMaestra)
                    Dim registrosActualizadosDT = New ActualizadorRegistrosMarcarYLeer(New Conexion(MdlVariables.conexionLocal, "")).MarcarYLeer(ultimoRegistro)

                    If Not IsNothing(registrosActualizadosDT) AndAlso registrosActualizadosDT.Rows.Count > 0 Then
                        ' DataTable.WriteXml needs a table name, and that name also becomes the
                        ' row element in the XML.
                        registrosActualizadosDT.TableName = "Registros"
                        ' Unspecified makes WriteXml write fechaRegistro without a time-zone
                        ' offset.
                        registrosActualizadosDT.Columns("fechaRegistro").DateTimeMode = DataSetDateTime.Unspecified
                        Dim stream = New MemoryStream()
                        registrosActualizadosDT.WriteXml(stream)
                        ' The stream is rewound after writing so that ReadToEnd starts at the
                        ' first byte.
                        stream.Position = 0
                        Dim xmlString = (New StreamReader(stream)).ReadToEnd()
                        stream.Dispose()

                        Dim actualizadorDestino = New ActualizadorDestinoInsertarRegistros()
                        actualizadorDestino.InsertarRegistros(MdlVariables.conexionMaestra, xmlString)
                    End If

                Catch ex As Exception
                End Try
            End If
            Thread.Sleep(40000)
        End While
    End Sub

    Private Sub FrmMenuPrincipal_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
    End Sub
End Class
