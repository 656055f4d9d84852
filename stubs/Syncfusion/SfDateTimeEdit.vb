' Stand-in for the Syncfusion WinForms SfDateTimeEdit: a standard DateTimePicker (with its
' drop-down calendar) whose Value is a nullable date, shown with the pattern chosen in
' DateTimePattern, and whose text colour comes from Style.ForeColor.
Namespace Syncfusion.WinForms.Input.Enums

    ''' <summary>How the date is shown. ShortDate shows day, month and year; MonthDay day and month;
    ''' Custom uses the Format text.</summary>
    Public Enum DateTimePattern
        Custom = 0
        ShortDate = 1
        LongDate = 2
        MonthDay = 3
    End Enum

    Public Enum NavigationButtonAlignment
        [Default] = 0
        Left = 1
        Right = 2
    End Enum

End Namespace

Namespace Syncfusion.WinForms.Input

    Public Class DateTimeEditStyle
        Private ReadOnly mvarDueño As SfDateTimeEdit
        Private mvarForeColor As Color = Color.Empty

        Friend Sub New(dueño As SfDateTimeEdit)
            mvarDueño = dueño
        End Sub

        Public Property ForeColor As Color
            Get
                Return mvarForeColor
            End Get
            Set(value As Color)
                mvarForeColor = value
                mvarDueño.ForeColor = If(value.IsEmpty, SystemColors.WindowText, value)
                mvarDueño.Invalidate()
            End Set
        End Property
    End Class

    Public Class CalendarCellStyle
        Public Property SelectedCellForeColor As Color = Color.Empty
        Public Property SelectedCellBorderColor As Color = Color.Empty
    End Class

    Public Class CalendarStyle
        Public ReadOnly Property Cell As New CalendarCellStyle
    End Class

    ''' <summary>Settings of the drop-down calendar.</summary>
    Public Class DateTimeEditCalendar
        Private ReadOnly mvarStyle As New CalendarStyle

        Public Property EnableAnimation As Boolean = True
        Public Property NavigationButtonAlignment As Enums.NavigationButtonAlignment
        Public Property HeaderHeight As Integer
        Public Property FooterHeight As Integer
        Public Property ShowToday As Boolean = True

        Public ReadOnly Property Style As CalendarStyle
            Get
                Return mvarStyle
            End Get
        End Property
    End Class

    Public Class SfDateTimeEdit
        Inherits DateTimePicker

        Private mvarNulo As Boolean
        Private mvarFijando As Boolean
        Private mvarAvisado As Boolean
        Private mvarPatron As Enums.DateTimePattern = Enums.DateTimePattern.ShortDate
        Private mvarFormato As String = "dd/MM/yyyy"
        Private ReadOnly mvarStyle As DateTimeEditStyle
        Private ReadOnly mvarCalendario As DateTimeEditCalendar

        Public Sub New()
            mvarStyle = New DateTimeEditStyle(Me)
            mvarCalendario = New DateTimeEditCalendar()
            AplicarPatron()
        End Sub

        Public ReadOnly Property Style As DateTimeEditStyle
            Get
                Return mvarStyle
            End Get
        End Property

        Public ReadOnly Property MonthCalendar As DateTimeEditCalendar
            Get
                Return mvarCalendario
            End Get
        End Property

        Public Property DropDownSize As Size
        Public Property AllowNull As Boolean = True

        ''' <summary>The date shown, or Nothing when the box is empty.</summary>
        Public Shadows Property Value As DateTime?
            Get
                If mvarNulo Then Return Nothing
                Return MyBase.Value
            End Get
            Set(value As DateTime?)
                Dim antes As DateTime? = Me.Value
                mvarFijando = True
                mvarAvisado = False
                Try
                    mvarNulo = Not value.HasValue
                    AplicarPatron()
                    If value.HasValue Then MyBase.Value = value.Value
                    ' The base control only tells a change of its date; a change to or from empty is told here.
                    If Not mvarAvisado AndAlso Not Nullable.Equals(antes, Me.Value) Then OnValueChanged(EventArgs.Empty)
                Finally
                    mvarFijando = False
                End Try
            End Set
        End Property

        Public Property DateTimePattern As Enums.DateTimePattern
            Get
                Return mvarPatron
            End Get
            Set(value As Enums.DateTimePattern)
                mvarPatron = value
                AplicarPatron()
            End Set
        End Property

        ''' <summary>The .NET date format used when DateTimePattern is Custom, e.g. "dd/MM".</summary>
        Public Shadows Property Format As String
            Get
                Return mvarFormato
            End Get
            Set(value As String)
                mvarFormato = value
                AplicarPatron()
            End Set
        End Property

        Private Sub AplicarPatron()
            MyBase.Format = DateTimePickerFormat.Custom
            If mvarNulo Then
                CustomFormat = " "
                Return
            End If
            Select Case mvarPatron
                Case Enums.DateTimePattern.ShortDate : CustomFormat = "dd/MM/yyyy"
                Case Enums.DateTimePattern.LongDate : CustomFormat = "dddd, d MMMM yyyy"
                Case Enums.DateTimePattern.MonthDay : CustomFormat = "dd/MM"
                Case Else : CustomFormat = mvarFormato
            End Select
        End Sub

        Protected Overrides Sub OnValueChanged(eventargs As EventArgs)
            ' A date picked by the user fills an empty box.
            If mvarFijando Then mvarAvisado = True
            If mvarNulo AndAlso Not mvarFijando Then
                mvarNulo = False
                AplicarPatron()
            End If
            MyBase.OnValueChanged(eventargs)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            ' Delete empties the box when empty values are allowed.
            If AllowNull AndAlso (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) Then
                Value = Nothing
                e.Handled = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

End Namespace
