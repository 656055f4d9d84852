' Stand-in for the Syncfusion WinForms SfComboBox (with its DropDownListView, styles and event
' arguments): a control hosting a standard ComboBox filled from DataSource. It is not itself a
' ComboBox, so code that tells the two apart takes its SfComboBox branch. The list items are drawn
' by the control, which raises DropDownListView.DrawItem so the caller can change an item's colour,
' and DropDownOpening is raised before the list opens.
Namespace Syncfusion.WinForms.ListView.Enums

    Public Enum DropDownStyle
        DropDown
        DropDownList
    End Enum

End Namespace

Namespace Syncfusion.WinForms.ListView.Styles

    ''' <summary>Colours of the combo's text box; the read-only one is used in DropDownList mode.</summary>
    Public Class ComboBoxEditorStyleInfo
        Private mvarForeColor As Color = Color.Empty
        Private mvarBackColor As Color = Color.Empty

        Friend Event Cambiado As EventHandler

        Public Property ForeColor As Color
            Get
                Return mvarForeColor
            End Get
            Set(value As Color)
                mvarForeColor = value
                RaiseEvent Cambiado(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mvarBackColor
            End Get
            Set(value As Color)
                mvarBackColor = value
                RaiseEvent Cambiado(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BorderColor As Color = Color.Empty
        Public Property FocusedBorderColor As Color = Color.Empty
        Public Property FocusedCuesColor As Color = Color.Empty
        Public Property HoverBorderColor As Color = Color.Empty
        Public Property WatermarkForeColor As Color = SystemColors.GrayText
        Public Property Font As Font
    End Class

    Public Class DropDownButtonStyleInfo
        Public Property PressedBackColor As Color = Color.Empty
    End Class

    Public Class DropDownStyleInfo
        Public Property BorderColor As Color = Color.Empty
        Public Property GripperForeColor As Color = Color.Empty
    End Class

    Public Class TokenStyleInfo
        Public Property CloseButtonBackColor As Color = Color.Empty
        Public Property Font As Font
    End Class

    Public Class ComboBoxVisualStyle
        Public Property BorderStyle As BorderStyle = BorderStyle.FixedSingle
        Public ReadOnly Property EditorStyle As New ComboBoxEditorStyleInfo
        Public ReadOnly Property ReadOnlyEditorStyle As New ComboBoxEditorStyleInfo
        Public ReadOnly Property DropDownButtonStyle As New DropDownButtonStyleInfo
        Public ReadOnly Property DropDownStyle As New DropDownStyleInfo
        Public ReadOnly Property TokenStyle As New TokenStyleInfo
    End Class

    ''' <summary>How one list item is drawn; DrawItem handlers may change it.</summary>
    Public Class ListViewItemStyleInfo
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property Font As Font
    End Class

End Namespace

