' Stand-in for the Syncfusion WinForms SfNumericTextBox: a standard TextBox holding a number that
' it shows with its NumberFormatInfo.
Imports System.Globalization

Namespace Syncfusion.WinForms.Input

    Public Class NumericTextBoxStyle
        Public Property BorderColor As Color = Color.Empty
    End Class

    Public Class SfNumericTextBox
        Inherits TextBox

        Private mvarFormato As NumberFormatInfo = NumberFormatInfo.CurrentInfo

        Public ReadOnly Property Style As New NumericTextBoxStyle

        Public Property NumberFormatInfo As NumberFormatInfo
            Get
                Return mvarFormato
            End Get
            Set(value As NumberFormatInfo)
                Dim v = Me.Value
                mvarFormato = If(value, NumberFormatInfo.CurrentInfo)
                Me.Value = v
            End Set
        End Property

        ''' <summary>The number in the text, or Nothing when the text is not a number.</summary>
        Public Property Value As Double?
            Get
                Dim d As Double
                If Double.TryParse(Text, NumberStyles.Float Or NumberStyles.AllowThousands, mvarFormato, d) Then Return d
                Return Nothing
            End Get
            Set(value As Double?)
                Text = If(value.HasValue, value.Value.ToString("N", mvarFormato), "")
            End Set
        End Property

        Protected Overrides Sub OnLeave(e As EventArgs)
            ' The text is shown again in the box's own format once the user leaves it.
            Dim v = Value
            If v.HasValue Then Value = v
            MyBase.OnLeave(e)
        End Sub
    End Class

End Namespace
