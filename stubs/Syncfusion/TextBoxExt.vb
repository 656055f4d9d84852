' Stand-in for the Syncfusion Windows Forms TextBoxExt: a standard TextBox with the border,
' theme and metro appearance properties stored, and ISupportInitialize for the designer.
Namespace Syncfusion.Windows.Forms.Tools

    Public Class TextBoxExt
        Inherits TextBox
        Implements ISupportInitialize

        Public Enum theme
            [Default]
            Metro
        End Enum

        Public Class TextBoxExtThemeStyle
            Public Property BorderColor As Color = Color.Empty
            Public Property CornerRadius As Integer
        End Class

        Public Property Style As theme = theme.Default
        Public Property BeforeTouchSize As Size
        Public Property Border3DStyle As Border3DStyle = Border3DStyle.Flat
        ''' <summary>
        ''' Only stored: this stub paints no border with BorderColor, unlike Syncfusion's
        ''' TextBoxExt.
        ''' </summary>
        Public Property BorderColor As Color = Color.Empty
        Public Property FocusBorderColor As Color = Color.Empty
        Public Property UseBorderColorOnFocus As Boolean
        Public Property CanApplyTheme As Boolean = True
        Public Property CanOverrideStyle As Boolean
        Public Property CornerRadius As Integer
        Public Property Metrocolor As Color = Color.Empty
        Public Property ThemeName As String = ""
        Public Property ThemesEnabled As Boolean
        Public ReadOnly Property ThemeStyle As New TextBoxExtThemeStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
