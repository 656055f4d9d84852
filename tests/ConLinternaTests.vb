Public Class ConLinternaTests
    Implements IDisposable

    ' The lantern stand-in (stubs/Lantern, MF09) on a pseudo-terminal linked as /dev/ttyS_COM<pid>
    ' (the program takes only names with COM), chosen in the refilled port list as a user does.
    Private ReadOnly puerto As String = "/dev/ttyS_COM" & Process.GetCurrentProcess().Id
    Private ReadOnly notas As String = IO.Path.GetTempFileName()
    Private ReadOnly socat As Process
    Private ReadOnly v As frmMain = VentanaMostrada()

    Public Sub New()
        socat = ArrancarLinterna("9", puerto, notas)
        mvarTipoBaliza = CTE_TIPO_BALIZA_MF09
        mvarCabeceraTramaRespuesta = "#MF9"
        RellenarComboComs_V2(v.cmbListaPuertos)
        v.cmbListaPuertos.Text = puerto
    End Sub

    ' A close that went ahead has disposed the window (and the port with it): then only the
    ' stand-in is stopped.
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not v.IsDisposed Then DesconectarCom()
        PararLinterna(socat)
        IO.File.Delete(notas)
        If v.IsDisposed Then Return
        RellenarComboComs_V2(v.cmbListaPuertos)
        v.Hide()
    End Sub

    ' "Refrescar estado" fills the status summary from the lantern's status reply (photocell
    ' waiting for darkness, GPS, Bluetooth and IrDA off, 12.6 V), then says so.
    <Fact>
    Public Sub RefrescarEstado_RellenaElResumen()
        Dim avisos As New List(Of String)
        Using AlAbrirse(Of frmMsgbox)(Sub(f)
                                                                 avisos.Add(f.lblCuerpo.Text)
                                                                 f.Close()
                                                             End Sub)
            v.btnRefrescarEstado.PerformClick()
        End Using
        Assert.Equal({mvarCadenaTraduccion(446)}, avisos)
        Assert.Equal(mvarCadenaTraduccion(369), v.txtMainModoFotocelula.Text)
        Assert.Equal(mvarCadenaTraduccion(282), v.txtMainGpsActivo.Text)
        Assert.Equal(mvarCadenaTraduccion(282), v.txtMainBluetoothActivado.Text)
        Assert.Equal(mvarCadenaTraduccion(282), v.txtMainIrdaActivado.Text)
        Assert.Equal(12.6.ToString("0.00") & " V", v.txtMainVbat.Text)

        ' A status reply cut short before the alarm bytes (each missing field gives message 545)
        ' reports no alarm.
        Dim respuestas = Responder(avisos)
        Rellenar_Controles_ESTADO(New Byte(63) {})
        respuestas.Stop()
        Assert.Equal(mvarCadenaTraduccion(cFrase_Alarmas) & ": 0" & vbCrLf, f05Telemandos.txtTelemandosAlarmas.Text)
    End Sub

    ' Closing the window with the port open asks first; "No" keeps the window and the port open.
    <Fact>
    Public Sub Cerrar_ConPuertoAbierto_PreguntaYNoLoDeja()
        Assert.True(ConectarCom())
        Dim pregunta As String = Nothing
        Using AlAbrirse(Of frmMsgbox)(Sub(f)
                                                                 pregunta = f.lblCuerpo.Text
                                                                 f.btnNo.PerformClick()
                                                             End Sub)
            v.btnCerrar2.PerformClick()
        End Using
        Assert.Equal(mvarCadenaTraduccion(413), pregunta)
        Assert.True(v.comActivo.IsOpen)
        Assert.False(v.IsDisposed)
    End Sub

    ' With the trace console open, a frame sent and the lantern's reply appear in it.
    <Fact>
    Public Sub Consola_MuestraLaTramaEnviadaYLaRecibida()
        Pulsar(f05Configuracion.btnShowConsola)
        Dim trama = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.ESTADO_EXTRAS, 0, 0)
        Dim respuesta = EnviarTrama_EsperarRespuesta(trama, "")
        Dim lineas = elnevo.My.MyProject.Forms.frmConsola.rtbConsola.Lines
        elnevo.My.MyProject.Forms.frmConsola.Close()
        Assert.Contains(lineas, Function(l) l.StartsWith("TX #") AndAlso l.EndsWith(":  " & String.Join(" ", trama)))
        Assert.Contains(lineas, Function(l) l.StartsWith("RX #") AndAlso l.EndsWith(":  " & String.Join(", ", respuesta)))
    End Sub

End Class
