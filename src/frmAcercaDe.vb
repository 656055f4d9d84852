Option Strict Off
Option Explicit On
''' <summary>
''' Ventana "Acerca de" (btnAyuda, lnkVersionSw). Los textos los pone Cargar_idioma_Formularios
''' al arrancar; aquí solo se añade la versión del programa.
''' </summary>
Public Class frmAcercaDe

    Private Sub frmAcercaDe_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' lblVersionSw holds the translated caption (entry 3); the version follows it.
        If Me.Visible AndAlso Not lblVersionSw.Text.EndsWith(CTE_VERSION) Then
            lblVersionSw.Text &= " " & CTE_VERSION
        End If
    End Sub
End Class
