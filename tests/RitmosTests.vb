Public Class RitmosTests

    ' Energy check of personal rhythm 1 (0.5 s flash every 1 s, 5 NM) on an MCL360XS, white, 5°, at
    ' latitude 43 N with no GPS or Bluetooth load: with 12 peak sun hours "Confirm" verifies it; with 4
    ' it fails, and the popup's next step lowers the intensity to the highest that fits.
    <Fact>
    Public Sub Verificar_EnergiaSuficiente_OAjusteDeIntensidad()
        Dim mensajes As New List(Of String)
        Dim respuestas = Responder(mensajes)
        VentanaPrincipal()
        With f05Configuracion
            .cmbConfProPanelesSolares.SelectedIndex = 0
            .cmbConfProColor.SelectedIndex = 0
            .cmbConfProDivergencia.SelectedIndex = 0
            .nudConfProFpwm.Value = 1
        End With
        f05GPS.chkGpsActivarSincro.Checked = False
        f05Comunicacion.chkComBluetoothActivo.Checked = False
        EnPantalla(VentanaPrincipal.btnRitmos,
                   Sub()
                       With f05Ritmos
                           Esperar(Function() .dgvRitmos.Rows.Count > 6)
                           For c = 1 To 6
                               .dgvRitmos(c, 0).Value = {"Fl 1s", "1.00", "50%", "0.50", "0.50", "0.50"}(c - 1)
                           Next
                           .nudRitmoSeleccionado.Value = 1
                           .nudRitmoAlcanceMillas.Value = 5
                           .nudRitmosLatitud.Value = 43
                           .nudRitmoHorasPico.Value = 12
                           Pulsar(.btnRitmosVerificar)
                           Assert.Equal({mvarCadenaTraduccion(346)}, mensajes)

                           .nudRitmoHorasPico.Value = 4
                           Pulsar(.btnRitmosVerificar)
                           Assert.Equal(mvarCadenaTraduccion(358), .lblPopUpResultado.Text)
                           Assert.Equal(77D, .nudRitmoAlcanceCandelas.Value)
                           Pulsar(.btnPopUp_PasoSiguiente)
                           Assert.Equal(mvarCadenaTraduccion(354), .lblPopUpResultado.Text)
                           Dim ajustada As Decimal = .nudRitmoAlcanceCandelas.Value
                           Assert.True(ajustada < 77)
                           .nudRitmoAlcanceCandelas.Value = ajustada + 1
                           Assert.False(.ProcesoIterativo_AjusteAlcance_FASES(False, False))
                       End With
                   End Sub)
        respuestas.Stop()
    End Sub

End Class
