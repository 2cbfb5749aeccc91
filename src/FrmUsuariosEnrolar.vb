' Lets one user's fingerprints be enrolled or removed with a DPFP enrollment control while keeping
' a DeviceUserData object and the control in step. Data flows to the control in the constructor
' and whenever the data object raises OnChange. It flows back after each successful enroll or
' delete, which also stores or clears the matching template. Every control event is logged
' newest-first in ListEvents. Saving hands Data to ClsUsuariosEnrolar, and closing always
' refreshes the owner list and calls UpdateEnrollUsersData.
Imports DPFP

Public Class FrmUsuariosEnrolar
    Public Data As DeviceUserData

    Public Sub New(ByVal data As DeviceUserData,
                   ByVal usuarioFullNombre As String,
                   ByVal usuarioNumeroLegal As String,
                   ByRef owner As FrmUsuariosListar)
        ' Required by the Windows Form Designer
        InitializeComponent()
        ' The Closing handler casts Owner back to FrmUsuariosListar, so Owner must remain that
        ' form type.
        Me.Owner = owner
        Me.Data = data
        ' Carga de los datos
        Me.LblNombre.Text = usuarioFullNombre
        Me.LblNumLegal.Text = usuarioNumeroLegal
        ' Pushes the data object's mask and limit into the control before the OnChange handler is
        ' attached, so the control starts from the stored state.
        ExchangeData(False)
        ' Any later OnChange raised by the data object runs ExchangeData(False) again, so the
        ' control picks up the new values.
        AddHandler data.OnChange, AddressOf OnDataChange
    End Sub
    Private Sub FrmUsuariosEnrolar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ListEvents.Items.Clear()
    End Sub
    Private Sub OnDataChange()
        ExchangeData(False)
    End Sub
    ''' <summary>
    ''' With read True, values are copied from the control into Data and then Update is called. With
    ''' read False, values are copied from Data into the control and Update is not called.
    ''' </summary>
    Public Sub ExchangeData(ByVal read As Boolean)
        If read Then
            Me.Data.EnrolledFingersMask = Me.EnrollmentControl.EnrolledFingerMask
            Me.Data.MaxEnrollFingerCount = Me.EnrollmentControl.MaxEnrollFingerCount
            Me.Data.Update()
        Else
            Me.EnrollmentControl.EnrolledFingerMask = Me.Data.EnrolledFingersMask
            Me.EnrollmentControl.MaxEnrollFingerCount = Me.Data.MaxEnrollFingerCount
        End If
    End Sub

    Public Sub EnrollmentControl_OnEnroll(ByVal Control As Object, ByVal Finger As Integer, ByVal Template As Template, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles EnrollmentControl.OnEnroll
        ' When the flag is false the template array is left alone, and the ByRef status is set to
        ' Failure so the control receives the failure.
        If (Me.Data.IsEventHandlerSucceeds) Then
            ' Finger is 1-based while Templates is indexed from 0, so finger 1 goes to slot 0 and
            ' finger 10 goes to slot 9.
            Me.Data.Templates.Item(Finger - 1) = Template
            ' Runs after the template is stored, so Data takes the control's current mask and
            ' limit in the same step.
            ExchangeData(True)
            ' Inserting at index 0 keeps the newest event at the top of the list.
            Me.ListEvents.Items.Insert(0, String.Format("Huella enrolada. Dedo ({0})", MdlVariables.ObtenerNombreDedo(Finger)))
        Else
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
        End If
    End Sub

    Public Sub EnrollmentControl_OnDelete(ByVal Control As Object, ByVal Finger As Integer, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles EnrollmentControl.OnDelete
        If (Me.Data.IsEventHandlerSucceeds) Then
            'We need to set NULL to the selected template                    
            Me.Data.Templates.Item(Finger - 1) = Nothing
            ' Same sync as on enroll, so the mask in Data drops the deleted finger.
            ExchangeData(True)
            Me.ListEvents.Items.Insert(0, String.Format("Huella eliminada.  Dedo ({0})", MdlVariables.ObtenerNombreDedo(Finger)))
        Else
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
        End If
    End Sub
    Private Sub EnrollmentControl_OnCancelEnroll(ByVal Control As System.Object, ByVal ReaderSerialNumber As System.String, ByVal Finger As System.Int32) Handles EnrollmentControl.OnCancelEnroll
        Me.ListEvents.Items.Insert(0, String.Format("Proceso de enrolado cancelado.  Dedo ({0})", MdlVariables.ObtenerNombreDedo(Finger)))
    End Sub
    Private Sub EnrollmentControl_OnComplete(ByVal Control As System.Object, ByVal ReaderSerialNumber As System.String, ByVal Finger As System.Int32) Handles EnrollmentControl.OnComplete
        Me.ListEvents.Items.Insert(0, String.Format("Proceso de enrolado exitoso. Dedo ({0})", MdlVariables.ObtenerNombreDedo(Finger)))
    End Sub
    Private Sub EnrollmentControl_OnFingerRemove(ByVal Control As System.Object, ByVal ReaderSerialNumber As System.String, ByVal Finger As System.Int32) Handles EnrollmentControl.OnFingerRemove
        Me.ListEvents.Items.Insert(0, String.Format("Dedo retirado.  Dedo ({0})", MdlVariables.ObtenerNombreDedo(Finger)))
    End Sub
    Private Sub EnrollmentControl_OnFingerTouch(ByVal Control As System.Object, ByVal ReaderSerialNumber As System.String, ByVal Finger As System.Int32) Handles EnrollmentControl.OnFingerTouch
        Me.ListEvents.Items.Insert(0, String.Format("Toque. Dedo ({0})", MdlVariables.ObtenerNombreDedo(Finger)))
    End Sub
    Private Sub EnrollmentControl_OnReaderConnect(ByVal Control As System.Object, ByVal ReaderSerialNumber As System.String, ByVal Finger As System.Int32) Handles EnrollmentControl.OnReaderConnect
        Me.ListEvents.Items.Insert(0, String.Format("Equipo de lectura conectado."))
    End Sub
    Private Sub EnrollmentControl_OnReaderDisconnect(ByVal Control As System.Object, ByVal ReaderSerialNumber As System.String, ByVal Finger As System.Int32) Handles EnrollmentControl.OnReaderDisconnect
        Me.ListEvents.Items.Insert(0, String.Format("Equipo de lectura desconectado."))
    End Sub
    Private Sub EnrollmentControl_OnSampleQuality(ByVal Control As System.Object, ByVal ReaderSerialNumber As System.String, ByVal Finger As System.Int32, ByVal CaptureFeedback As DPFP.Capture.CaptureFeedback) Handles EnrollmentControl.OnSampleQuality
        ' The capture feedback value is written through its ToString form after the finger name.
        Me.ListEvents.Items.Insert(0, String.Format("Calidad de huella: Dedo ({0}). {1}", MdlVariables.ObtenerNombreDedo(Finger), CaptureFeedback))
    End Sub
    Private Sub EnrollmentControl_OnStartEnroll(ByVal Control As System.Object, ByVal ReaderSerialNumber As System.String, ByVal Finger As System.Int32) Handles EnrollmentControl.OnStartEnroll
        Me.ListEvents.Items.Insert(0, String.Format("Comienza proceso de enrolamiento. Dedo ({0})", MdlVariables.ObtenerNombreDedo(Finger)))
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' A new connection and enroller are built on each click from conexionLocal and an empty
        ' second argument.
        Dim cn As New Conexion(MdlVariables.conexionLocal, "")
        Dim eu As New ClsUsuariosEnrolar(cn)

        ' Enrolar's Boolean result decides only which message is shown. The form closes in both
        ' cases.
        If eu.Enrolar(Data) Then
            MessageBox.Show("Usuario enrolado exitosamente.", "Enrolador", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            MessageBox.Show("Error. Por favor, comunique al administrador.", "Enrolador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Me.Close()
    End Sub
    Private Sub FrmUsuariosEnrolar_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Runs on every close, whether or not the user saved, so the owner's list and the enrolled
        ' users data are reloaded each time.
        CType(Me.Owner, FrmUsuariosListar).Filtrar()
        MdlVariables.UpdateEnrollUsersData()
    End Sub

End Class
