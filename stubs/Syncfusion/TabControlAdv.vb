' Stand-in for the Syncfusion Windows Forms TabControlAdv and TabPageAdv: a standard TabControl
' whose tabs are drawn with the active and inactive colours, and whose pages can be hidden and
' shown again in their place with TabPageAdv.TabVisible.
Namespace Syncfusion.Windows.Forms.Tools

    Public Class TabStyleInfo
        Public Property ActiveBackColor As Color = Color.Empty
        Public Property ActiveBorderColor As Color = Color.Empty
        Public Property ActiveCloseButtonBackColor As Color = Color.Empty
        Public Property ActiveCloseButtonForeColor As Color = Color.Empty
        Public Property ActiveFont As Font
        Public Property ActiveForeColor As Color = Color.Empty
        Public Property DisabledActiveForeColor As Color = Color.Empty
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property DisabledBorderColor As Color = Color.Empty
        Public Property DisabledForeColor As Color = Color.Empty
        Public Property HoverActiveBorderColor As Color = Color.Empty
        Public Property HoverActiveCloseButtonForeColor As Color = Color.Empty
        Public Property HoverActiveForeColor As Color = Color.Empty
        Public Property HoverInactiveCloseButtonForeColor As Color = Color.Empty
        Public Property HoverInactiveForeColor As Color = Color.Empty
        Public Property InactiveBackColor As Color = Color.Empty
        Public Property InactiveCloseButtonBackColor As Color = Color.Empty
        Public Property InactiveCloseButtonForeColor As Color = Color.Empty
        Public Property InactiveFont As Font
        Public Property InactiveForeColor As Color = Color.Empty
        Public Property PressedCloseButtonBackColor As Color = Color.Empty
        Public Property PressedCloseButtonForeColor As Color = Color.Empty
        Public Property SeparatorColor As Color = Color.Empty
    End Class

    Public Class EditableTabStyleInfo
        Public Property ForeColor As Color = Color.Empty
    End Class

    Public Class PrimitiveButtonStyleInfo
        Public Property DisabledNextPageImage As Image
    End Class

    Public Class TabControlAdvThemeStyle
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderFillColor As Color = Color.Empty
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property DisabledTabPanelBackColor As Color = Color.Empty
        Public Property TabPanelBackColor As Color = Color.Empty
        Public ReadOnly Property TabStyle As New TabStyleInfo
        Public ReadOnly Property EditableTabStyle As New EditableTabStyleInfo
        Public ReadOnly Property PrimitiveButtonStyle As New PrimitiveButtonStyleInfo
    End Class

    Public Class TabControlAdv
        Inherits TabControl
        Implements ISupportInitialize

        ' Every page ever added, in order, hidden ones included, so a page shown again goes back
        ' to its place.
        Private ReadOnly mvarPaginas As New List(Of TabPageAdv)
        Private mvarIniciando As Boolean

        Public Sub New()
            DrawMode = TabDrawMode.OwnerDrawFixed
            SizeMode = TabSizeMode.Fixed
        End Sub

        Public Property ActiveTabColor As Color = SystemColors.Highlight
        Public Property ActiveTabForeColor As Color = SystemColors.HighlightText
        Public Property InactiveTabColor As Color = SystemColors.Control
        Public Property InActiveTabForeColor As Color = SystemColors.ControlText
        ''' <summary>
        ''' The border properties down to FixedSingleBorderColor are only stored and nothing in this
        ''' stub draws them, whereas Syncfusion's TabControlAdv draws its border from them.
        ''' </summary>
        Public Property BorderStyle As BorderStyle = BorderStyle.None
        Public Property BorderVisible As Boolean
        Public Property BorderWidth As Integer
        Public Property FixedSingleBorderColor As Color = Color.Empty
        Public Property BeforeTouchSize As Size
        Public Property FocusOnTabClick As Boolean = True
        Public Property LevelTextAndImage As Boolean
        Public Property TextAlignment As StringAlignment = StringAlignment.Center
        ''' <summary>
        ''' ThemeName and ThemesEnabled are only stored, so no theme is applied; Syncfusion's
        ''' TabControlAdv draws with the named theme when themes are enabled.
        ''' </summary>
        Public Property ThemeName As String = ""
        Public Property ThemesEnabled As Boolean
        Public ReadOnly Property ThemeStyle As New TabControlAdvThemeStyle

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim pagina = TryCast(e.Control, TabPageAdv)
            If pagina IsNot Nothing AndAlso Not mvarPaginas.Contains(pagina) Then
                mvarPaginas.Add(pagina)
                pagina.Dueño = Me
                If Not pagina.TabVisible AndAlso Not mvarIniciando Then BeginInvokeOcultar()
            End If
        End Sub

        Private Sub BeginInvokeOcultar()
            If IsHandleCreated Then
                BeginInvoke(New MethodInvoker(AddressOf ActualizarPaginas))
            Else
                ActualizarPaginas()
            End If
        End Sub

        ''' <summary>Puts the visible pages, in their order, and only those, in TabPages.</summary>
        Friend Sub ActualizarPaginas()
            If mvarIniciando Then Return
            Dim seleccion As TabPage = SelectedTab
            Dim pos As Integer = 0
            For Each pagina In mvarPaginas
                Dim esta As Boolean = TabPages.Contains(pagina)
                If pagina.TabVisible Then
                    If Not esta Then
                        TabPages.Insert(pos, pagina)
                    End If
                    pos += 1
                ElseIf esta Then
                    TabPages.Remove(pagina)
                End If
            Next
            If seleccion IsNot Nothing AndAlso TabPages.Contains(seleccion) Then SelectedTab = seleccion
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If e.Index < 0 OrElse e.Index >= TabPages.Count Then Return
            Dim pagina As TabPage = TabPages(e.Index)
            Dim activa As Boolean = (e.Index = SelectedIndex)
            Dim fondo As Color = If(activa, ActiveTabColor, InactiveTabColor)
            Dim texto As Color = If(activa, ActiveTabForeColor, InActiveTabForeColor)
            Dim fuente As Font = If(activa, ThemeStyle.TabStyle.ActiveFont, ThemeStyle.TabStyle.InactiveFont)
            Dim adv = TryCast(pagina, TabPageAdv)
            If adv IsNot Nothing AndAlso adv.TabFont IsNot Nothing Then fuente = adv.TabFont
            If fuente Is Nothing Then fuente = Font
            Using b As New SolidBrush(fondo)
                e.Graphics.FillRectangle(b, e.Bounds)
            End Using
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
            Select Case TextAlignment
                Case StringAlignment.Near : flags = flags Or TextFormatFlags.Left
                Case StringAlignment.Far : flags = flags Or TextFormatFlags.Right
                Case Else : flags = flags Or TextFormatFlags.HorizontalCenter
            End Select
            ' Only the text is drawn, in the control's active or inactive colour. A page's Image
            ' and TabForeColor are ignored, whereas Syncfusion's TabControlAdv shows the Image on
            ' the page's tab.
            TextRenderer.DrawText(e.Graphics, pagina.Text, fuente, Rectangle.Inflate(e.Bounds, -4, 0), texto, flags)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            Invalidate()
            MyBase.OnSelectedIndexChanged(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mvarIniciando = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mvarIniciando = False
            ' The pages take the panel colour of the theme.
            If Not ThemeStyle.TabPanelBackColor.IsEmpty Then
                For Each pagina In mvarPaginas
                    pagina.UseVisualStyleBackColor = False
                    pagina.BackColor = ThemeStyle.TabPanelBackColor
                Next
            End If
            ActualizarPaginas()
        End Sub
    End Class

    Public Class TabPageAdv
        Inherits TabPage

        Private mvarTabVisible As Boolean = True

        Friend Property Dueño As TabControlAdv

        Public Property TabFont As Font
        Public Property TabForeColor As Color = Color.Empty
        Public Property Image As Image
        Public Property ImageSize As Size = New Size(16, 16)
        Public Property ShowCloseButton As Boolean
        Public Property ThemesEnabled As Boolean

        ''' <summary>False takes the page's tab out of its TabControlAdv; True puts it back in its place.</summary>
        Public Property TabVisible As Boolean
            Get
                Return mvarTabVisible
            End Get
            Set(value As Boolean)
                If mvarTabVisible = value Then Return
                mvarTabVisible = value
                If Dueño IsNot Nothing Then Dueño.ActualizarPaginas()
            End Set
        End Property
    End Class

End Namespace
