' Stand-in for the DevComponents DotNetBar on-screen keyboard (commercial UI library, not served
' here): lays out the keys of its keyboard's layout and types a clicked key into the focused
' control with SendKeys, never taking the focus itself.
Namespace DevComponents.DotNetBar.Keyboard

    Public Enum KeyStyle
        Normal
        Dark
    End Enum

    Public Class VirtualKeyboardColorTable
        Public Property BackgroundColor As Color = Color.Black
        Public Property DarkKeysColor As Color = Color.DimGray
        Public Property DownKeysColor As Color
        Public Property DownTextColor As Color
        Public Property KeysColor As Color = Color.Gray
        Public Property LightKeysColor As Color
        Public Property PressedKeysColor As Color = Color.Green
        Public Property TextColor As Color = Color.White
        Public Property ToggleTextColor As Color
        Public Property TopBarTextColor As Color
    End Class

    Public Class FlatStyleRenderer
        Public Property ColorTable As VirtualKeyboardColorTable
        Public Property ForceAntiAlias As Boolean
    End Class

    Public Class Key
        Public Property Caption As String
        Public Property Info As String
        Public Property Style As KeyStyle
        ''' <summary>Position and size in layout units.</summary>
        Public Property Bounds As Rectangle
    End Class

    ''' <summary>Keys placed line by line; each key and space leaves a gap of one unit.</summary>
    Public Class LinearKeyboardLayout
        Public ReadOnly Property Keys As New List(Of Key)
        Private x As Integer
        Private y As Integer

        ''' <summary>
        ''' The hint argument is ignored here, while DotNetBar shows it on the key.
        ''' </summary>
        Public Sub AddKey(caption As String, Optional info As String = Nothing, Optional hint As String = Nothing, Optional width As Integer = 10, Optional height As Integer = 10, Optional style As KeyStyle = KeyStyle.Normal)
            Keys.Add(New Key With {.Caption = caption, .Info = info, .Style = style, .Bounds = New Rectangle(x, y, width, height)})
            x += width + 1
        End Sub

        Public Sub AddSpace(Optional width As Integer = 5)
            x += width
        End Sub

        Public Sub AddLine()
            x = 0
            y += 11
        End Sub
    End Class

    Public Class Keyboard
        Public ReadOnly Property Layouts As New List(Of LinearKeyboardLayout)
    End Class

    Public Class KeyboardControl
        Inherits Control

        Private _keyboard As Keyboard
        Private pulsada As Key

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Keyboard As Keyboard
            Get
                Return _keyboard
            End Get
            Set(value As Keyboard)
                _keyboard = value
                Invalidate()
            End Set
        End Property

        Public Property ColorTable As New VirtualKeyboardColorTable
        ''' <summary>
        ''' Renderer and IsTopBarVisible are stored only, and painting uses ColorTable alone with no
        ''' top bar. DotNetBar's control paints through its renderer and shows a top bar when that
        ''' property is true.
        ''' </summary>
        Public Property Renderer As FlatStyleRenderer
        Public Property IsTopBarVisible As Boolean

        Private ReadOnly Property Teclas As List(Of Key)
            Get
                ' Only the first layout is ever drawn and clicked, while DotNetBar's keyboard can
                ' switch between its layouts.
                If _keyboard Is Nothing OrElse _keyboard.Layouts.Count = 0 Then Return New List(Of Key)
                Return _keyboard.Layouts(0).Keys
            End Get
        End Property

        ''' <summary>The key's rectangle in pixels, the layout scaled to the control.</summary>
        Private Function Area(tecla As Key) As RectangleF
            Dim ancho = Math.Max(1, Teclas.Max(Function(t) t.Bounds.Right))
            Dim alto = Math.Max(1, Teclas.Max(Function(t) t.Bounds.Bottom))
            Dim ex = ClientSize.Width / CSng(ancho)
            Dim ey = ClientSize.Height / CSng(alto)
            Return New RectangleF(tecla.Bounds.X * ex, tecla.Bounds.Y * ey, tecla.Bounds.Width * ex, tecla.Bounds.Height * ey)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(ColorTable.BackgroundColor)
            Using formato As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                For Each tecla In Teclas
                    Dim color = If(tecla Is pulsada, ColorTable.PressedKeysColor, If(tecla.Style = KeyStyle.Dark, ColorTable.DarkKeysColor, ColorTable.KeysColor))
                    Dim rect = Area(tecla)
                    Using fondo As New SolidBrush(color), texto As New SolidBrush(ColorTable.TextColor)
                        e.Graphics.FillRectangle(fondo, rect)
                        e.Graphics.DrawString(tecla.Caption, Font, texto, rect, formato)
                    End Using
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            pulsada = Teclas.FirstOrDefault(Function(t) Area(t).Contains(e.Location))
            If pulsada Is Nothing Then Return
            Invalidate()
            SendKeys.Send(If(String.IsNullOrEmpty(pulsada.Info), pulsada.Caption, pulsada.Info))
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            pulsada = Nothing
            Invalidate()
        End Sub
    End Class

End Namespace
