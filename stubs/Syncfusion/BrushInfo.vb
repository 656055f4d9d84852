' Stand-in for the Syncfusion Drawing BrushInfo: the plain colour a panel's inner area is filled with.
Namespace Syncfusion.Drawing

    Public Class BrushInfo
        Public Sub New(color As System.Drawing.Color)
            BackColor = color
        End Sub

        Public ReadOnly Property BackColor As System.Drawing.Color
    End Class

End Namespace
