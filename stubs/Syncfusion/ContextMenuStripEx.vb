' Stand-in for the Syncfusion Windows Forms ContextMenuStripEx: a standard ContextMenuStrip with
' its style and theme colours stored.
Namespace Syncfusion.Windows.Forms.Tools

    Public Class ContextMenuStripEx
        Inherits ContextMenuStrip

        Public Enum ContextMenuStyle
            [Default]
            Metro
            MetroBlackMode
        End Enum

        Public Class ContextMenuStripExThemeStyle
            Public Property BackColor As Color = Color.Empty
        End Class

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Style As ContextMenuStyle = ContextMenuStyle.Default
        Public Property MetroColor As Color = Color.Empty
        Public Property ThemeName As String = ""
        Public ReadOnly Property ThemeStyle As New ContextMenuStripExThemeStyle
    End Class

End Namespace
