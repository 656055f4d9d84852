''' <summary>
''' Two xUnit tests drive the rhythms page as a user would. They set the pages' controls, click
''' buttons through Pulsar, and let a Responder timer note and answer each message box or file
''' dialog. Each test opens the page with EnPantalla and waits until the rhythms grid has more than
''' six rows before touching it. The second test points the personal-rhythms backup path at a temp
''' file, then restores that path and deletes both files in Finally.
''' </summary>
Public Class RitmosTests

    ' Energy check of personal rhythm 1 (0.5 s flash every 1 s, 5 NM) on an MCL360XS, white, 5°, at
    ' latitude 43 N with no GPS or Bluetooth load: with 12 peak sun hours "Confirm" verifies it; with 4
    ' it fails, and the popup's next step lowers the intensity to the highest that fits.
    <Fact>
    Public Sub Verificar_EnergiaSuficiente_OAjusteDeIntensidad()
        Dim mensajes As New List(Of String)
        ' The timer must be running before the first click, because message boxes raised by
        ' Verificar are only noted and answered on its ticks.
        Dim respuestas = Responder(mensajes)
        ' The call builds the main window's default instance, so the pages set below exist.
        VentanaPrincipal()
        With f05Configuracion
            .cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF08.MCL360XS
            .cmbConfProColor.SelectedIndex = COLOR_DESTELLADOR.BLANCO
            .cmbConfProDivergencia.SelectedIndex = 0
            .nudConfProFpwm.Value = 1
        End With
        f05GPS.chkGpsActivarSincro.Checked = False
        f05Comunicacion.chkComBluetoothActivo.Checked = False
        EnPantalla(VentanaPrincipal.btnRitmos,
                   Sub()
                       With f05Ritmos
                           ' The grid rows are filled after the page is shown, so the test waits
                           ' for them before writing row 0.
                           Esperar(Function() .dgvRitmos.Rows.Count > 6)
                           For c = 1 To 6
                               ' Column c takes item c-1, so column 1 gets "Fl 1s" and column 6
                               ' gets "0.50"; column 0 is left as it was.
                               .dgvRitmos(c, 0).Value = {"Fl 1s", "1.00", "50%", "0.50", "0.50", "0.50"}(c - 1)
                           Next
                           .nudRitmoSeleccionado.Value = 1
                           .nudRitmoAlcanceMillas.Value = 5
                           .nudRitmosLatitud.Value = 43
                           .nudRitmoHorasPico.Value = 12
                           Pulsar(.btnRitmosVerificar)
                           ' Comparing the whole list also checks that the text 346 is the only
                           ' message box shown.
                           Assert.Equal({mvarCadenaTraduccion(346)}, mensajes)

                           .nudRitmoHorasPico.Value = 4
                           Pulsar(.btnRitmosVerificar)
                           Assert.Equal(mvarCadenaTraduccion(358), .lblPopUpResultado.Text)
                           ' Before the next step, the intensity is still 77, the value in force
                           ' when the check failed.
                           Assert.Equal(77D, .nudRitmoAlcanceCandelas.Value)
                           Pulsar(.btnPopUp_PasoSiguiente)
                           Assert.Equal(mvarCadenaTraduccion(354), .lblPopUpResultado.Text)
                           Dim ajustada As Decimal = .nudRitmoAlcanceCandelas.Value
                           Assert.True(ajustada < 77)
                           ' One candela above the adjusted value, the iterative check must fail,
                           ' so the adjusted value is the highest that fits.
                           .nudRitmoAlcanceCandelas.Value = ajustada + 1
                           Assert.False(.ProcesoIterativo_AjusteAlcance_FASES(False, False))
                       End With
                   End Sub)
        respuestas.Stop()
    End Sub

    ' The personal rhythm editor refuses a time that is not a multiple of 0.05 s and keeps the one
    ' that is; the rows saved to a file and opened again come back the same.
    <Fact>
    Public Sub EditorPersonales_MultiplosDe005_YFicheroDeIdaYVuelta()
        Dim mensajes As New List(Of String)
        ' The process id keeps the temp file name apart between runs.
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "ritmostests" & Process.GetCurrentProcess().Id & ".rtm")
        Dim respuestas = Responder(mensajes, fichero)
        Dim personales As String = mvarRutaRitmosPersonales
        ' The backup goes beside the temp file, so the saved personal rhythms file is left
        ' untouched.
        mvarRutaRitmosPersonales = fichero & ".respaldo"
        Try
            EnPantalla(VentanaPrincipal.btnRitmos,
                       Sub()
                           With f05Ritmos
                               Esperar(Function() .dgvRitmos.Rows.Count > 6)
                               Pulsar(.btnRitmosPersonalesEdicion)
                               Dim editor = .dgvRitmosPersonalesEdicion
                               For Each tiempo In {"0.4", "0.33"}
                                   editor.CurrentCell = editor(5, 0)
                                   editor.BeginEdit(True)
                                   editor.EditingControl.Text = tiempo
                                   editor.EndEdit()
                               Next
                               ' "0.4" was kept and shown as "0.40"; "0.33" was refused with
                               ' message 519 and did not replace it.
                               Assert.Equal("0.40", editor(5, 0).Value)
                               Assert.Equal({mvarCadenaTraduccion(519)}, mensajes)

                               For r = 0 To 5
                                   editor(1, r).Value = "Mio " & r
                               Next
                               ' This is a snapshot of six rows by 29 columns as strings; "" &
                               ' Value turns an empty cell into "".
                               Dim filas = Enumerable.Range(0, 6).Select(Function(r) Enumerable.Range(0, 29).Select(Function(c) "" & editor(c, r).Value).ToArray()).ToList()
                               Pulsar(.btnRitmosRitmosPersonalesGuardarEnFichero)
                               Assert.Contains(mvarCadenaTraduccion(482), mensajes)
                               ' The save writes the backup file too: without it only the chosen file brings the rows back.
                               IO.File.Delete(mvarRutaRitmosPersonales)
                               ' These cells are changed so that only a real reload can bring back
                               ' the saved values.
                               .dgvRitmos(1, 0).Value = "Otro"
                               .dgvRitmos(5, 2).Value = "9.00"
                               Pulsar(.btnRitmosRitmosPersonalesAbrirDeFichero)
                               ' The open ends when row 0 shows the saved name.
                               Esperar(Function() CStr(.dgvRitmos(1, 0).Value) = "Mio 0")
                               For r = 0 To 5
                                   Assert.Equal(filas(r), Enumerable.Range(0, 29).Select(Function(c) "" & .dgvRitmos(c, r).Value).ToArray())
                               Next
                           End With
                       End Sub)
        Finally
            respuestas.Stop()
            mvarRutaRitmosPersonales = personales
            IO.File.Delete(fichero)
            IO.File.Delete(fichero & ".respaldo")
        End Try
    End Sub

End Class
