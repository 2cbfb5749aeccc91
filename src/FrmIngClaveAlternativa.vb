''' <summary>
''' Binds the PanelCuerpo paint event, the LinkCancelar click, text changes in TxtContraseña and
''' TxtRepiteClave, and clicks on LblNumLegal and LblNombre to handlers whose bodies are all empty,
''' so none of them adds behaviour.
''' </summary>
Public Class FrmIngClaveAlternativa
    Private Sub PanelCuerpo_Paint(sender As Object, e As PaintEventArgs) Handles PanelCuerpo.Paint

    End Sub

    Private Sub LinkCancelar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCancelar.LinkClicked

    End Sub

    Private Sub TxtRepiteClave_TextChanged(sender As Object, e As EventArgs) Handles TxtRepiteClave.TextChanged

    End Sub

    Private Sub TxtContraseña_TextChanged(sender As Object, e As EventArgs) Handles TxtContraseña.TextChanged

    End Sub

    Private Sub LblNumLegal_Click(sender As Object, e As EventArgs) Handles LblNumLegal.Click

    End Sub

    Private Sub LblNombre_Click(sender As Object, e As EventArgs) Handles LblNombre.Click

    End Sub
End Class
