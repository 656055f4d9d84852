' Refreshes the device's extra status, routes validated reply frames to the routines that fill the
' form, receives serial and Bluetooth data, and checks that a connected device reports an accepted
' type and version. Incoming bytes pass through comActivo_DataReceived. While a Bluetooth link is
' being set up, that handler collects text until a "#" arrives. Otherwise it appends raw bytes to
' mvarDatosRecibidosCOM. Under Mono, SondearPuerto_Mono calls the same handler from a polling
' thread. EnviarTrama_WHO asks the device to identify itself and falls back to a status read, then
' judges the result with RevisarFw_Numeric, VersionValidaSoftware and VersionValidaFirmware.
' Form-level flags link these steps: mvarEstableciendoConexionBT, mvarConectadoxBT and
' mvarEsFwSinWho.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.Text
Imports elnevo.ModConstantes
Imports System.IO.Ports
Imports System.Threading
Imports elnevo.ModControles
Imports elnevo.ModSettings
Imports elnevo.ModComunicaciones
Imports elnevo.ModBluetooth
Imports elnevo.ModMsgBox
Imports Syncfusion.WinForms.ListView

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Controles escritos por el usuario"

#Region "Estado"
    ''' <summary>
    ''' Clears the six status fields first, so a failed request leaves them empty rather than
    ''' showing old values. Buttons are disabled for the whole exchange.
    ''' </summary>
    Private Sub BtnRefrescarEstado_Click(sender As Object, e As EventArgs) Handles btnRefrescarEstado.Click
        Try
            Call HabilitarBotones(False)
            Me.Cursor = Cursors.WaitCursor
            txtMainModoFotocelula.Text = ""
            txtMainGpsActivo.Text = ""
            txtMainBluetoothActivado.Text = ""
            txtMainIrdaActivado.Text = ""
            txtMainVbat.Text = ""
            picMainColor.Text = ""
            ' Requests the ESTADO_EXTRAS block with the arguments 2000 and 2 as they stand. A True
            ' result only shows translated message 446.
            If SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.ESTADO_EXTRAS, 2000, 2) = True Then
                Call MsgBoxOni(mvarCadenaTraduccion(446), MsgBoxStyle.Information)
            End If
            ' The Bluetooth checkbox is shown only when the selected port name contains "COM".
            ' Nothing in this method hides it again.
            If InStr(cmbListaPuertos.SelectedItem, "COM") > 0 Then
                chkMainBluetooth.Visible = True
                If MySettings.paInt = "xyz" Then
                    chkMainBluetooth.Visible = True
                End If
            End If
            ' Normal and exception paths both re-enable the buttons, close the port and restore
            ' the cursor, so an error never leaves the form locked.
            Call HabilitarBotones(True)
            Call DesconectarCom()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call HabilitarBotones(True)
            Call DesconectarCom()
            Call MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the frame is Nothing, holds more than one reply header, has a status byte
    ''' other than 1, or throws. A CONFIGURACION reply returns its filler's result. Every other
    ''' accepted frame returns True, even when no case matches.
    ''' </summary>
    Public Function Procesar_Trama_Respuesta(TramaIn() As Byte) As Boolean
        Try
            If IsNothing(TramaIn) Then Return False
            ' Decodes as ASCII and removes null characters, so zero padding does not affect the
            ' header count or the message text.
            Dim CadenaIn As String = System.Text.Encoding.ASCII.GetString(TramaIn).Replace(vbNullChar, "")
            ' One header at the start splits into two pieces: the empty text before it and the
            ' rest. Two concatenated replies give three pieces and are rejected with message 694.
            If Split(CadenaIn, mvarCabeceraTramaRespuesta).Length > 2 Then
                Call MsgBoxOni(mvarCadenaTraduccion(694) & ": " & CadenaIn, MsgBoxStyle.Information)
                Return False
            End If
            ' Byte 5 is the command and byte 6 the subcommand. A frame shorter than 11 bytes
            ' throws at the index, is reported, and gives False.
            Dim Tipo As Byte = TramaIn(5)
            Dim SubTipo As Byte = TramaIn(6)

            ' A status byte of 1 marks an accepted reply. Any other value clears mvarEsFwSinWho,
            ' so the next EnviarTrama_WHO does not take its early True return.
            If TramaIn(10) = &H1S Then
                Select Case Tipo
                    Case COMANDO.LECTURA
                        Select Case SubTipo
                            Case SUBCOMANDO_LECTURA.CONFIGURACION
                                Return Rellenar_Controles_CONFIGURACION(TramaIn)
                            Case SUBCOMANDO_LECTURA.ESTADO
                                Call Rellenar_Controles_ESTADO(TramaIn)
                            Case SUBCOMANDO_LECTURA.ESTADO_EXTRAS
                                Call Rellenar_Controles_ESTADO_EXTRAS(TramaIn)
                            Case SUBCOMANDO_LECTURA.ALARMAS
                                Call Rellenar_Controles_ALARMAS(TramaIn)
                            Case SUBCOMANDO_LECTURA.POSICION_GPS
                                Call Rellenar_Controles_GPS(TramaIn)
                            Case SUBCOMANDO_LECTURA.PARAM_TEST
                                Call Rellenar_Controles_TEST(TramaIn)
                            ' Personal rhythms and standard rhythms share the same completion
                            ' routine.
                            Case SUBCOMANDO_LECTURA.RITMOS_PERSONALES
                                Call Completar_FicheroVirtual_Ritmos(TramaIn)
                            Case SUBCOMANDO_LECTURA.RITMOS
                                Call Completar_FicheroVirtual_Ritmos(TramaIn)
                            Case SUBCOMANDO_LECTURA.VERSION_TABLA_RITMOS
                                Call Completar_FicheroVirtual_Ritmos_versionTabla(TramaIn)
                        End Select
                    ' Write and TELEMADOS acknowledgements take no action here but still return
                    ' True at the end.
                    Case COMANDO.ESCRITURA
                        Select Case SubTipo
                            Case SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA
                            Case SUBCOMANDO_ESCRITURA.CONFIGURACION_PRO
                        End Select
                    Case COMANDO.TELEMADOS
                End Select
                Return True
            Else
                mvarEsFwSinWho = False
                Call MsgBoxOni(mvarCadenaTraduccion(832), MsgBoxStyle.Exclamation, , , Me)
                Return False
            End If

        Catch ex As Exception
            Call MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
#End Region

#Region "Bluetooth"

    ''' <summary>
    ''' Runs whenever data arrives. It also runs from the Mono polling thread with e as Nothing,
    ''' which is safe because e is never read. Its mode is chosen by mvarEstableciendoConexionBT.
    ''' </summary>
    Private Sub comActivo_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles comActivo.DataReceived
        Dim CadenaIn As String = ""
        Try
            ' Connection setup mode: text is read, appended and then given 200 ms for more to
            ' arrive. Once the collected text contains "#", the flag is cleared and later events
            ' go to the binary branch.
            If mvarEstableciendoConexionBT Then
                comActivo.ReadTimeout = 200
                CadenaIn = comActivo.ReadExisting()
                Console.WriteLine("**")
                Console.Write(CadenaIn)
                If IsNothing(CadenaIn) = False Then
                    If CadenaIn.Length > 0 Then
                        ' mvarLastTramaRecibida is never cleared here, so text from successive
                        ' events keeps growing until it is reset by other code.
                        mvarLastTramaRecibida = mvarLastTramaRecibida & CadenaIn
                        Mi_Sleep(200)
                        If IsNothing(mvarLastTramaRecibida) = False Then
                            If mvarLastTramaRecibida.Length > 0 Then
                                If mvarLastTramaRecibida.Contains("#") Then
                                    mvarEstableciendoConexionBT = False
                                End If
                            End If
                        End If

                    End If
                End If
            Else
                Dim DatosRecibidos() As Byte
                Dim bytes As Integer = comActivo.BytesToRead
                ' With zero bytes waiting, this creates an empty array, Read copies nothing, and
                ' the buffer is unchanged.
                ReDim DatosRecibidos(bytes - 1)
                comActivo.Read(DatosRecibidos, 0, bytes)

                If mvarDatosRecibidosCOM Is Nothing Then mvarDatosRecibidosCOM = New Byte() {}
                ' Concat builds a new array on each event, so the shared buffer grows by exactly
                ' the bytes just read.
                mvarDatosRecibidosCOM = mvarDatosRecibidosCOM.Concat(DatosRecibidos).ToArray()

                ' Only the chunk from this event is searched for module notices, not the whole
                ' buffer.
                If mvarConectadoxBT Then
                    'El usuario ha seleccionado modo Bluetooth.
                    Dim CadenaAscii As String = System.Text.Encoding.ASCII.GetString(DatosRecibidos)
                    If InStr(CadenaAscii, "+DISCONNECT") Then
                        'Se ha desconectado el dispositivo. apagado, reset, fuera de rango...
                        Inicializar_BotonBlueTooth()
                        ' This runs off the UI thread, so the message box is queued with
                        ' BeginInvoke. Inicializar_BotonBlueTooth marshals itself.
                        BeginInvoke(New MethodInvoker(Sub() MsgBoxOni(mvarCadenaTraduccion(849), MsgBoxStyle.Exclamation)))
                    ElseIf InStr(CadenaAscii, "+JDY-25M-START") > 0 Then
                        'se ha reseteado el dispositivo. Hay que indicárselo al usuario
                        If Not mvarResetRealizadoPorCodigo Then
                            ' A module restart is reported only when mvarResetRealizadoPorCodigo
                            ' is False. The flag is cleared after every start notice, so it
                            ' silences just one restart.
                            BeginInvoke(New MethodInvoker(Sub() MsgBoxOni(mvarCadenaTraduccion(850), MsgBoxStyle.Exclamation)))
                        End If
                        mvarResetRealizadoPorCodigo = False
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors are only written to the console. In the binary branch CadenaIn is still
            ' empty.
            Console.WriteLine("Error:" & ex.Message & "CadenaIn: " & CadenaIn)
        End Try
    End Sub

    ''' <summary>
    ''' Mono never raises SerialPort.DataReceived, and comActivo_DataReceived is the program's only
    ''' way to receive. Under Mono, ConectarCom starts this once: a background thread that calls the
    ''' handler whenever bytes are waiting on the open port.
    ''' </summary>
    Public Sub SondearPuerto_Mono()
        ' Makes the method idempotent: a second call never starts a second polling thread.
        If mvarHiloSondeoMono IsNot Nothing Then Exit Sub
        mvarHiloSondeoMono = New Thread(Sub()
                                            Do
                                                Try
                                                    ' Closed ports are skipped. Exceptions are swallowed
                                                    ' so a single failed read does not end the loop.
                                                    If comActivo.IsOpen AndAlso comActivo.BytesToRead > 0 Then comActivo_DataReceived(comActivo, Nothing)
                                                Catch ex As Exception
                                                End Try
                                                ' Polls every 10 ms. IsBackground lets the process
                                                ' exit while the loop is still running.
                                                Thread.Sleep(10)
                                            Loop
                                        End Sub) With {.IsBackground = True}
        mvarHiloSondeoMono.Start()
    End Sub
    ''' <summary>
    ''' Set once and never cleared here, so the poller lasts for the life of the form.
    ''' </summary>
    Private mvarHiloSondeoMono As Thread

    ''' <summary>
    ''' Applies the user mode, hides the three backup and erase buttons, and adapts the layout to
    ''' display scaling. Any error is ignored, so the form still opens.
    ''' </summary>
    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try

            If MySettings.TipoUsuario = MODO_USUARIO.TELSAREX Then
                mvarModoUsuario = MODO_USUARIO.TELSAREX
                Call Habilitar_Configuracion_PRO()
            End If
            f05Telemandos.btnTelemandoBorrarMemoriaDispositivo.Visible = False
            f05Telemandos.btnTelemandoCrearRespaldo.Visible = False
            f05Telemandos.btnTelemandoRecuperarRespaldo.Visible = False

            If InStr(cmbListaPuertos.SelectedItem, "COM") > 0 Then
                chkMainBluetooth.Visible = True
                If MySettings.paInt = "xyz" Then
                    chkMainBluetooth.Visible = True
                End If
            End If
            ' For a scale above 1, the form is moved to the top-left edge and its height is capped
            ' to the working area. The panel's scroll minimum is the panel size times the scale,
            ' so 800x600 at 1.25 becomes 1000x750.
            If mvarEscalaDPI > 1 Then
                Me.Location = New Point(-15, 0)
                Dim pantallaPrincipal As Screen = Screen.PrimaryScreen
                If Me.Height > pantallaPrincipal.WorkingArea.Height Then Me.Height = pantallaPrincipal.WorkingArea.Height
                Me.pnlContenedorFormularios.AutoScroll = True
                Me.pnlContenedorFormularios.AutoScrollMinSize = New Point(pnlContenedorFormularios.Size.Width * mvarEscalaDPI, pnlContenedorFormularios.Size.Height * mvarEscalaDPI)
                Me.pnlContenedorFormularios.VerticalScroll.Visible = True
                Me.pnlContenedorFormularios.HorizontalScroll.Visible = True
                ' Message 885 has "125" replaced by the real percentage, so a scale of 1.5 shows
                ' 150.
                Call MsgBox(mvarCadenaTraduccion(885).Replace("125", mvarEscalaDPI * 100), MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tag "START" means not connected. If devices are already listed, the grid is shown again
    ''' instead of starting a new search.
    ''' </summary>
    Private Sub btnConBTConectar_Click(sender As Object, e As EventArgs) Handles btnBTConectarMain.Click
        pnlPuerto.Enabled = True
        If btnBTConectarMain.Tag = "START" Then
            Call ActualizarColumnasGridBluetooth()
            If dgvDispBT.Rows.Count = 0 Then
                Call ConexionBluetooth(CONEXION.BUSCAR, False)
            Else
                pnlGridBluetooth.BringToFront()
                pnlGridBluetooth.Visible = True
            End If
        Else
            Call ConexionBluetooth(CONEXION.DESCONECTAR, False)
        End If
    End Sub

#Region "Panel BlueTooth"
    Private Sub BtnConectarBT_Click(sender As Object, e As EventArgs) Handles btnBTConectar.Click
        Call ConexionBluetooth(CONEXION.CONECTAR, False)
    End Sub
    Private Sub BtnRefrescarBT_Click(sender As Object, e As EventArgs) Handles btnBTRefrescar.Click
        Call ConexionBluetooth(CONEXION.BUSCAR, False)
    End Sub
    ''' <summary>
    ''' When the sender's tag marks an active discovery, discovery is stopped and given 500 ms. The
    ''' stop flag is then set in either case, and errors are ignored.
    ''' </summary>
    Private Sub BtnCancelarBT_Click(sender As Object, e As EventArgs) Handles btnBTCancelar.Click
        Try
            If sender.tag = "DESCUBRIENDO_DISPOSITIVOS" Then
                DetenerDescubrimiento_DispositivosBluetooth()
                Mi_Sleep(500)
            End If
            mvarDetenerBusquedaDispositivos = True
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Controles"
    Private Sub tmrpbarBT_Tick(sender As Object, e As EventArgs) Handles tmrpbarBT.Tick
        pbarBluetooth.Value += 1
    End Sub
#End Region

    ''' <summary>
    ''' Callable from any thread: off the UI thread, it queues a call to itself and returns at once.
    ''' The log line is replaced, not appended, and turns red when it contains phrase 858, phrase
    ''' 315 or "ERROR".
    ''' </summary>
    Public Sub EscribirLogBT(TextoIn As String)
        If InvokeRequired Then
            Dim del = New Delegado_EscribirLogBT(AddressOf EscribirLogBT)
            BeginInvoke(del, New Object() {TextoIn})
            Exit Sub
        Else
            txtLogBT.Text = TextoIn
            If TextoIn.Contains(mvarCadenaTraduccion(858)) Then
                txtLogBT.ForeColor = Color.Red
            ElseIf TextoIn.Contains(mvarCadenaTraduccion(315)) Or TextoIn.Contains("ERROR") Then
                txtLogBT.ForeColor = Color.Red
            Else
                txtLogBT.ForeColor = COLOR_AZUL_TELSAREX
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends rather than replaces, so the panel log keeps its history.
    ''' </summary>
    Public Sub EscribirLogBT_Panel(TextoIn As String)
        If InvokeRequired Then
            Dim del = New Delegado_EscribirLogBT_Panel(AddressOf EscribirLogBT_Panel)
            BeginInvoke(del, New Object() {TextoIn})
            Exit Sub
        Else
            txtLogBTPanel.AppendText(TextoIn)
        End If
    End Sub
    Public Sub EscribirReintentos(TextoIn As String)
        If InvokeRequired Then
            Dim del = New Delegado_EscribirReintentos(AddressOf EscribirReintentos)
            BeginInvoke(del, New Object() {TextoIn})
            Exit Sub
        Else
            lblReintentosBT.Text = TextoIn
        End If
    End Sub
    ''' <summary>
    ''' Returns all Bluetooth state and controls to disconnected from any thread. The button text
    ''' reuses the GPRS connect phrase with "GPRS" replaced by "BLUETOOTH".
    ''' </summary>
    Public Sub Inicializar_BotonBlueTooth()
        If InvokeRequired Then
            Dim del = New Delegado_InicializarBotonBT(AddressOf Inicializar_BotonBlueTooth)
            BeginInvoke(del)
            Exit Sub
        Else
            mvarConectadoxBT = False
            mvarEstableciendoConexionBT = False
            btnBTConectarMain.Enabled = True
            btnBTConectarMain.Tag = "START"
            btnBTConectarMain.Text = mvarCadenaTraduccion(cFrase_702_ConnectGPRS).Replace("GPRS", "BLUETOOTH")
            lblBTEstadoConexion.Text = mvarCadenaTraduccion(cTextoConexion) & ": " & mvarCadenaTraduccion(cFraseDesconectado)
            pboxConBTEstadoConexion.BackgroundImage = My.Resources.Rojo
            txtLogBT.Text = ""
            chkMainBluetooth.Enabled = True
            chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOn
            pnlBT.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Returns False without a Bluetooth link. It returns True at once when an earlier call
    ''' accepted the device by firmware alone. Otherwise it sends WHO with 3100 and 2, and the
    ''' outcome goes into ResultadoIn. The buttons, cursor and port are restored on every path.
    ''' </summary>
    Public Function EnviarTrama_WHO() As Boolean
        Try
            'WHO?
            If VerificarConexionBluetooth() = False Then Return False
            If mvarEsFwSinWho Then Return True
            Dim AceptaBalizaIn As Boolean = False
            Dim TipoBalizaValidoIn As Boolean = True
            Dim FwIn As String = ""
            Dim HwIn As String = ""
            Dim DetalleVersionIn As String = ""
            Dim ResultadoIn As Boolean = False
            Dim ProtocoloIn As String = ""
            Me.Cursor = Cursors.WaitCursor
            Call HabilitarBotones(False)
            mvarTipoDispositivoSegunTramaWho = ""
            Dim RespuestaWho() As Byte = EnviarTrama_EsperarRespuesta(MontarTramaWho, ProtocoloIn, 3100, 2)
            If ProtocoloIn <> "Ok" Then
                'Hay que probar Lectura, por si es un M218DC
                Dim TramasLectura As List(Of Byte()) = New List(Of Byte())

                ' ProtocoloIn is replaced by the status read's result, so the validation below
                ' judges the fallback and not the failed WHO.
                Dim mTrama_Lectura As Byte() = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, ModConstantes.SUBCOMANDO_LECTURA.ESTADO, 0, 0)
                TramasLectura.Add(ArrayCopy(mTrama_Lectura))
                Dim RespuestaLectura As String = ""
                Dim EstadoLecturaDC_TEST As Byte() = EnviarTrama_EsperarRespuesta(TramasLectura(0), RespuestaLectura, 2000, 2)
                ' A reply containing "DISPOSITIVO_" triggers exactly one repeat of the same status
                ' request.
                If InStr(RespuestaLectura, "DISPOSITIVO_") > 0 Then
                    TramasLectura.Clear()
                    'Petición datos
                    mTrama_Lectura = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, ModConstantes.SUBCOMANDO_LECTURA.ESTADO, 0, 0)
                    TramasLectura.Add(ArrayCopy(mTrama_Lectura))
                    EstadoLecturaDC_TEST = EnviarTrama_EsperarRespuesta(TramasLectura(0), RespuestaLectura, 2000, 2)
                End If
                If RespuestaLectura = "Ok" Then
                    Try
                        ' Firmware and hardware are six bytes each, at offsets 50 and 56. A short
                        ' or missing reply throws, is ignored, and leaves FwIn empty.
                        FwIn = BytesToString(EstadoLecturaDC_TEST, 50, 6)
                        HwIn = BytesToString(EstadoLecturaDC_TEST, 56, 6)
                        mvarFirmwareBaliza = FwIn
                    Catch ex As Exception
                        'No ha devuelto datos (ERROR de respuesta, timeout etc...)
                    End Try
                End If
                ProtocoloIn = RespuestaLectura
            End If
            ' If the response is not judged valid, ResultadoIn stays False but the
            ' firmware-dependent controls below are still updated.
            If ProcesadoComun_RespuestaValorada(ProtocoloIn) = True Then
                If IsNothing(RespuestaWho) = False Then
                    Dim TramaIn As String = System.Text.Encoding.ASCII.GetString(RespuestaWho).Replace(vbNullChar, "")
                    ' Fields 1 to 4 are type, CPU, firmware and minimum tool version. A reply with
                    ' fewer than five fields leaves AceptaBalizaIn False, so message 615 is shown
                    ' without details.
                    Dim Parametros() As String = Split(TramaIn, ",")
                    Dim TipoBalizaIn As String = ""
                    Dim TipoCpuIn As String = ""
                    Dim FirmwareIn As String = ""
                    Dim SoftwareIn As String = ""
                    If Parametros.Length > 4 Then
                        TipoBalizaIn = Parametros(1)
                        TipoCpuIn = Parametros(2)
                        FirmwareIn = Parametros(3)
                        SoftwareIn = Parametros(4)
                        'Procesar si es una baliza válida
                        FirmwareIn = RevisarFw_Numeric(FirmwareIn)
                        mvarFirmwareBaliza = FirmwareIn
                        ' A reported type different from the selected MF07, MF08 or MF09 is kept
                        ' in mvarTipoDispositivoSegunTramaWho and wins over the version checks:
                        ' the result becomes True and no version message is shown.
                        If (mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 And TipoBalizaIn <> "MF07") Or (mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 And TipoBalizaIn <> "MF08") Or (mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 And TipoBalizaIn <> "MF09") Then
                            mvarTipoDispositivoSegunTramaWho = TipoBalizaIn
                            TipoBalizaValidoIn = False
                        End If
                        Dim VersionSoftwareAceptadaIn As Boolean = VersionValidaSoftware(SoftwareIn)
                        Dim VersionFirmwareAceptadaIn As Boolean = VersionValidaFirmware(FirmwareIn)
                        ' Both checks must pass: the tool must be new enough for the device, and
                        ' the device firmware must reach its type's minimum.
                        AceptaBalizaIn = VersionSoftwareAceptadaIn And VersionFirmwareAceptadaIn
                        DetalleVersionIn = IIf(FirmwareIn = "", "", " [" & "Fw=" & FirmwareIn & ", Hw=" & TipoCpuIn & ",minSw=" & SoftwareIn & "]")
                    End If
                Else
                    ' Without a WHO reply, only firmware read from status can accept the device.
                    ' Setting mvarEsFwSinWho then makes later calls skip WHO entirely.
                    Dim FwCorregido As String = RevisarFw_Numeric(FwIn)
                    If FwCorregido <> "" AndAlso VersionValidaFirmware(FwCorregido) Then
                        AceptaBalizaIn = True
                        mvarEsFwSinWho = True
                    End If
                    DetalleVersionIn = IIf(FwIn = "", "", " [" & "Fw=" & FwIn & ", Hw=" & HwIn & "]")
                End If
                If TipoBalizaValidoIn = False Then
                    ResultadoIn = True
                ElseIf AceptaBalizaIn = False Then
                    Call MsgBoxOni(mvarCadenaTraduccion(615) & DetalleVersionIn, MsgBoxStyle.Exclamation, , , Me)
                    ResultadoIn = False
                Else
                    ResultadoIn = True
                End If
                ' The rotate-display option is shown only for MF09 and hidden for every other
                ' type.
                If mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                    f05Configuracion.chkRotarDisplay.Visible = True
                Else
                    f05Configuracion.chkRotarDisplay.Visible = False
                End If
            End If
            Call VisualizarControles_SegunFw()
            f05Configuracion.MostrarOcultar_Modo24H()
            Call HabilitarBotones(True)
            Call DesconectarCom()
            Me.Cursor = Cursors.Default
            Return ResultadoIn
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call HabilitarBotones(True)
            Call DesconectarCom()
            Call MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Keeps only digits and dots, so "V1.2.3b" becomes "1.2.3". The ByRef argument is never
    ''' modified. If it throws, for example on Nothing, the input is returned unchanged.
    ''' </summary>
    Private Function RevisarFw_Numeric(ByRef FwIn As String) As String
        Try
            Dim Resultado As String = ""
            For i = 0 To FwIn.Length - 1
                If IsNumeric(FwIn.Substring(i, 1)) Or FwIn.Substring(i, 1) = "." Then
                    Resultado += FwIn.Substring(i, 1)
                End If
            Next
            Return Resultado
        Catch ex As Exception
            Return FwIn
        End Try
    End Function
    ''' <summary>
    ''' False when this tool's version is older than the minimum the device asks for. Fields are
    ''' laid out as week, year, sequence, revision and compared as year, week, sequence, revision. Example: tool 12.23.1 against
    ''' required 12.23.2 matches on week and year, then 1 &lt; 2 gives False.
    ''' </summary>
    Private Function VersionValidaSoftware(SwIn As String) As Boolean
        Try
            ' The tool's own version needs at least two fields. A single field makes Vep(1) throw,
            ' which gives False.
            Dim SwRevisado As String = RevisarFw_Numeric(CTE_VERSION)
            Dim Vep = Split(Trim(SwRevisado), ".")
            Dim SemanaVep As Integer = Vep(0)
            Dim AnioVep As Integer = Vep(1)
            Dim NumeroCorrelativo As Integer = 0
            Dim RevisionIn As Integer = 0
            If Vep.Length > 2 Then
                If IsNumeric(Vep(2)) Then NumeroCorrelativo = Vep(2)
            End If
            If Vep.Length > 3 Then
                If IsNumeric(Vep(3)) Then RevisionIn = Vep(3)
            End If


            ' An empty requirement always passes.
            If Trim(SwIn) <> "" Then
                Dim Sw = Split(SwIn, ".")
                ' Missing sequence and revision fields are padded with 0. A one-field requirement
                ' is not padded, fails the length test and passes.
                If Sw.Length = 2 Then
                    ReDim Preserve Sw(3)
                    Sw(2) = 0
                    Sw(3) = 0
                ElseIf Sw.Length = 3 Then
                    ReDim Preserve Sw(3)
                    Sw(3) = 0
                End If
                If Sw.Length >= 3 Then

                    If AnioVep < Sw(1) Then
                        Return False
                    ElseIf AnioVep = Sw(1) And SemanaVep < Sw(0) Then
                        Return False
                    ElseIf SemanaVep = Sw(0) And AnioVep = Sw(1) And NumeroCorrelativo < Sw(2) Then
                        Return False
                    ElseIf SemanaVep = Sw(0) And AnioVep = Sw(1) And NumeroCorrelativo = Sw(2) And RevisionIn < Sw(3) Then
                        Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Picks the minimum firmware for the selected type. An unknown type leaves it empty, so any
    ''' parsable firmware passes.
    ''' </summary>
    Private Function VersionValidaFirmware(FwIn As String) As Boolean
        Try
            Dim CTE_FIRMWARE_MINIMO_VALIDO As String = ""
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then
                CTE_FIRMWARE_MINIMO_VALIDO = CTE_FIRMWARE_MINIMO_VALIDO_MF07
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Then
                CTE_FIRMWARE_MINIMO_VALIDO = CTE_FIRMWARE_MINIMO_VALIDO_MF08
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                CTE_FIRMWARE_MINIMO_VALIDO = CTE_FIRMWARE_MINIMO_VALIDO_MF09
            End If
            Dim FwRevisado As String = RevisarFw_Numeric(FwIn)
            Dim Vep = Split(Trim(FwRevisado), ".")
            ' The first field must convert to a number. Empty firmware throws here and gives
            ' False.
            Dim Version As Integer = Vep(0)
            Dim Compilacion As Integer = 0
            Dim Revision As Integer = 0
            Dim Build As Integer = 0
            If Vep.Length > 1 Then
                If IsNumeric(Vep(1)) Then Compilacion = Vep(1)
            End If
            If Vep.Length > 2 Then
                If IsNumeric(Vep(2)) Then Revision = Vep(2)
            End If
            If Vep.Length > 3 Then
                If IsNumeric(Vep(3)) Then Build = Vep(3)
            End If
            If Trim(CTE_FIRMWARE_MINIMO_VALIDO) <> "" Then
                Dim Sw = Split(CTE_FIRMWARE_MINIMO_VALIDO, ".")
                ' Pads the minimum to four fields. Comparison goes version, compilation, revision,
                ' build: device 2.0.9 against minimum 2.1 ties on 2, then 0 < 1 gives False.
                If Sw.Length = 1 Then
                    ReDim Preserve Sw(3)
                    Sw(1) = 0
                    Sw(2) = 0
                    Sw(3) = 0
                ElseIf Sw.Length = 2 Then
                    ReDim Preserve Sw(3)
                    Sw(2) = 0
                    Sw(3) = 0
                ElseIf Sw.Length = 3 Then
                    ReDim Preserve Sw(3)
                    Sw(3) = 0
                End If
                If Sw.Length >= 3 Then

                    If Version < Sw(0) Then
                        Return False
                    ElseIf Version = Sw(0) And Compilacion < Sw(1) Then
                        Return False
                    ElseIf Version = Sw(0) And Compilacion = Sw(1) And Revision < Sw(2) Then
                        Return False
                    ElseIf Version = Sw(0) And Compilacion = Sw(1) And Revision = Sw(2) And Build < Sw(3) Then
                        Return False
                    End If
                End If
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Both labels set the same manual-stop flag for the search for other devices.
    ''' </summary>
    Private Sub LblOtrosDispositivos_Click(sender As Object, e As EventArgs) Handles lblOtrosDispositivos.Click, lblMainStop.Click
        mvarDetenerManualmente_BusquedaOtrosDispositivos = True
    End Sub

#End Region

End Class
