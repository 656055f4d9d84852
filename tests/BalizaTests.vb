Imports System.IO

' Jobs that talk to a lantern: the lantern stand-in of stubs/Lantern answers on a pseudo-terminal, as
' stubs/Lantern/start.sh starts it (tests/run.sh preloads stubs/ptyfix so that Mono opens it as a port).
Public Class BalizaTests
    Implements IDisposable

    Private ReadOnly puerto As String = "/dev/ttyS_TBCOM" & Process.GetCurrentProcess().Id
    Private ReadOnly carpeta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "balizatests" & Process.GetCurrentProcess().Id)).FullName
    Private ReadOnly notas As String = Path.Combine(carpeta, "notas.log")
    Private socat As Process

    ' Starts the stand-in playing model 7, 8 or 9 and chooses its port in the port list.
    Private Sub Conectar(modelo As String)
        socat = ArrancarLinterna(modelo, puerto, notas)
        RellenarComboComs_V2(VentanaPrincipal.cmbListaPuertos)
        VentanaPrincipal.cmbListaPuertos.SelectedItem = puerto
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DesconectarCom()
        PararLinterna(socat)
        Directory.Delete(carpeta, True)
    End Sub

    ' Each remote-command button sends command 2 with its subcommand and data count (as the lantern
    ' notes them), and shows the lantern's acceptance.
    <Fact>
    Public Sub Telemandos_CadaBotonEnviaSuOrdenYMuestraLaRespuesta()
        Conectar("9")
        Dim mensajes As New List(Of String)
        Dim respuestas = Responder(mensajes)
        With f05Telemandos
            Dim ordenes As New Dictionary(Of Control, Integer()) From {
                { .btnTelemandoReset, {1, 0}}, { .btnTelemandoFotocelula, {5, 0}}, { .btnTelemandoForzarEncendido, {3, 0}},
                { .btnTelemandoForzarApagado, {4, 0}}, { .btnTeleTestOpticoConfig, {2, 1}}, { .btnTeleTestOpticoPorcentaje, {8, 1}},
                { .btnPruebaRitmos, {10, 2}}, { .btnTelemandoTempoVerboso, {14, 0}}}
            For Each orden In ordenes
                mensajes.Clear()
                Pulsar(orden.Key)
                Assert.Equal("Comando 2/" & orden.Value(0) & " direccion 0 cuenta " & orden.Value(1), File.ReadAllLines(notas).Last(Function(l) l.StartsWith("Comando 2/")))
                Assert.Equal({mvarCadenaTraduccion(520)}, mensajes)
            Next
        End With
        respuestas.Stop()
    End Sub

    ' The program starts for MF09 (window on screen); an MF08 lantern answers WHO but not the MF09
    ' frames. Its answer to the MF08 probe switches the program to MF08, which then reads the lantern.
    <Fact>
    Public Sub OtroModelo_SuRespuestaAlSondeoDaElModelo()
        Conectar("8")
        Dim mensajes As New List(Of String)
        Dim respuestas = Responder(mensajes)
        Dim personales As String = mvarRutaRitmosPersonalesAux
        mvarRutaRitmosPersonalesAux = carpeta & "\TablasRitmos\rtmP.rtm"
        Directory.CreateDirectory(Path.Combine(carpeta, "TablasRitmos_MF08"))
        PRIMER_INTENTO_DE_CONEXION = True
        Try
            EnPantalla(VentanaPrincipal.btnLeerBaliza, Sub()
                                                           Assert.Equal(CTE_TIPO_BALIZA_MF08, mvarTipoBaliza)
                                                           Assert.Equal("#MF8", mvarCabeceraTramaRespuesta)
                                                           Assert.Equal({"LED_A"}, f05Configuracion.lstHwLed)
                                                           Assert.Contains(mvarCadenaTraduccion(CTE_CADENA.MENSAJE_LECTURA_CORRECTA) & vbNewLine & vbNewLine & mvarCadenaTraduccion(CTE_CADENA.MENSAJE_LECTURA_RITMOS_CORRECTA), mensajes)
                                                       End Sub)
        Finally
            respuestas.Stop()
            mvarRutaRitmosPersonalesAux = personales
            mvarTipoBaliza = CTE_TIPO_BALIZA_MF09
            VentanaPrincipal.Cargar_Parametros_Segun_TipoBaliza()
        End Try
    End Sub

    ' Personal rhythms typed in the editor, written to the lantern and read back, give the same rows
    ' (the Ritmos page on screen runs both on its own thread and hands them to the window).
    <Fact>
    Public Sub RitmosPersonales_EscritosYLeidos_MismasFilas()
        Conectar("9")
        Dim mensajes As New List(Of String)
        Dim respuestas = Responder(mensajes)
        Dim personales As String = mvarRutaRitmosPersonales
        mvarRutaRitmosPersonales = Path.Combine(carpeta, "rtmP.rtm")
        Dim filas = Enumerable.Range(1, 6).Select(Function(n) {CStr(n), "Ritmo " & n, "4.00", n * 10 & "%", FormatNumber(n * 0.25, 2),
                                                              FormatNumber(n * 0.25, 2), FormatNumber(4 - n * 0.25, 2)}.Concat(Enumerable.Repeat("", 22)).ToArray()).ToList()
        Try
            EnPantalla(VentanaPrincipal.btnRitmos,
                       Sub()
                           With f05Ritmos
                               Pulsar(.btnRitmosPersonalesEdicion)
                               For r = 0 To 5
                                   For c = 0 To 28
                                       .dgvRitmosPersonalesEdicion(c, r).Value = filas(r)(c)
                                   Next
                               Next
                               Pulsar(.btnRitmosRitimosPersonalesEscribirEnDispositivo)
                               Esperar(Function() mensajes.Contains(mvarCadenaTraduccion(461)))
                               .dgvRitmosPersonalesEdicion(1, 0).Value = "Otro"
                               .dgvRitmosPersonalesEdicion(5, 3).Value = "9.00"
                               Pulsar(.btnRitmosRitmosPersonalesLeerDeDispositivo)
                               Esperar(Function() File.ReadAllText(notas).Contains("Comando 0/6 direccion 872"))
                               For r = 0 To 5
                                   Assert.Equal(filas(r), Enumerable.Range(0, 29).Select(Function(c) CStr(.dgvRitmos(c, r).Value)).ToArray())
                               Next
                           End With
                       End Sub)
        Finally
            respuestas.Stop()
            mvarRutaRitmosPersonales = personales
        End Try
    End Sub

End Class
