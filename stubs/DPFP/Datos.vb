' Stand-in for the DigitalPersona One Touch SDK (DPFP): a fingerprint sample or template is just
' the bytes of one file put into the reader folder, and a match is equal bytes.
Namespace DPFP

    Public Class Data
        Public Property Bytes As Byte() = New Byte() {}

        Public Sub New()
        End Sub

        Public Sub New(bytes As Byte())
            Me.Bytes = bytes
        End Sub

        ''' <summary>Reads the bytes of a serialized sample or template.</summary>
        Public Sub New(stream As Stream)
            Using copia As New MemoryStream()
                stream.CopyTo(copia)
                Bytes = copia.ToArray()
            End Using
        End Sub
    End Class

    Public Class Template
        Inherits Data

        Public Sub New()
        End Sub

        Public Sub New(bytes As Byte())
            MyBase.New(bytes)
        End Sub

        Public Sub New(stream As Stream)
            MyBase.New(stream)
        End Sub
    End Class

    Public Class FeatureSet
        Inherits Data

        Public Sub New(bytes As Byte())
            MyBase.New(bytes)
        End Sub
    End Class

End Namespace

Namespace DPFP.Verification

    Public Class Verification
        Public Class Result
            Public Property Verified As Boolean
            Public Property FARAchieved As Integer
        End Class

        ''' <summary>A sample matches a template when their bytes are equal.</summary>
        Public Sub Verify(featureSet As FeatureSet, template As Template, result As Result)
            result.Verified = featureSet IsNot Nothing AndAlso template IsNot Nothing AndAlso featureSet.Bytes.SequenceEqual(template.Bytes)
            result.FARAchieved = If(result.Verified, 0, Integer.MaxValue)
        End Sub
    End Class

End Namespace

Namespace DPFP.Capture
    Public Enum CaptureFeedback
        Good
    End Enum
End Namespace

Namespace DPFP.Gui
    Public Enum EventHandlerStatus
        Success
        Failure
    End Enum
End Namespace
