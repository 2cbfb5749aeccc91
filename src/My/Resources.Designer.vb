Imports System

Namespace My.Resources

    ''' <summary>
    ''' The project's images, read from Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SolnoTia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function Imagen(nombre As String) As System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(nombre), System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property _001_huella_dactilar() As System.Drawing.Bitmap
            Get
                Return Imagen("_001_huella_dactilar")
            End Get
        End Property

        Friend ReadOnly Property huella() As System.Drawing.Bitmap
            Get
                Return Imagen("huella")
            End Get
        End Property

        Friend ReadOnly Property huellaBien() As System.Drawing.Bitmap
            Get
                Return Imagen("huellaBien")
            End Get
        End Property

        Friend ReadOnly Property huellaMala() As System.Drawing.Bitmap
            Get
                Return Imagen("huellaMala")
            End Get
        End Property

        Friend ReadOnly Property usuario() As System.Drawing.Bitmap
            Get
                Return Imagen("usuario")
            End Get
        End Property

        Friend ReadOnly Property usuarioX1() As System.Drawing.Bitmap
            Get
                Return Imagen("usuarioX1")
            End Get
        End Property
    End Module
End Namespace
