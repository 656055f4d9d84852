' Makes the form paint without flicker, lets the Bluetooth device panel be dragged by its title,
' and closes that panel, dropping the port only when no Bluetooth link is up.
Imports System.Runtime.InteropServices

Partial Class frmMain
    Inherits System.Windows.Forms.Form



 Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Todos los elementos se dibujarán sin parpadeos "FLICKERING"
            Dim CP As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' Adds WS_EX_COMPOSITED, so the form and its child controls paint with double
            ' buffering.
            CP.ExStyle = (CP.ExStyle Or &H2000000)
            Return CP
        End Get
    End Property

    Private Sub lblTituloGrid_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTituloGrid.MouseDown, lblTituloGrid.MouseDown
        ' Mouse capture is released first so the system move loop started below can follow the
        ' pointer.
        ReleaseCapture()
        ' WM_SYSCOMMAND with SC_MOVE plus the caption hit code drags the panel itself, not the
        ' whole form.
        SendMessage(pnlGridBluetooth.Handle, &H112, &HF012, 0)
    End Sub

    Private Sub btnPanelBT_Click(sender As Object, e As EventArgs) Handles btnPanelBTcerrar.Click
        Try
            Me.Cursor = Cursors.Default
            ' Without a Bluetooth connection the button is reset and the port closed; with one the
            ' link is kept and only the search stops.
            If Not ModComunicaciones.mvarConectadoxBT Then
                ModBluetooth.mvarDetenerBusquedaDispositivos = True
                pnlGridBluetooth.Visible = False
                Inicializar_BotonBlueTooth()
                ModComunicaciones.DesconectarCom()
            Else
                ModBluetooth.mvarDetenerBusquedaDispositivos = True
                pnlGridBluetooth.Visible = False
            End If
            btnBTConectarMain.Enabled = True
        Catch ex As Exception
            ' Re-enabled on failure too, so the user can still retry connecting.
            btnBTConectarMain.Enabled = True
        End Try
    End Sub

End Class
