' Stand-in for the DigitalPersona fingerprint reader (a device): a folder named by the environment
' variable DPFP_READER_DIR. Each file put into it is one finger touch and its bytes are the sample;
' a control that reads a touch takes the file away. The folder is watched with a Windows Forms
' timer, so every event is raised on the UI thread.
Namespace DPFP.Gui

    Public Class Lector
        Public Const VariableCarpeta As String = "DPFP_READER_DIR"

        Public Shared ReadOnly Property Carpeta As String
            Get
                Return Environment.GetEnvironmentVariable(VariableCarpeta)
            End Get
        End Property

        Public Shared ReadOnly Property Conectado As Boolean
            Get
                Return Not String.IsNullOrEmpty(Carpeta) AndAlso Directory.Exists(Carpeta)
            End Get
        End Property

        ''' <summary>The oldest touch waiting in the folder, taken away; Nothing if there is none.</summary>
        Public Shared Function TomarToque() As Byte()
            If Not Conectado Then Return Nothing
            For Each archivo In New DirectoryInfo(Carpeta).GetFiles().OrderBy(Function(f) f.LastWriteTimeUtc).ThenBy(Function(f) f.Name)
                Try
                    Dim bytes = File.ReadAllBytes(archivo.FullName)
                    archivo.Delete()
                    Return bytes
                Catch ex As IOException
                    ' Still being written: left for the next tick.
                End Try
            Next
            Return Nothing
        End Function

        Public Shared Function CrearTimer(tick As EventHandler) As Timer
            Dim timer As New Timer With {.Interval = 250}
            AddHandler timer.Tick, tick
            timer.Start()
            Return timer
        End Function
    End Class

End Namespace

Namespace DPFP.Gui.Verification

    ''' <summary>While Active, each touch raises OnComplete with a FeatureSet of its bytes.</summary>
    Public Class VerificationControl
        Inherits UserControl

        Public Event OnComplete(Control As Object, FeatureSet As FeatureSet, ByRef EventHandlerStatus As EventHandlerStatus)

        Private ReadOnly timer As Timer

        Public Property Active As Boolean
        Public Property ReaderSerialNumber As String

        Public Sub New()
            BackColor = Color.SteelBlue
            timer = Lector.CrearTimer(AddressOf Leer)
        End Sub

        ''' <summary>Touches made while the control is not Active stay in the folder for later.</summary>
        Private Sub Leer(sender As Object, e As EventArgs)
            If Not Active Then Return
            Dim bytes = Lector.TomarToque()
            If bytes Is Nothing Then Return
            Dim estado = EventHandlerStatus.Success
            RaiseEvent OnComplete(Me, New FeatureSet(bytes), estado)
            BackColor = If(estado = EventHandlerStatus.Success, Color.SeaGreen, Color.Firebrick)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

Namespace DPFP.Gui.Enrollment

    ''' <summary>
    ''' Ten finger buttons, enrolled ones in green. Clicking a finger not enrolled starts its
    ''' enrolment and the next touch becomes its template; clicking an enrolled finger deletes it;
    ''' clicking the finger being enrolled cancels.
    ''' </summary>
    Public Class EnrollmentControl
        Inherits UserControl

        Public Delegate Sub DedoEventHandler(Control As Object, ReaderSerialNumber As String, Finger As Integer)

        Public Event OnEnroll(Control As Object, Finger As Integer, Template As Template, ByRef EventHandlerStatus As EventHandlerStatus)
        Public Event OnDelete(Control As Object, Finger As Integer, ByRef EventHandlerStatus As EventHandlerStatus)
        Public Event OnStartEnroll As DedoEventHandler
        Public Event OnCancelEnroll As DedoEventHandler
        Public Event OnComplete As DedoEventHandler
        Public Event OnFingerTouch As DedoEventHandler
        Public Event OnFingerRemove As DedoEventHandler
        Public Event OnReaderConnect As DedoEventHandler
        Public Event OnReaderDisconnect As DedoEventHandler
        Public Event OnSampleQuality(Control As Object, ReaderSerialNumber As String, Finger As Integer, CaptureFeedback As Global.DPFP.Capture.CaptureFeedback)

        ''' <summary>Fingers 1 to 10: the left hand from the little finger, then the right hand from the thumb.</summary>
        Private Shared ReadOnly NombresDedos As String() = {"Meñique izquierdo", "Anular izquierdo", "Medio izquierdo", "Índice izquierdo", "Pulgar izquierdo",
                                                           "Pulgar derecho", "Índice derecho", "Medio derecho", "Anular derecho", "Meñique derecho"}

        Private ReadOnly botones As New List(Of Button)
        Private ReadOnly timer As Timer
        Private _mascara As Integer
        Private conectado As Boolean

        Public Property MaxEnrollFingerCount As Integer = 10
        Public Property ReaderSerialNumber As String
        ''' <summary>The finger being enrolled, 0 when none.</summary>
        Public ReadOnly Property DedoEnrolando As Integer

        Public Property EnrolledFingerMask As Integer
            Get
                Return _mascara
            End Get
            Set(value As Integer)
                _mascara = value
                Pintar()
            End Set
        End Property

        Public Sub New()
            For dedo = 1 To 10
                Dim boton As New Button With {.Tag = dedo, .Text = $"{dedo}. {NombresDedos(dedo - 1)}", .Size = New Size(120, 60),
                                              .Location = New Point(10 + ((dedo - 1) Mod 5) * 128, 20 + ((dedo - 1) \ 5) * 120)}
                AddHandler boton.Click, Sub(s, e) Pulsar(CInt(DirectCast(s, Button).Tag))
                botones.Add(boton)
                Controls.Add(boton)
            Next
            timer = Lector.CrearTimer(AddressOf Leer)
            Pintar()
        End Sub

        Private Function Enrolado(dedo As Integer) As Boolean
            Return (_mascara And (1 << (dedo - 1))) <> 0
        End Function

        Private Sub Pintar()
            For Each boton In botones
                Dim dedo = CInt(boton.Tag)
                boton.BackColor = If(dedo = DedoEnrolando, Color.Gold, If(Enrolado(dedo), Color.LightGreen, SystemColors.Control))
            Next
        End Sub

        ''' <summary>What a click on a finger does.</summary>
        Public Sub Pulsar(dedo As Integer)
            Dim estado = EventHandlerStatus.Success
            If dedo = DedoEnrolando Then
                _DedoEnrolando = 0
                RaiseEvent OnCancelEnroll(Me, ReaderSerialNumber, dedo)
            ElseIf Enrolado(dedo) Then
                ' The bit is cleared first, so the handler reads the new mask; a Failure puts it back.
                _mascara = _mascara And Not (1 << (dedo - 1))
                RaiseEvent OnDelete(Me, dedo, estado)
                If estado <> EventHandlerStatus.Success Then _mascara = _mascara Or (1 << (dedo - 1))
            ElseIf Enumerable.Range(1, 10).Count(AddressOf Enrolado) < MaxEnrollFingerCount Then
                _DedoEnrolando = dedo
                RaiseEvent OnStartEnroll(Me, ReaderSerialNumber, dedo)
            End If
            Pintar()
        End Sub

        Private Sub Leer(sender As Object, e As EventArgs)
            If Lector.Conectado <> conectado Then
                conectado = Lector.Conectado
                If conectado Then
                    RaiseEvent OnReaderConnect(Me, ReaderSerialNumber, 0)
                Else
                    RaiseEvent OnReaderDisconnect(Me, ReaderSerialNumber, 0)
                End If
            End If
            If DedoEnrolando = 0 Then Return
            Dim bytes = Lector.TomarToque()
            If bytes IsNot Nothing Then Enrolar(bytes)
        End Sub

        ''' <summary>Turns one touch into the template of the finger being enrolled.</summary>
        Public Sub Enrolar(bytes As Byte())
            Dim dedo = DedoEnrolando
            _DedoEnrolando = 0
            RaiseEvent OnFingerTouch(Me, ReaderSerialNumber, dedo)
            RaiseEvent OnSampleQuality(Me, ReaderSerialNumber, dedo, Global.DPFP.Capture.CaptureFeedback.Good)
            RaiseEvent OnFingerRemove(Me, ReaderSerialNumber, dedo)
            ' The bit is set first, so the handler reads the new mask; a Failure takes it back.
            _mascara = _mascara Or (1 << (dedo - 1))
            Dim estado = EventHandlerStatus.Success
            RaiseEvent OnEnroll(Me, dedo, New Template(bytes), estado)
            If estado = EventHandlerStatus.Success Then
                RaiseEvent OnComplete(Me, ReaderSerialNumber, dedo)
            Else
                _mascara = _mascara And Not (1 << (dedo - 1))
            End If
            Pintar()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
