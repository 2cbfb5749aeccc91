''' <summary>
''' Movement of a record; the numbers are the database's ids.
''' </summary>
Public Enum TipoMovimiento
    ENTRADA = 1
    SALIDA = 2
End Enum

''' <summary>
''' How a record was authenticated; the numbers are the database's ids.
''' </summary>
Public Enum TipoAutenticacion
    HUELLA = 1
    COTRASEÑA = 2
End Enum

''' <summary>
''' Legal number and password typed in FrmLogin.
''' </summary>
Public Class CredencialesBasicasModelo
    Public Property Usuario As String
    Public Property Password As String

    Public ReadOnly Property DatosOk As Boolean
        Get
            Return Not String.IsNullOrWhiteSpace(Usuario) AndAlso Not String.IsNullOrWhiteSpace(Password)
        End Get
    End Property
End Class

''' <summary>
''' User and movement of the newest record, against which a fingerprint mark is checked.
''' </summary>
Public Class UltimoIngreso
    Public Property IdUsuario As Integer
    Public Property TipoMovimiento As TipoMovimiento
End Class
