' Stand-in for DevComponents DotNetBar (commercial UI library, not served here): the types and
' members that SolnoTia's designers set and its code calls, each working as a plain Windows Forms
' control.
Namespace DevComponents.DotNetBar

    Public Enum eButtonColor
        Blue
        BlueOrb
        BlueWithBackground
        Flat
        Orange
        OrangeWithBackground
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
        Metro
        Office2010
    End Enum

    Public Enum eImagePosition
        Left
        Top
    End Enum

    ''' <summary>A Button; the image goes above the text with ImagePosition Top.</summary>
    Public Class ButtonX
        Inherits Button

        ''' <summary>
        ''' Stored only: in DotNetBar these pick the button's colour scheme and visual style, but
        ''' here the button keeps plain Windows Forms looks.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle

        Private _imagePosition As eImagePosition = eImagePosition.Left
        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(value As eImagePosition)
                _imagePosition = value
                TextImageRelation = If(value = eImagePosition.Top, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            End Set
        End Property

        ''' <summary>
        ''' Stored only: DotNetBar uses it as the gap between image and text.
        ''' </summary>
        Public Property ImageTextSpacing As Integer

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>A plain Form.</summary>
    Public Class Office2007RibbonForm
        Inherits Form

        Public Property EnableGlass As Boolean
        Public Property FlattenMDIBorder As Boolean
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class DataGridViewX
        Inherits DataGridView

        Public Property HighlightSelectedColumnHeaders As Boolean
    End Class

    ''' <summary>
    ''' A button column: each cell shows the column's Text and Image; a click raises the grid's
    ''' CellContentClick as a plain button column does.
    ''' </summary>
    Public Class DataGridViewButtonXColumn
        Inherits DataGridViewButtonColumn

        Public Sub New()
            CellTemplate = New DataGridViewButtonXCell()
            UseColumnTextForButtonValue = True
        End Sub

        Public Property ColorTable As eButtonColor
        Public Property ShowSubItems As Boolean
        Public Property Image As Image
    End Class

    Public Class DataGridViewButtonXCell
        Inherits DataGridViewButtonCell

        Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, elementState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
            Dim imagen = TryCast(OwningColumn, DataGridViewButtonXColumn)?.Image
            If imagen IsNot Nothing Then
                Dim lado = Math.Min(Math.Min(cellBounds.Width, cellBounds.Height) - 6, imagen.Height)
                If lado > 0 Then
                    graphics.DrawImage(imagen, cellBounds.X + (cellBounds.Width - lado) \ 2, cellBounds.Y + (cellBounds.Height - lado) \ 2, lado, lado)
                End If
            End If
        End Sub
    End Class

    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
    End Class

    Public Class InputButtonSettings
        Public Property Image As Image
        Public Property Visible As Boolean
    End Class

    ''' <summary>A TextBox that shows WatermarkText while it is empty.</summary>
    Public Class TextBoxX
        Inherits TextBox

        Private ReadOnly marcaAgua As New Label With {.Dock = DockStyle.Fill, .ForeColor = Color.Gray, .BackColor = Color.Transparent}

        Public Sub New()
            Controls.Add(marcaAgua)
            AddHandler marcaAgua.Click, Sub() Focus()
        End Sub

        Public ReadOnly Property Border As New ElementStyle
        ''' <summary>
        ''' Stored only: DotNetBar's TextBoxX draws a custom button inside the box when
        ''' ButtonCustom.Visible is set, which this stub never does.
        ''' </summary>
        Public ReadOnly Property ButtonCustom As New InputButtonSettings

        Public Property WatermarkText As String
            Get
                Return marcaAgua.Text
            End Get
            Set(value As String)
                marcaAgua.Text = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            marcaAgua.Visible = TextLength = 0
            MyBase.OnTextChanged(e)
        End Sub
    End Class

End Namespace
