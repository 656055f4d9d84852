Public Class ConfiguracionProTests

    ' On the MCL360XS, changing colour and then divergence on the PRO page sets Io max from the
    ' shipped MF08 intensity table (white 5°: 130 cd, red 5°: 52 cd, red 8°: 32 cd), and the PRO
    ' write frame carries panel, colour and divergence with that Io max (high byte first).
    <Fact>
    Public Sub ColorYDivergencia_DanIoMaximaDeLaTabla_YLaTramaProLaLleva()
        VentanaPrincipal()
        With f05Configuracion
            .cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF08.MCL360XS
            .cmbConfProColor.SelectedIndex = COLOR_DESTELLADOR.BLANCO
            .cmbConfProDivergencia.SelectedIndex = 0
            Assert.Equal("130", .lblIoMaxima.Text)
            .cmbConfProColor.SelectedIndex = COLOR_DESTELLADOR.ROJO
            Assert.Equal("52", .lblIoMaxima.Text)
            .cmbConfProDivergencia.SelectedItem = "8"
            Assert.Equal("32", .lblIoMaxima.Text)
        End With
        Assert.Equal(New Byte() {1, 1, 0, 0, 0, 91, 0, 2, 1, 0, 32}, MontarTramaEscrituraDispositivo_PRO()(0).Skip(5).Take(11).ToArray())
    End Sub

    ' The incident log report of an MF09 in service for 40,000,000 s (463 days), 60 % of them by
    ' day, gives the service time in days and the day share.
    <Fact>
    Public Sub InformeDelLog_TiempoDeServicioYPorcentajeDia()
        VentanaPrincipal()
        mvarLecturaLog = New Byte(70) {}
        BitConverter.GetBytes(40000000).CopyTo(mvarLecturaLog, 0)
        BitConverter.GetBytes(24000000).CopyTo(mvarLecturaLog, 4)
        mvarLecturaIncidencias = {}
        mvarNumIncidenciasTotales = 0
        mvarNumIncidenciasActuales = 0
        Using AlAbrirse(Of Form)(Sub(f) If TypeOf f Is frmLog OrElse TypeOf f Is frmMsgbox Then f.Close())
            f05Configuracion.Montar_Fichero_Log()
        End Using
        Assert.Contains("Días en servicio: " & ((40000000 \ 60) / 1440).ToString("0.##") & vbCrLf, mvarResultadoLog)
        Assert.Contains("Porcentaje día: 60" & vbCrLf, mvarResultadoLog)
    End Sub

    ' "Write file" saves the PRO page to the file chosen in the dialog and "Read file" puts the same
    ' values back. (Divergence 5°: the panel line, read after it, selects the table's first divergence.)
    <Fact>
    Public Sub FicheroPro_GuardadoYLeido_MismosValores()
        Dim mensajes As New List(Of String)
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "configuracionprotests" & Process.GetCurrentProcess().Id & ".mf9_pro")
        Dim respuestas = Responder(mensajes, fichero)
        VentanaPrincipal()
        mvarCabeceraTramaRespuesta = "#MF9"
        Try
            With f05Configuracion
                .cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF08.MCL360XS
                .cmbConfProColor.SelectedIndex = COLOR_DESTELLADOR.VERDE
                .cmbConfProDivergencia.SelectedItem = "5"
                .nudProAlarmaBateriaOFF.Value = 11.5D
                .nudConfProFpwm.Value = 12.5D
                .txtProNsBaliza.Text = "AB12"
                Pulsar(.btnEscribirFicheroPro)
                .cmbConfProColor.SelectedIndex = COLOR_DESTELLADOR.BLANCO
                .cmbConfProDivergencia.SelectedItem = "8"
                .nudProAlarmaBateriaOFF.Value = 10
                .nudConfProFpwm.Value = 1
                .txtProNsBaliza.Text = ""
                Pulsar(.btnLeerFicheroPro)
                Assert.Equal({mvarCadenaTraduccion(414), mvarCadenaTraduccion(416)}, mensajes)
                Assert.Equal(COLOR_DESTELLADOR.VERDE, CType(.cmbConfProColor.SelectedIndex, COLOR_DESTELLADOR))
                Assert.Equal("5", .cmbConfProDivergencia.Text)
                Assert.Equal("104", .lblIoMaxima.Text)
                Assert.Equal(11.5D, .nudProAlarmaBateriaOFF.Value)
                Assert.Equal(12.5D, .nudConfProFpwm.Value)
                Assert.Equal("AB12", .txtProNsBaliza.Text)
            End With
        Finally
            respuestas.Stop()
            IO.File.Delete(fichero)
        End Try
    End Sub

End Class
