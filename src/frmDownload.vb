Option Strict Off
Option Explicit On
''' <summary>
''' Aviso de nueva versión: muestra la versión que BuscarActualizaciones ha encontrado y el
''' texto del registro de cambios descargado.
''' </summary>
Public Class frmDownload

    Private Sub frmDownload_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            lblVersion.Text = CTE_VERSION & "  >>  " & mvarVersionDisponible
            txtChangelog.Text = mvarTextoChangelog
            txtChangelog.Select(0, 0)
        End If
    End Sub
End Class
