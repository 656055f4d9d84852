Public Class LecturaTests

    ' The lantern's answer to a read of the block a write frame wrote: same address, result 1, the
    ' same data (what a lantern that stores what it is sent gives back).
    Friend Shared Function RespuestaDeLectura(escritura As Byte()) As Byte()
        Dim r As Byte() = CType(escritura.Clone(), Byte())
        r(0) = 35
        r(5) = COMANDO.LECTURA
        r(6) = SUBCOMANDO_LECTURA.CONFIGURACION
        r(10) = 1
        CalcularCRC16(r, r.Length - 3, True)
        Return r
    End Function

    ' The read request has the probe frame's layout: (0, 0, 0, 1) on an MF09 is the hard-coded
    ' @MF9 probe of ModComunicaciones; the personal rhythms are records 1-6 of 72 bytes from 512.
    <Fact>
    Public Sub SolicitudGeneral_EsLaTramaDeSondeo()
        mvarCabeceraTramaRespuesta = "#MF9"
        Assert.Equal(New Byte() {64, 77, 70, 57, 13, 0, 0, 0, 0, 0, 1, 22, 4}, MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, 0, 1))

        Dim ritmos = MontarGrupoTramas_LecturaDispositivo(SUBCOMANDO_LECTURA.RITMOS_PERSONALES)
        Assert.Equal(6, ritmos.Count)
        Assert.Equal(New Byte() {0, 6, 0, 2, 216, 72}, ritmos(3).Skip(5).Take(6).ToArray())
    End Sub

    ' What "Escribir baliza" and the PRO page write comes back into the same controls when the
    ' lantern answers the reads of "Leer baliza" with the stored bytes.
    <Fact>
    Public Sub Configuracion_EscritaYLeida_VuelveALosControles()
        ' A message box of the program would wait for a click: close it, so the test goes on.
        Dim cierre = AlAbrirse(Of frmMsgbox)(Sub(f) f.Close())
        VentanaPrincipal()
        mvarTipoBaliza = CTE_TIPO_BALIZA_MF09
        mvarCabeceraTramaRespuesta = "#MF9"
        mvarFirmwareBaliza = "1100"
        With f05Fotocelula
            .nudFotoUmbralNoche.Value = 20
            .chkFotoHibernacion.Checked = True
            .dtpFotoHibernacion_FechaIni.Value = New Date(Now.Year, 3, 15)
            .dtpFotoHibernacion_FechaFin.Value = New Date(Now.Year, 10, 1)
            .nudFotoOffsetSeguridad.Value = 30
        End With
        With f05Comunicacion
            .txtComIrdaPass.Text = "123"
            .txtComBluetoothPass.Text = "654321"
            .cmbComPotenciaBluetooth.SelectedIndex = 1
        End With
        f05GPS.nudGpsOffsetSincronismo.Value = 1.5D
        f05GPS.cmbGpsZonasHorarias.SelectedIndex = mvarZonasHorarias.IndexOf("(UTC -03:30)")
        f05Ritmos.nudRitmoSeleccionado.Value = 9
        f05Ritmos.nudPowerAlarmaTemperatura.Value = 55
        f05Informacion.txtInfoNombre.Text = "FARO1"
        With f05Configuracion
            For Each combo In { .cmbConfProPanelesSolares, .cmbConfProColor, .cmbConfProDivergencia, .cmbConfProTipoDestellador, .cmbConfProHwLed}
                combo.SelectedIndex = 0
            Next
            For Each etiqueta In { .lblProOrientacion, .lblProVmpp, .lblProTensionBaliza, .lblProPotenciaLed, .nudProFenvejecimiento}
                etiqueta.Text = "1"
            Next
            .nudProAlarmaBateriaOFF.Value = 11.5D
            .txtProNsBaliza.Text = "AB12"
            .txtProPartNumber.Text = "PN-4711"
            .nudProOffsetLuxes.Value = -5
            .nudConfProFpwm.Value = 12.5D
            .lblProPotenciaSolar.Text = "10.5"
            .chkRotarDisplay.Checked = True
        End With

        ' Io max follows the combos (from the intensity table); it must come back as it was written.
        Dim ioMaxima As String = f05Configuracion.lblIoMaxima.Text
        Dim respuestas = MontarTramaEscrituraDispositivo_BASICA().Concat(MontarTramaEscrituraDispositivo_PRO()).Select(AddressOf RespuestaDeLectura).ToList()
        Inicializar_Controles(False)
        f05Comunicacion.txtComBluetoothPass.Text = ""
        f05Configuracion.chkRotarDisplay.Checked = False
        For Each r In respuestas
            Assert.True(Rellenar_Controles_CONFIGURACION(r), "dirección " & r(9))
        Next
        cierre.Stop()

        Assert.Equal(20D, f05Fotocelula.nudFotoUmbralNoche.Value)
        Assert.True(f05Fotocelula.chkFotoHibernacion.Checked)
        Assert.Equal(New Date(Now.Year, 3, 15), f05Fotocelula.dtpFotoHibernacion_FechaIni.Value.Value)
        Assert.Equal(30D, f05Fotocelula.nudFotoOffsetSeguridad.Value)
        Assert.Equal("123", f05Comunicacion.txtComIrdaPass.Text)
        Assert.Equal("654321", f05Comunicacion.txtComBluetoothPass.Text)
        Assert.Equal(1, f05Comunicacion.cmbComPotenciaBluetooth.SelectedIndex)
        Assert.Equal(1.5D, f05GPS.nudGpsOffsetSincronismo.Value)
        Assert.Equal("(UTC -03:30)", f05GPS.cmbGpsZonasHorarias.Text)
        Assert.Equal(9D, f05Ritmos.nudRitmoSeleccionado.Value)
        Assert.Equal(55D, f05Ritmos.nudPowerAlarmaTemperatura.Value)
        Assert.Equal("FARO1", f05Informacion.txtInfoNombre.Text)
        Assert.Equal(11.5D, f05Configuracion.nudProAlarmaBateriaOFF.Value)
        Assert.Equal("AB12", f05Configuracion.txtProNsBaliza.Text)
        ' The Information page shows the part number read, as it shows the serial number.
        Assert.Equal("PN-4711", f05Informacion.txtInfoPartNumber.Text)
        Assert.Equal(ioMaxima, f05Configuracion.lblIoMaxima.Text)
        Assert.Equal(-5D, f05Configuracion.nudProOffsetLuxes.Value)
        Assert.Equal(12.5D, f05Configuracion.nudConfProFpwm.Value)
        Assert.Equal(10.5, CDbl(CorreccionDecimal(f05Configuracion.lblProPotenciaSolar.Text)))
        Assert.True(f05Configuracion.chkRotarDisplay.Checked)
        Assert.StartsWith(mvarCadenaTraduccion(973), f05Telemandos.lblFechaUltimaConfig.Text)
        Assert.EndsWith(Now.ToString("dd/MM/yyyy"), f05Telemandos.lblFechaUltimaConfig.Text)
    End Sub

    ' A reply at an address no block starts at, or shorter than its block, is not placed; the MF09
    ' log blocks go to the log variables.
    <Fact>
    Public Sub Configuracion_RespuestaSinSitio_DaFalse_YLogsASusVariables()
        mvarTipoBaliza = CTE_TIPO_BALIZA_MF09
        mvarCabeceraTramaRespuesta = "#MF9"
        Dim Respuesta = Function(direccion As Integer, datos As Byte())
                            Return RespuestaDeLectura(MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, datos, direccion))
                        End Function
        Assert.False(Rellenar_Controles_CONFIGURACION(Respuesta(300, {1, 2, 3})))
        Assert.False(Rellenar_Controles_CONFIGURACION(Respuesta(DIRECCION_MF05_MEMORIA_FOTOCELULA_UMBRAL_NOCHE, {1, 2, 3})))

        mvarLecturaIncidencias = {}
        Assert.True(Rellenar_Controles_CONFIGURACION(Respuesta(DIRECCION_MEMORIA_MF09_INCIDENCIAS_TOTALES, {1, 44, 12})))
        Assert.True(Rellenar_Controles_CONFIGURACION(Respuesta(DIRECCION_MEMORIA_MF09_INCIDENCIAS_MIN, Enumerable.Repeat(CByte(7), 80).ToArray())))
        Assert.True(Rellenar_Controles_CONFIGURACION(Respuesta(20180, Enumerable.Repeat(CByte(8), 80).ToArray())))
        Assert.Equal(300, mvarNumIncidenciasTotales)
        Assert.Equal(12, mvarNumIncidenciasActuales)
        Assert.Equal(160, mvarLecturaIncidencias.Length)
        Assert.Equal(8, mvarLecturaIncidencias(80))
    End Sub

    ' Every section the general list, the files and the change marks use has a list of controls
    ' that exist on the pages; only the PRO file's section holds the panel combo, which is how a
    ' main file is told from a PRO file; a section saved to file and loaded back is restored.
    <Fact>
    Public Sub ListasDeControles_PorSeccion_YFicheroDeIdaYVuelta()
        ' A message box of the program would wait for a click: close it, so the test goes on.
        Dim cierre = AlAbrirse(Of frmMsgbox)(Sub(f) f.Close())
        VentanaPrincipal()
        Dim paginas As Form() = {f05Comunicacion, f05Fotocelula, f05GPS, f05Ritmos, f05Configuracion, f05Informacion, f05Telemandos}
        Dim secciones = {"Comunicacion", "Fotocelula", "Ritmos", "Power1", "Power2", "Power3", "GPS", "EstGPSp1", "EstGPSp2",
                         "EstGPSp3", "EstGPSp4", "ConfigPro", "Calculos", "Rtm23", "NomBaliza", "VtblRitmos", "vSist", "Test",
                         "Alarmas_Test", "Alarmas_Info"}
        For Each seccion In secciones
            Dim lista = GetListaControles(seccion)
            Assert.True(lista.Count > 0, seccion)
            For Each nombre In lista.Keys
                Assert.True(paginas.Any(Function(p) p.Controls.Find(nombre, True).Length > 0), seccion & ": " & nombre)
            Next
            Assert.Equal(seccion = "ConfigPro", lista.ContainsKey("cmbConfProPanelesSolares"))
        Next

        f05Fotocelula.nudFotoUmbralNoche.Value = 33
        Dim fichero As String = ""
        RecopilarDatosForm_FILE("Fotocelula", fichero)
        f05Fotocelula.nudFotoUmbralNoche.Value = 1
        Assert.True(Rellenar_Controles(fichero))
        cierre.Stop()
        Assert.Equal(33D, f05Fotocelula.nudFotoUmbralNoche.Value)
    End Sub

End Class
