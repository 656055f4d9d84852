' Stand-in for the FontAwesome.Sharp IconButton: a standard Button that draws its IconChar as a
' symbol from an ordinary font, in IconColor and IconSize, rotated by Rotation and mirrored by Flip.
Imports System.Drawing.Drawing2D

Namespace FontAwesome.Sharp

    ''' <summary>
    ''' Only eight icons besides None exist in this stub, numbered in order; the library's IconChar
    ''' has far more, one per Font Awesome glyph.
    ''' </summary>
    Public Enum IconChar
        None = 0
        Edit
        Filter
        Lightbulb
        PencilAlt
        Readme
        Redo
        Save
        TrashAlt
    End Enum

    Public Enum FlipOrientation
        Normal
        Horizontal
        Vertical
    End Enum

    Public Class IconButton
        Inherits Button

        Private mvarIconChar As IconChar = IconChar.None
        Private mvarIconColor As Color = Color.Black
        Private mvarIconSize As Integer = 32
        Private mvarRotation As Double
        Private mvarFlip As FlipOrientation = FlipOrientation.Normal

        Public Property IconChar As IconChar
            Get
                Return mvarIconChar
            End Get
            Set(value As IconChar)
                mvarIconChar = value
                Invalidate()
            End Set
        End Property

        Public Property IconColor As Color
            Get
                Return mvarIconColor
            End Get
            Set(value As Color)
                mvarIconColor = value
                Invalidate()
            End Set
        End Property

        Public Property IconSize As Integer
            Get
                Return mvarIconSize
            End Get
            Set(value As Integer)
                mvarIconSize = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>Degrees, clockwise.</summary>
        Public Property Rotation As Double
            Get
                Return mvarRotation
            End Get
            Set(value As Double)
                mvarRotation = value
                Invalidate()
            End Set
        End Property

        Public Property Flip As FlipOrientation
            Get
                Return mvarFlip
            End Get
            Set(value As FlipOrientation)
                mvarFlip = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The symbol standing for each icon.</summary>
        Private Shared Function Simbolo(icono As IconChar) As String
            Select Case icono
                Case IconChar.Edit : Return ChrW(&H270E)        ' lower right pencil
                Case IconChar.PencilAlt : Return ChrW(&H270F)   ' pencil
                Case IconChar.Filter : Return ChrW(&H25BD)      ' down-pointing triangle
                Case IconChar.Lightbulb : Return ChrW(&H2600)   ' sun with rays
                Case IconChar.Readme : Return ChrW(&H2261)      ' lines of text
                Case IconChar.Redo : Return ChrW(&H21BB)        ' clockwise open circle arrow
                Case IconChar.Save : Return ChrW(&H25A3)        ' square within square
                Case IconChar.TrashAlt : Return ChrW(&H2716)    ' heavy multiplication x
                Case Else : Return ""
            End Select
        End Function

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            Dim texto As String = Simbolo(mvarIconChar)
            If texto = "" Then Return
            Dim g As Graphics = pevent.Graphics
            Dim estado As GraphicsState = g.Save()
            Try
                g.SmoothingMode = SmoothingMode.AntiAlias
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Dim centro As New PointF(Width / 2.0F, Height / 2.0F)
                g.TranslateTransform(centro.X, centro.Y)
                If mvarRotation <> 0 Then g.RotateTransform(CSng(mvarRotation))
                Select Case mvarFlip
                    Case FlipOrientation.Horizontal : g.ScaleTransform(-1, 1)
                    Case FlipOrientation.Vertical : g.ScaleTransform(1, -1)
                End Select
                ' The stub paints a sans-serif character at three quarters of IconSize, always
                ' centred on the button, where the library renders the Font Awesome glyph as the
                ' button's image.
                Using fuente As New Font(FontFamily.GenericSansSerif, mvarIconSize * 0.75F, FontStyle.Regular, GraphicsUnit.Pixel),
                      pincel As New SolidBrush(mvarIconColor),
                      formato As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    g.DrawString(texto, fuente, pincel, PointF.Empty, formato)
                End Using
            Finally
                g.Restore(estado)
            End Try
        End Sub
    End Class

End Namespace
