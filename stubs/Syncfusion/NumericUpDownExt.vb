' Stand-in for the Syncfusion Windows Forms NumericUpDownExt: a standard NumericUpDown.
Namespace Syncfusion.Windows.Forms.Tools

    Public Class NumericUpDownExt
        Inherits NumericUpDown
    End Class

End Namespace
