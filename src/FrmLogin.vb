''' <summary>
''' Login dialog with an on-screen numeric keypad: the overloaded ShowDialog blocks until the form
''' closes, then returns whatever is in the user and password boxes, however the form was closed,
''' while Enter in either box moves focus onward.
''' </summary>
Public Class FrmLogin

    Public Sub New()


        ' Llamada necesaria para el diseñador.
        Me.InitializeComponent()

        ' Each form gets its own keyboard instance from the shared factory.
        Me.KeyboardControl1.Keyboard = FrmLogin.CreateDefaultKeyboard
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Public Overloads Function ShowDialog() As CredencialesBasicasModelo
        ' The base call blocks until the form closes, so the text read next is final; its
        ' DialogResult is discarded.
        MyBase.ShowDialog()
        Return New CredencialesBasicasModelo With {.Usuario = Me.TxtUsuario.Text, .Password = Me.TxtContraseña.Text}
    End Function

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        ' Closing ends the blocking base ShowDialog, after which the overload returns the boxes'
        ' contents.
        Me.Close()
    End Sub

    Private Sub KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtContraseña.KeyPress, TxtUsuario.KeyPress
        ' Enter becomes Tab to move focus, and marking it handled keeps the carriage return out of
        ' the box.
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        Else
            'La tecla presionada no es "enter"
        End If
    End Sub


    ''' <summary>
    ''' One linear layout holds rows 7-8-9, 4-5-6, 1-2-3 and 0, with AddLine starting each new row.
    ''' </summary>
    Public Shared Function CreateDefaultKeyboard() As DevComponents.DotNetBar.Keyboard.Keyboard
        Dim keyboard As New DevComponents.DotNetBar.Keyboard.Keyboard()
        Dim layout As New DevComponents.DotNetBar.Keyboard.LinearKeyboardLayout()
        keyboard.Layouts.Add(layout)

        layout.AddKey("7")
        layout.AddKey("8")
        layout.AddKey("9")
        layout.AddSpace()
        layout.AddKey("Bcks", "{BACKSPACE}", , , , DevComponents.DotNetBar.Keyboard.KeyStyle.Dark)
        layout.AddLine()
        layout.AddKey("4")
        layout.AddKey("5")
        layout.AddKey("6")
        layout.AddSpace()
        layout.AddKey("Enter", "{ENTER}", "", 10, 31, DevComponents.DotNetBar.Keyboard.KeyStyle.Dark)
        layout.AddLine()
        layout.AddKey("1")
        layout.AddKey("2")
        layout.AddKey("3")
        layout.AddSpace()

        layout.AddLine()
        layout.AddKey("0", , , 32)

        layout.AddSpace()

        Return keyboard
    End Function
End Class
