''' <summary>
''' A user's fingerprint enrolment: one template slot for each of the ten fingers.
''' </summary>
Public Class DeviceUserData

    Public Event OnChange()

    Public Property IdUser As Integer
    ''' <summary>Slot i holds finger i + 1; Nothing where the finger is not enrolled.</summary>
    Public ReadOnly Property Templates As New List(Of DPFP.Template)(New DPFP.Template(9) {})
    Public Property EnrolledFingersMask As Integer
    Public Property MaxEnrollFingerCount As Integer = 10
    Public Property FalseAcceptRate As Integer
    Public Property IsFeatureSetMatched As Boolean
    Public Property IsEventHandlerSucceeds As Boolean = True

    Public Sub Update()
        RaiseEvent OnChange()
    End Sub

End Class
