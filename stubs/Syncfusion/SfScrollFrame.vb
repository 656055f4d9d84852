' Stand-in for the Syncfusion WinForms SfScrollFrame: a panel that scrolls its content.
Namespace Syncfusion.WinForms.Controls

    Public Class SfScrollFrame
        Inherits Panel

        Public Sub New()
            AutoScroll = True
        End Sub
    End Class

End Namespace
