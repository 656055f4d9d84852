Public Class PaginasTests

    ' "Escribir baliza" sends what the Fotocélula and GPS pages hold in the basic settings frame
    ' (write command 1/0, data from address 96 at byte 11).
    <Fact>
    Public Sub TramaBasica_LlevaLosValoresDeFotocelulaYGps()
        ' A message box of the program would wait for a click: close it, so the test fails instead.
        Dim cierre = AlAbrirse(Of frmMsgbox)(Sub(f) f.Close())

        ' The program starts for MF09 unless TIPO= says otherwise (frmMain.New).
        mvarTipoBaliza = CTE_TIPO_BALIZA_MF09
        f05Ritmos.Inicializar_Formulario()
        f05Fotocelula.Inicializar_Formulario()
        f05GPS.Inicializar_Formulario()
        f05Comunicacion.txtComIrdaPass.Text = "0"
        With f05Fotocelula
            .nudFotoUmbralNoche.Value = 20
            .nudFotoUmbralDia.Value = 40
            .nudFotoRetardoFotocelula.Value = 3
            .chkFotoHibernacion.Checked = True
            .dtpFotoHibernacion_FechaIni.Value = New Date(2026, 3, 15)
            .dtpFotoHibernacion_FechaFin.Value = New Date(2026, 10, 1)
            .chkFotoRelojAstronomico.Checked = True
            .nudFotoOffsetSeguridad.Value = 30
        End With
        With f05GPS
            .chkGpsActivarSincro.Checked = True
            .nudGpsOffsetSincronismo.Value = 1.5D
            .cmbGpsZonasHorarias.SelectedIndex = mvarZonasHorarias.IndexOf("(UTC -03:30)")
            .nudGpsHorarioVeranoMesIni.Value = 3
            .nudGpsHorarioVeranoMesFin.Value = 10
        End With

        Dim tramas = MontarTramaEscrituraDispositivo_BASICA()
        cierre.Stop()

        Dim t = tramas.Single(Function(x) x(5) = COMANDO.ESCRITURA AndAlso x(6) = SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA AndAlso x(9) = 96)
        ' Thresholds, delay, hibernation on with 15/03 to 01/10 (month, day), astronomical clock, offset.
        Assert.Equal(New Byte() {20, 40, 3, 1, 3, 15, 10, 1, 1, 30}, t.Skip(11).Take(10).ToArray())
        ' GPS from address 111: sync on, 1.5 in tenths, UTC -03:30 as hour + 12 and minutes, summer months.
        Assert.Equal(New Byte() {1, 15, 9, 30, 3, 10}, t.Skip(26).Take(6).ToArray())
    End Sub

End Class
