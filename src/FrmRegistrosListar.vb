''' <summary>
''' Lists records in DgvRegistros by passing the text of TxtBuscar as a universal filter to
''' ClsRegistrosListar over a new local connection each time. On load the box is seeded with today's
''' date, and Enter, a click or the mouse leaving the box each run the query again.
''' </summary>
Public Class FrmRegistrosListar

    ''' <summary>
    ''' While set, any further call to Filtrar returns at once; Finally always clears it.
    ''' </summary>
    Private filtrarOcupado As Boolean = False


    Sub Filtrar()

        If filtrarOcupado Then Exit Sub

        Try

            filtrarOcupado = True

            Dim objConexion As New Conexion(conexionLocal, "")
            Dim objRegistrosListar As New ClsRegistrosListar(objConexion)
            Dim datos As New DataTable

            Dim argumentos As New RegistrosListarArgumentos
            argumentos.FiltroUniversal = TxtBuscar.Text
            datos = objRegistrosListar.Listar(argumentos)
            objConexion.Dispose()

            DgvRegistros.DataSource = datos
        Catch ex As Exception
            ' On failure the message only goes to the console, and the grid keeps its previous
            ' rows.
            Console.WriteLine(ex.Message)
        Finally
            filtrarOcupado = False
        End Try

    End Sub

    Private Sub FrmRegistrosListar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Columns must already be defined in the designer, since none are created from the table.
        DgvRegistros.AutoGenerateColumns = False
        ' Day-month-year with dashes, so the first listing is filtered by that date text.
        TxtBuscar.Text = DateTime.Now.ToString("dd-MM-yyyy")
        Filtrar()

    End Sub

    Private Sub TxtBuscar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBuscar.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then
            Filtrar()
            ' Marks the Enter key as handled so the text box takes no further action on it.
            e.Handled = True
        Else

        End If

    End Sub

    Private Sub TxtBuscar_MouseLeave(sender As Object, e As EventArgs) Handles TxtBuscar.MouseLeave
        Filtrar()
    End Sub

    Private Sub TxtBuscar_Click(sender As Object, e As EventArgs) Handles TxtBuscar.Click
        Filtrar()
    End Sub

End Class
