''' <summary>
''' Holds one public Boolean, mvarFormularioModificado, initially False.
''' </summary>
Public Class frmTest

    Public mvarFormularioModificado As Boolean = False

End Class
