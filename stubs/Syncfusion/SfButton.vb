' Stand-in for the Syncfusion WinForms SfButton: a standard Button painted with the colours and
' border pens of its Style for the normal, hover, pressed, focused and disabled states.
Imports System.Drawing.Drawing2D

Namespace Syncfusion.WinForms.Controls.Styles

    Public Class ButtonVisualStyle
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property HoverBackColor As Color = Color.Empty
        Public Property HoverForeColor As Color = Color.Empty
        Public Property PressedBackColor As Color = Color.Empty
        Public Property PressedForeColor As Color = Color.Empty
        Public Property FocusedBackColor As Color = Color.Empty
        Public Property FocusedForeColor As Color = Color.Empty
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property DisabledForeColor As Color = Color.Empty

        ' Each state has its own pen from the start, so a colour can be set on it before any pen
        ' is assigned. Nothing means no border in that state.
        Public Property Border As Pen = New Pen(SystemColors.ControlDark, 1)
        Public Property HoverBorder As Pen = New Pen(SystemColors.ControlDark, 1)
        Public Property PressedBorder As Pen = New Pen(SystemColors.ControlDark, 1)
        Public Property FocusedBorder As Pen = New Pen(SystemColors.Highlight, 1)
    End Class

End Namespace

Namespace Syncfusion.WinForms.Controls

    Public Class SfButton
        Inherits Button

        Private ReadOnly mvarStyle As Styles.ButtonVisualStyle
        Private mvarEncima As Boolean
        Private mvarPulsado As Boolean

        Public Sub New()
            mvarStyle = New Styles.ButtonVisualStyle()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public ReadOnly Property Style As Styles.ButtonVisualStyle
            Get
                Return mvarStyle
            End Get
        End Property

        Public Property AllowWrapText As Boolean
        Public Property TextMargin As Padding = New Padding(0)

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            mvarEncima = True
            Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            mvarEncima = False
            mvarPulsado = False
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then mvarPulsado = True : Invalidate()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            mvarPulsado = False
            Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            Invalidate()
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            Invalidate()
            MyBase.OnLostFocus(e)
        End Sub

        Private Shared Function Primero(ParamArray colores() As Color) As Color
            For Each c In colores
                If Not c.IsEmpty Then Return c
            Next
            Return Color.Empty
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim fondo As Color = Primero(mvarStyle.BackColor, BackColor)
            Dim texto As Color = Primero(mvarStyle.ForeColor, ForeColor)
            Dim borde As Pen = mvarStyle.Border
            If Not Enabled Then
                fondo = Primero(mvarStyle.DisabledBackColor, fondo)
                texto = Primero(mvarStyle.DisabledForeColor, SystemColors.GrayText)
            ElseIf mvarPulsado Then
                fondo = Primero(mvarStyle.PressedBackColor, fondo)
                texto = Primero(mvarStyle.PressedForeColor, texto)
                borde = mvarStyle.PressedBorder
            ElseIf mvarEncima Then
                fondo = Primero(mvarStyle.HoverBackColor, fondo)
                texto = Primero(mvarStyle.HoverForeColor, texto)
                borde = mvarStyle.HoverBorder
            ElseIf Focused Then
                fondo = Primero(mvarStyle.FocusedBackColor, fondo)
                texto = Primero(mvarStyle.FocusedForeColor, texto)
                borde = mvarStyle.FocusedBorder
            End If
            If fondo.A < 255 AndAlso Parent IsNot Nothing Then e.Graphics.Clear(Parent.BackColor)
            Using b As New SolidBrush(fondo)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using

            Dim area As Rectangle = Rectangle.FromLTRB(Padding.Left + TextMargin.Left, Padding.Top + TextMargin.Top,
                                                        Width - Padding.Right - TextMargin.Right, Height - Padding.Bottom - TextMargin.Bottom)
            If Image IsNot Nothing Then
                Dim r As Rectangle = Alinear(area, Image.Size, ImageAlign)
                e.Graphics.DrawImage(Image, r)
            End If
            Dim flags As TextFormatFlags = FormatoTexto(TextAlign)
            If AllowWrapText Then flags = flags Or TextFormatFlags.WordBreak
            TextRenderer.DrawText(e.Graphics, Text, Font, area, texto, flags)

            If borde IsNot Nothing Then
                e.Graphics.DrawRectangle(borde, 0, 0, Width - 1, Height - 1)
            End If
        End Sub

        Private Shared Function Alinear(area As Rectangle, tamaño As Size, alineacion As ContentAlignment) As Rectangle
            Dim x As Integer = area.Left
            Dim y As Integer = area.Top
            Select Case alineacion
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    x = area.Left + (area.Width - tamaño.Width) \ 2
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    x = area.Right - tamaño.Width
            End Select
            Select Case alineacion
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    y = area.Top + (area.Height - tamaño.Height) \ 2
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    y = area.Bottom - tamaño.Height
            End Select
            Return New Rectangle(New Point(x, y), tamaño)
        End Function

        Friend Shared Function FormatoTexto(alineacion As ContentAlignment) As TextFormatFlags
            Dim f As TextFormatFlags = TextFormatFlags.EndEllipsis
            Select Case alineacion
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    f = f Or TextFormatFlags.HorizontalCenter
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    f = f Or TextFormatFlags.Right
            End Select
            Select Case alineacion
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    f = f Or TextFormatFlags.VerticalCenter
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    f = f Or TextFormatFlags.Bottom
            End Select
            Return f
        End Function
    End Class

End Namespace