Namespace Syncfusion.WinForms.ListView.Events

    Public Class DropDownOpeningEventArgs
        Inherits EventArgs
    End Class

    Public Class DrawItemEventArgs
        Inherits EventArgs

        Friend Sub New(graphics As Graphics, bounds As Rectangle, index As Integer, itemData As Object, style As Styles.ListViewItemStyleInfo)
            Me.Graphics = graphics
            Me.Bounds = bounds
            Me.ItemIndex = index
            Me.ItemData = itemData
            Me.Style = style
        End Sub

        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property ItemIndex As Integer
        ''' <summary>The DataSource item being drawn.</summary>
        Public ReadOnly Property ItemData As Object
        Public ReadOnly Property Style As Styles.ListViewItemStyleInfo
    End Class

End Namespace

Namespace Syncfusion.WinForms.ListView

    ''' <summary>The combo's drop-down list: item height and the DrawItem event.</summary>
    Public Class DropDownListView
        Private ReadOnly mvarCombo As ComboBox
        Private mvarItemHeight As Integer

        Friend Sub New(combo As ComboBox)
            mvarCombo = combo
            mvarItemHeight = combo.Font.Height + 4
        End Sub

        Public Property ItemHeight As Integer
            Get
                Return mvarItemHeight
            End Get
            Set(value As Integer)
                mvarItemHeight = Math.Max(1, value)
                mvarCombo.ItemHeight = mvarItemHeight
                mvarCombo.Invalidate()
            End Set
        End Property

        Public Event DrawItem As EventHandler(Of Events.DrawItemEventArgs)

        Friend Sub OnDrawItem(e As Events.DrawItemEventArgs)
            RaiseEvent DrawItem(Me, e)
        End Sub
    End Class

    ''' <summary>The hosted ComboBox; it tells when its list is about to open, before the list
    ''' is sized, so that a handler can still refill it.</summary>
    Friend Class ComboInterno
        Inherits ComboBox

        Private mvarAvisado As Boolean

        Public Event Abriendo As EventHandler

        Private Sub Avisar()
            If mvarAvisado Then Return
            mvarAvisado = True
            RaiseEvent Abriendo(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left AndAlso Not DroppedDown Then Avisar()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If Not DroppedDown AndAlso (e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso (e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up))) Then Avisar()
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnDropDown(e As EventArgs)
            Avisar()
            MyBase.OnDropDown(e)
        End Sub

        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            mvarAvisado = False
            MyBase.OnDropDownClosed(e)
        End Sub
    End Class

    Public Class SfComboBox
        Inherits Control
        Implements ISupportInitialize

        Private WithEvents mvarCombo As New ComboInterno()
        Private ReadOnly mvarLista As DropDownListView
        Private ReadOnly mvarStyle As New Styles.ComboBoxVisualStyle()
        Private mvarDataSource As Object
        Private mvarDropDownStyle As Enums.DropDownStyle = Enums.DropDownStyle.DropDown

        Public Event SelectedIndexChanged As EventHandler
        Public Event DropDownOpening As EventHandler(Of Events.DropDownOpeningEventArgs)

        Public Sub New()
            mvarCombo.DrawMode = DrawMode.OwnerDrawVariable
            mvarCombo.DropDownStyle = ComboBoxStyle.DropDown
            mvarLista = New DropDownListView(mvarCombo)
            Controls.Add(mvarCombo)
            AddHandler mvarStyle.EditorStyle.Cambiado, AddressOf AplicarColores
            AddHandler mvarStyle.ReadOnlyEditorStyle.Cambiado, AddressOf AplicarColores
        End Sub

        Public ReadOnly Property Style As Styles.ComboBoxVisualStyle
            Get
                Return mvarStyle
            End Get
        End Property

        Public ReadOnly Property DropDownListView As DropDownListView
            Get
                Return mvarLista
            End Get
        End Property

        Public Property AllowDropDownResize As Boolean = True
        Public Property AllowNull As Boolean
        Public Property Watermark As String = ""

        Public Property MaxDropDownItems As Integer
            Get
                Return mvarCombo.MaxDropDownItems
            End Get
            Set(value As Integer)
                mvarCombo.MaxDropDownItems = value
            End Set
        End Property

        Public Property DropDownStyle As Enums.DropDownStyle
            Get
                Return mvarDropDownStyle
            End Get
            Set(value As Enums.DropDownStyle)
                mvarDropDownStyle = value
                mvarCombo.DropDownStyle = If(value = Enums.DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
                AplicarColores(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The list the items come from; reading it gives back the object that was set.</summary>
        Public Property DataSource As Object
            Get
                Return mvarDataSource
            End Get
            Set(value As Object)
                mvarDataSource = value
                mvarCombo.BeginUpdate()
                mvarCombo.Items.Clear()
                Dim elementos = TryCast(value, System.Collections.IEnumerable)
                If elementos IsNot Nothing AndAlso Not TypeOf value Is String Then
                    For Each elemento In elementos
                        mvarCombo.Items.Add(elemento)
                    Next
                End If
                mvarCombo.EndUpdate()
                ' A new list starts with nothing selected (the Watermark shows) and raises no
                ' SelectedIndexChanged; choosing an item afterwards does.
                mvarSilencio = True
                mvarCombo.SelectedIndex = -1
                mvarSilencio = False
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return mvarCombo.SelectedIndex
            End Get
            Set(value As Integer)
                mvarCombo.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return mvarCombo.SelectedItem
            End Get
            Set(value As Object)
                mvarCombo.SelectedIndex = If(value Is Nothing, -1, mvarCombo.Items.IndexOf(value))
            End Set
        End Property

        ''' <summary>The shown text; setting it selects the item with that text, or nothing.</summary>
        Public Overrides Property Text As String
            Get
                Return mvarCombo.Text
            End Get
            Set(value As String)
                Dim i As Integer = If(String.IsNullOrEmpty(value), -1, mvarCombo.FindStringExact(value))
                ' Setting the text selects silently, without SelectedIndexChanged.
                mvarSilencio = True
                If i >= 0 OrElse mvarCombo.DropDownStyle = ComboBoxStyle.DropDownList Then
                    mvarCombo.SelectedIndex = i
                Else
                    mvarCombo.SelectedIndex = -1
                    mvarCombo.Text = value
                End If
                mvarSilencio = False
            End Set
        End Property

        Private ReadOnly Property EstiloEditor As Styles.ComboBoxEditorStyleInfo
            Get
                Return If(mvarDropDownStyle = Enums.DropDownStyle.DropDownList, mvarStyle.ReadOnlyEditorStyle, mvarStyle.EditorStyle)
            End Get
        End Property

        Private Sub AplicarColores(sender As Object, e As EventArgs)
            Dim est = EstiloEditor
            mvarCombo.ForeColor = If(est.ForeColor.IsEmpty, ForeColor, est.ForeColor)
            mvarCombo.BackColor = If(est.BackColor.IsEmpty, BackColor, est.BackColor)
            mvarCombo.Invalidate()
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            AplicarColores(Me, e)
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            AplicarColores(Me, e)
        End Sub

        ' The hosted combo fills the control whatever its Padding.
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            mvarCombo.Bounds = ClientRectangle
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            mvarCombo.Focus()
        End Sub

        Private mvarSilencio As Boolean

        Private Sub mvarCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mvarCombo.SelectedIndexChanged
            If Not mvarSilencio Then RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

        Private Sub mvarCombo_TextChanged(sender As Object, e As EventArgs) Handles mvarCombo.TextChanged
            OnTextChanged(e)
        End Sub

        Private Sub mvarCombo_Abriendo(sender As Object, e As EventArgs) Handles mvarCombo.Abriendo
            RaiseEvent DropDownOpening(Me, New Events.DropDownOpeningEventArgs())
        End Sub

        Private Sub mvarCombo_MeasureItem(sender As Object, e As MeasureItemEventArgs) Handles mvarCombo.MeasureItem
            e.ItemHeight = mvarLista.ItemHeight
        End Sub

        Private Sub mvarCombo_DrawItem(sender As Object, e As DrawItemEventArgs) Handles mvarCombo.DrawItem
            Dim enEditor As Boolean = (e.State And DrawItemState.ComboBoxEdit) = DrawItemState.ComboBoxEdit
            Dim seleccionado As Boolean = Not enEditor AndAlso (e.State And DrawItemState.Selected) = DrawItemState.Selected
            Dim est As New Styles.ListViewItemStyleInfo With {.Font = Font}
            If enEditor Then
                est.ForeColor = mvarCombo.ForeColor
                est.BackColor = mvarCombo.BackColor
            ElseIf seleccionado Then
                est.ForeColor = SystemColors.HighlightText
                est.BackColor = SystemColors.Highlight
            Else
                est.ForeColor = SystemColors.ControlText
                est.BackColor = SystemColors.Window
            End If
            Dim texto As String
            If e.Index < 0 OrElse e.Index >= mvarCombo.Items.Count Then
                If Not enEditor Then Return
                texto = Watermark
                est.ForeColor = EstiloEditor.WatermarkForeColor
            Else
                Dim elemento As Object = mvarCombo.Items(e.Index)
                texto = mvarCombo.GetItemText(elemento)
                If Not enEditor Then
                    mvarLista.OnDrawItem(New Events.DrawItemEventArgs(e.Graphics, e.Bounds, e.Index, elemento, est))
                    If seleccionado Then est.BackColor = SystemColors.Highlight
                End If
            End If
            Using b As New SolidBrush(est.BackColor)
                e.Graphics.FillRectangle(b, e.Bounds)
            End Using
            TextRenderer.DrawText(e.Graphics, texto, If(est.Font, Font), e.Bounds, est.ForeColor,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
