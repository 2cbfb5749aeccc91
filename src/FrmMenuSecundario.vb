Public Class FrmMenuSecundario

#Region "Constructores"
    ''' <summary>
    ''' Abre el formulario usando el objeto Owner para poder tener acceso a los metodos públicos del formualario  Padre
    ''' </summary>
    ''' <param name="owner">Form asignado en la propiedad owner del nuevo formulario a abrir</param>
    Sub New(ByRef owner As Form)

        ' Checked before any control is built, so a Nothing owner or any form other than
        ' FrmMenuPrincipal throws at once. The button handlers depend on this to cast Owner
        ' without failing.
        If Not TypeOf owner Is FrmMenuPrincipal Then Throw New Exception("El formulario clave administrador solo se puede abrir desde el menu principal.")


        Me.InitializeComponent()
        Me.Owner = owner

    End Sub
#End Region

#Region "Eventos"
    Private Sub FrmMenuSecundario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub BtnRegistros_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRegistros.Click

        ' This cast is valid only because of the owner check in the constructor.
        DirectCast(Me.Owner, FrmMenuPrincipal).AbrirFrmRegistros()
        Me.Close()

    End Sub

    Private Sub BtnUsuarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUsuarios.Click

        DirectCast(Me.Owner, FrmMenuPrincipal).AbrirFrmUsuarios()
        Me.Close()

    End Sub

    Private Sub BtnOpciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpciones.Click

        DirectCast(Me.Owner, FrmMenuPrincipal).AbrirFrmParametros()
        Me.Close()

    End Sub
#End Region

End Class
