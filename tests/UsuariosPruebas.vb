Public Class UsuariosPruebas
    Public Sub New()
        Preparar()
    End Sub

    <Fact>
    Public Sub J6_ListarUsuarios_FiltraPorNombre()
        Dim id = CrearUsuario("11111111-1", "ANA")
        Dim argumentos As New UsuariosListar2Argumentos With {.FiltroUniversal = "ana"}
        Dim tabla = New ClsUsuariosListar(New Conexion(conexionLocal, "")).Listar(argumentos)
        Assert.Contains(tabla.Rows.Cast(Of DataRow)(), Function(f) CInt(f("id")) = id AndAlso CStr(f("nombre")) = "ANA")
    End Sub
End Class
