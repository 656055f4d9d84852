Option Strict Off
Option Explicit On
''' <summary>
''' Informe de incidencias de la MF09: muestra el texto que Montar_Fichero_Log acaba de dejar en
''' ModComun.mvarResultadoLog.
''' </summary>
Public Class frmLog

    Private Sub frmLog_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' The default instance is shown again after every log read, so the text is taken on each show.
        If Me.Visible Then
            txtLog.Text = ModComun.mvarResultadoLog
            txtLog.Select(0, 0)
        End If
    End Sub
End Class
