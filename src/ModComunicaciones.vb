' Drives request/response exchanges with a device over the serial port frmMain.comActivo. It lists
' ports for the UI, opens and closes the port, and writes binary frames. It then polls the
' module-level receive buffer until a reply passes the header, echo and CRC checks, or the
' attempts run out. Incoming bytes reach this code only through mvarDatosRecibidosCOM, which the
' wait loops drain and reset while pumping the UI message loop with DoEvents. When a normal
' request times out on the first connection attempt, a probe sequence sends identification frames
' for other device models, reconnecting the port between steps, and reports which one answered;
' two shared flags let UI code cancel a wait in progress.
Imports System.IO.Ports

Module ModComunicaciones
    ''' <summary>
    ''' Within EnviarTrama_EsperarRespuesta this constant is hidden by the parameter of the same
    ''' name, so callers decide the attempt count there.
    ''' </summary>
    Public Const MAX_REINTENTOS As Byte = 2
    Public mvarTipoConexionGPRS As Byte
    ''' <summary>
    ''' Shared receive buffer: the wait loops take whatever bytes have been placed here, append them
    ''' to their own accumulator and reset it to an empty array, so both send functions clear it
    ''' before sending.
    ''' </summary>
    Public mvarDatosRecibidosCOM() As Byte = {}
    Public mvarPermitirCambioDeColorControles As Boolean = True
    Public mvarProcesoConexionError As Boolean = False
    ''' <summary>
    ''' Set to True while a wait loop is pumping events to make EnviarTrama_EsperarRespuesta stop
    ''' with "StopComunicacion"; that function resets it to False at the start of each call.
    ''' </summary>
    Public mvarProcesoConexionCanceladoPorUsuario As Boolean = False
    Public mvarConectadoxBT As Boolean = False
    ''' <summary>
    ''' EnviarTrama_OtrosDispositivos resets this flag when it starts and returns False when it
    ''' becomes True. The flag is not cleared on that return, so Comprobacion_Otros_Dispositivos
    ''' sees it at its next check and abandons the remaining probes.
    ''' </summary>
    Public mvarDetenerManualmente_BusquedaOtrosDispositivos As Boolean = False

    ''' <summary>
    ''' Selects which single model Comprobacion_Otros_Dispositivos probes first; an empty string, or
    ''' a value outside its five cases, goes straight to the full probe sequence.
    ''' </summary>
    Public mvarTipoDispositivoSegunTramaWho As String = ""

    ''' <summary>
    ''' Refills a standard combo box with the system's serial port names, in the order the system
    ''' returns them, and selects the first; with no ports the box is left empty and unselected.
    ''' </summary>
    Public Sub RellenarComboComs(ByRef combcoms As System.Windows.Forms.ComboBox)
        Try
            combcoms.Items.Clear()
            For Each sport As String In My.Computer.Ports.SerialPortNames
                combcoms.Items.Add(sport)
            Next
            If combcoms.Items.Count > 0 Then
                combcoms.SelectedIndex = 0
            End If
        Catch ex As Exception
            ModMsgBox.MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Waits 200 ms before reading the port list, and any exception while reading it counts as the
    ''' port not existing.
    ''' </summary>
    Public Function ExisteCOM(ByVal ComIn As String) As Boolean
        Try
            Mi_Sleep(200)
            If My.Computer.Ports.SerialPortNames.Contains(ComIn) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Sorts the port names and binds them as the data source. The selection is then restored by
    ''' the text shown before the rebind, and only when that port is still present.
    ''' </summary>
    Public Sub RellenarComboComs_V2(ByRef combcoms As Syncfusion.WinForms.ListView.SfComboBox)
        Try
            Dim ListaPuertos As New List(Of String)
            Dim texto As String = combcoms.Text
            For Each sport As String In My.Computer.Ports.SerialPortNames
                ListaPuertos.Add(sport)
            Next
            ListaPuertos.Sort()
            combcoms.DropDownListView.ItemHeight = 23
            combcoms.DataSource = ListaPuertos
            ' The previous port is reselected when it is still in the list.
            If ListaPuertos.IndexOf(texto) >= 0 Then
                combcoms.SelectedIndex = ListaPuertos.IndexOf(texto)
            End If
        Catch ex As Exception
            ModMsgBox.MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Opens frmMain.comActivo on the port selected in frmMain.cmbListaPuertos. If the port is
    ''' already open it returns True at once without applying BaudrateIn or ModoRTS, so a different
    ''' speed only takes effect after DesconectarCom; this is why the 9600 baud probe closes the
    ''' port first.
    ''' </summary>
    Public Function ConectarCom(Optional BaudrateIn As Integer = 38400, Optional ModoRTS As Boolean = False) As Boolean
        Try
            If frmMain.comActivo.IsOpen Then
                Return True
            End If
            If ModoRTS = False Then
                If frmMain.comActivo.Handshake = Handshake.XOnXOff Then
                    If frmMain.comActivo.IsOpen Then
                        DesconectarCom()
                        Mi_Sleep(500)
                    End If
                End If
            End If

            If frmMain.comActivo.IsOpen Then
                Return True
            End If

            ' A selection whose text lacks "COM" shows the message from mvarCadenaTraduccion(417)
            ' and fails before any port setting is touched.
            If InStr(frmMain.cmbListaPuertos.Text, "COM") = 0 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(417), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Return False
            End If

            ' A write that blocks for more than 7000 ms throws, which EnviarTramaXserial turns
            ' into an error box and a False result.
            frmMain.comActivo.WriteTimeout = 7000
            frmMain.comActivo.PortName = frmMain.cmbListaPuertos.SelectedItem
            frmMain.comActivo.BaudRate = BaudrateIn
            frmMain.comActivo.DataBits = 8
            frmMain.comActivo.Handshake = Handshake.None
            ' ModoRTS selects XON/XOFF software flow control; otherwise no handshake is used.
            If ModoRTS Then
                frmMain.comActivo.Handshake = Handshake.XOnXOff
            Else
                frmMain.comActivo.Handshake = Handshake.None
            End If
            ' A failed first Open is retried once after one second; a second failure reaches the
            ' outer handler, which shows the error and returns False.
            Try
                frmMain.comActivo.Open()
            Catch ex As Exception
                Mi_Sleep(1000)
                frmMain.comActivo.Open()
            End Try
            ' Under the Mono runtime, detected by the presence of the Mono.Runtime type,
            ' frmMain.SondearPuerto_Mono is called after every successful open.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then frmMain.SondearPuerto_Mono()

            Return True
        Catch ex As Exception
            ModMsgBox.MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Closing a port that is not open counts as success.
    ''' </summary>
    Public Function DesconectarCom() As Boolean
        Try
            If frmMain.comActivo.IsOpen = False Then
                Return True
            End If
            ' Both buffers are discarded before closing so no pending bytes carry over into the
            ' next session.
            frmMain.comActivo.DiscardInBuffer()
            frmMain.comActivo.DiscardOutBuffer()

            ' Close is only called while the system still lists the port name; for a port that has
            ' vanished, the close is skipped and True is still returned.
            If ModComunicaciones.ExisteCOM(frmMain.comActivo.PortName) Then
                frmMain.comActivo.Close()
            End If

            Return True
        Catch ex As Exception
            ModMsgBox.MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' XORs the character codes from the first "{" through the last ":" inclusive into a seed of
    ''' 255, so the number after the last colon is not part of its own checksum. Example: "{:190}"
    ''' gives 255 Xor 123 = 132, then 132 Xor 58 = 190. Without a "{", Mid is called with start 0,
    ''' which throws and yields -1. With a "{" but no ":" after it, the loop does not run and 255 is
    ''' returned.
    ''' </summary>
    Public Function CheckSum(ByVal Trama As String) As Integer
        Try
            Dim chk As Integer = 255
            Dim incr As Integer = 0
            incr = InStr(Trama, "{")
            Dim IncrPunytosFinales As Integer = InStrRev(Trama, ":")
            For i = incr To IncrPunytosFinales
                chk = chk Xor (Asc(Mid(Trama, i, 1)))
            Next
            Return chk
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Keeps everything up to and including the last ":" and appends newchk in decimal followed by
    ''' "}", replacing whatever followed the colon. Example: "{X:7}" with 190 becomes "{X:190}".
    ''' Without any ":" the result is just the number and "}".
    ''' </summary>
    Public Function ActualizarChecksumTramaJson(ByVal trama As String, ByVal newchk As Integer) As String
        Try
            Dim IncrPunytosFinales As Integer = InStrRev(trama, ":")
            Return Mid(trama, 1, IncrPunytosFinales) & newchk & "}"
        Catch ex As Exception
            Return trama
        End Try
    End Function
    ''' <summary>
    ''' Recomputes CheckSum and compares it with the text between the last ":" and the final
    ''' character. Example: in "{:190}" the colon is at position 2 and the length is 6, so Mid takes
    ''' 3 characters from position 3, giving "190", which matches. Non-numeric text, a mismatch or
    ''' any exception gives False, and a mismatch is also written to the console.
    ''' </summary>
    Public Function VerificarChecksumTramaJson(ByVal trama As String) As Boolean
        '"{ITEMCK:123}"
        Try
            Dim chk As Integer = 0
            Dim chkrcdo As String = ""
            chk = CheckSum(trama)
            Dim IncrMin As Integer = InStrRev(trama, ":") + 1
            Dim IncrMax As Integer = trama.Length
            chkrcdo = Mid(trama, IncrMin, (IncrMax - IncrMin))
            chkrcdo = chkrcdo.Trim
            If Not IsNumeric(chkrcdo) Then
                Return False
            End If
            If chk = CInt(chkrcdo) Then
                Return True
            Else
                Console.WriteLine("===============>>> Error de checksum: " & chk & "<>" & chkrcdo)
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Sends TramaIn, waits for a matching reply and returns the bytes collected. RespuestaValorada
    ''' reports "Ok", "TimeOut", "StopComunicacion", "COM_Ocupado" or a probe result. With the
    ''' defaults of 2000 ms and 2 attempts, the frame is sent at most twice and the call gives up
    ''' after about 4 s without a verified reply. An empty TramaIn returns Nothing before any flag
    ''' is reset.
    ''' </summary>
    Public Function EnviarTrama_EsperarRespuesta(ByVal TramaIn() As Byte, ByRef RespuestaValorada As String, Optional ByVal MAX_RETARDO_COMUNICACIONES As Integer = 2000, Optional MAX_REINTENTOS As Integer = 2) As Byte()
        Dim reintentos As Integer = 0
        On Error GoTo manejaerrorpropio
        Dim mPosCabecera As Integer = 0
        mvarDatosRecibidosCOM = {}

        Dim mvarDatosBuffer() As Byte = Nothing

        Dim respuestaOk As Boolean = False

        If TramaIn.Length = 0 Then Return Nothing

        mvarProcesoConexionCanceladoPorUsuario = False
        mvarProcesoConexionError = False

        Dim TimeEspera As DateTime


        ' A frame containing "@WHO" is an identification request. Its reply is first matched
        ' against the "#WHO" header, and its timeout neither runs the device probes nor clears
        ' PRIMER_INTENTO_DE_CONEXION.
        Dim EsTramaWho As Boolean = False
        Dim TramaAsciis As String = Text.Encoding.ASCII.GetString(TramaIn)
        Dim Incr As Integer = InStr(TramaAsciis, "@WHO")
        If Incr > 0 Then EsTramaWho = True

        For num_reint = 1 To MAX_REINTENTOS
            ' Progress text appears on f05Ritmos only when exactly 10 attempts are requested and
            ' its progress bar is visible. It appears on f05Configuracion from the second attempt
            ' when at least 5 attempts are requested.
            If (f05Ritmos.progressBar.Visible = True) And MAX_REINTENTOS = 10 Then
                f05Ritmos.lblAvisoRecalcular.Visible = True
                f05Ritmos.lblAvisoRecalcular.Text = mvarCadenaTraduccion(361) & ": " & num_reint & "/10"
            ElseIf ((f05Configuracion.Visible = True) And (MAX_REINTENTOS >= 5)) And (num_reint > 1) Then
                f05Configuracion.lblSubiendoArchivos.Visible = True
                f05Configuracion.lblSubiendoArchivos.Text = mvarCadenaTraduccion(361) & ": " & num_reint & "/" & MAX_REINTENTOS
            End If
            mvarDatosBuffer = Nothing


            ' A failed send ends the call at once with "COM_Ocupado" instead of using up another
            ' attempt.
            If EnviarTramaXserial(TramaIn) Then
                TimeEspera = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
                Do
                    ' DoEvents lets the UI run, so received data and the cancel flag can change
                    ' while this loop polls.
                    My.Application.DoEvents()
                    ' reintentos counts expired deadlines and advances together with the For
                    ' counter. With 2 attempts, the first timeout leaves the Do loop to resend and
                    ' the second jumps to the timeout handling, so with at least one attempt the
                    ' For loop never ends on its own.
                    If Now > TimeEspera Then
                        reintentos += 1
                        TimeEspera = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES) 'Preparamos un nuevo intervalo para el maxtimeout de respuesta
                        mvarProcesoConexionError = True
                        If reintentos >= MAX_REINTENTOS Then
                            GoTo ManejadeoManual
                        Else
                            Exit Do
                        End If
                    End If
                    If mvarProcesoConexionError And (reintentos >= MAX_REINTENTOS) Then
                        GoTo ManejadeoManual
                    End If
                    If mvarProcesoConexionCanceladoPorUsuario = True Then
                        GoTo ManejadeoManual_StopComunicacion
                    End If

                    ' New bytes are moved out of the shared buffer and appended. An accumulator
                    ' holding no byte 35 at all is thrown away, so leading noise never builds up;
                    ' otherwise mPosCabecera marks the first 35 as the candidate frame start.
                    If Not IsNothing(mvarDatosRecibidosCOM) Then
                        If mvarDatosRecibidosCOM.Length > 0 Then
                            Dim bufflocal() As Byte = mvarDatosRecibidosCOM
                            mvarDatosRecibidosCOM = {}
                            mvarDatosBuffer = If(mvarDatosBuffer Is Nothing, bufflocal, mvarDatosBuffer.Concat(bufflocal).ToArray)
                            If Not mvarDatosBuffer.Contains(35) Then
                                mvarDatosBuffer = Nothing
                            Else
                                mPosCabecera = Array.IndexOf(mvarDatosBuffer, CByte(35))
                            End If

                        End If
                    End If


                    If Not IsNothing(mvarDatosBuffer) Then
                        ' Byte 4 after the frame start holds the frame length, and the filter runs
                        ' only once that many bytes from the start have arrived. Example: a start
                        ' at 0 with length byte 15 waits for at least 15 bytes.
                        If (mvarDatosBuffer.Length > mPosCabecera + 5) Then
                            If mvarDatosBuffer.Length >= (mPosCabecera + mvarDatosBuffer(mPosCabecera + 4)) Then
                                mvarDatosBuffer = FiltrarInicioTrama_VerificarTrama(mvarDatosBuffer, TramaIn, respuestaOk, EsTramaWho)
                                ' The second call always searches for the normal response header,
                                ' since EsTramaWho is left at its default, and works on what the
                                ' first call returned.
                                If Not respuestaOk Then
                                    'Para el caso de que de error, reintentamos quitando volviendo a a probar quitando el 1er byte, para por si viene con bytes de porque, (que esta ocurriendo en las pasarelas, ya sea wifi y/o BT, sobre todo con el cambio de primer byte a pasar a 15...)
                                    mvarDatosBuffer = FiltrarInicioTrama_VerificarTrama(mvarDatosBuffer, TramaIn, respuestaOk)
                                End If
                                MostrarTextoConsola(String.Join(", ", mvarDatosBuffer.Select(Function(b) b.ToString())), RX)
                                ' The start is searched again in the shortened buffer; after a
                                ' failed check the loop keeps waiting for more bytes on the same
                                ' deadline.
                                mPosCabecera = Array.IndexOf(mvarDatosBuffer, CByte(35))
                                If respuestaOk Then
                                    RespuestaValorada = "Ok"
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                Loop

            Else
                GoTo ManejadeoManual_COM_Ocupado
            End If
        Next


' Reached through Exit For after a verified reply, or when no attempt is requested at all.
Salida:
        ' A completed non-identification exchange marks the first connection attempt as over,
        ' which makes later timeouts skip the device probes.
        If EsTramaWho = False Then
            PRIMER_INTENTO_DE_CONEXION = False
        End If
        frmConsola.mvarActivarLog = True
        Return mvarDatosBuffer



' Error 5 sets the error flag and resumes at the next statement; any other error falls through
' into the timeout handling below.
manejaerrorpropio:
        Console.WriteLine("Error: " & Err.Number & " ==> " & Err.Description)
        If Err.Number = 5 Then 'ESTO OCURRE EN EL CASOD E QUE QUEREMOS CERRAR EL PUERTO PERO EXISTE EN EL ARRAY DE PUERTOS PERO NO ESTÁ F
            'DISPONIBLE.
            mvarProcesoConexionError = True
            Resume Next
        End If

' For a normal frame the device probes run. A non-empty result is handed to
' ProcesadoComun_RespuestaValorada and stays in RespuestaValorada, while an empty one restores
' "TimeOut" and ends the first connection attempt. Identification frames only get "TimeOut".
ManejadeoManual:
        frmConsola.mvarActivarLog = True
        RespuestaValorada = "TimeOut"
        If EsTramaWho = False Then

            RespuestaValorada = Comprobacion_Otros_Dispositivos()


            frmMain.lblOtrosDispositivos.Visible = False
            frmMain.lblMainStop.Visible = False

            If RespuestaValorada <> "" Then
                ProcesadoComun_RespuestaValorada(RespuestaValorada)
            End If

            If Not IsNothing(RespuestaValorada) Then
                If RespuestaValorada = "" Then
                    RespuestaValorada = "TimeOut"
                    PRIMER_INTENTO_DE_CONEXION = False
                End If
            End If
        End If

        Return mvarDatosBuffer

' These exits return whatever partial data had been collected, or Nothing.
ManejadeoManual_StopComunicacion:
        frmConsola.mvarActivarLog = True
        RespuestaValorada = "StopComunicacion"
        Return mvarDatosBuffer

ManejadeoManual_COM_Ocupado:
        frmConsola.mvarActivarLog = True
        RespuestaValorada = "COM_Ocupado"
        Return mvarDatosBuffer

    End Function
    ''' <summary>
    ''' Accepts a candidate frame already cut to its declared length. Byte 0 must be 35, bytes 1 to
    ''' 3 must equal characters 1 to 3 of "#WHO" or of mvarCabeceraTramaRespuesta, and the CRC16
    ''' check must pass. A normal reply must also be at least 10 bytes long and repeat bytes 5 to 9
    ''' of the request. Character indexes are zero-based string indexes, so character 0 of the
    ''' header is not compared; exceptions show an error box and give False.
    ''' </summary>
    Private Function Verificar_Trama(ByVal trama() As Byte, ByVal respuesta() As Byte) As Boolean
        Try
            If respuesta.Length > 3 Then
                If (respuesta(0) = 35 And respuesta(1) = Asc("#WHO"(1)) And respuesta(2) = Asc("#WHO"(2)) And respuesta(3) = Asc("#WHO"(3)) AndAlso respuesta(4) >= respuesta.Length - 1 AndAlso VerificarCRC16(respuesta)) Then
                    Return True
                ElseIf (respuesta(0) = 35 And respuesta(1) = Asc(mvarCabeceraTramaRespuesta(1)) And respuesta(2) = Asc(mvarCabeceraTramaRespuesta(2)) And respuesta(3) = Asc(mvarCabeceraTramaRespuesta(3)) AndAlso respuesta.Length > 9 AndAlso (respuesta(4) >= respuesta.Length - 1 And trama(5) = respuesta(5) And trama(6) = respuesta(6) And trama(7) = respuesta(7) And trama(8) = respuesta(8) And trama(9) = respuesta(9)) AndAlso VerificarCRC16(respuesta)) Then
                    Return True
                End If

            End If
            Return False

        Catch ex As Exception
            ModMsgBox.MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Locates the expected header in the ASCII view of the buffer (InStr gives a 1-based position)
    ''' and reads the length byte four bytes after it. When the whole frame is present it is copied
    ''' out and verified: a valid frame is returned with VerficacionOk True, while an invalid one is
    ''' dropped and only the bytes after it are returned. Example: 20 bytes, header at index 2,
    ''' length 10: FinReal is 11, bytes 2 to 11 are checked, and on failure bytes 12 to 19 come
    ''' back.
    ''' </summary>
    Public Function FiltrarInicioTrama_VerificarTrama(ByVal tramaRespuesta() As Byte, ByVal TramaOriginal() As Byte, ByRef VerficacionOk As Boolean, Optional EsTramaWho As Boolean = False) As Byte()
        ' FILTRAMOS EN EL CASO DE QUE EN EL RESPONSE HAYA BYTES DE MAS, QUE OCURRE EN EL CASO DE QUE HAYA SIDO
        ' UNA TRAMA QUE HAYA COINCIDIDO  CON UN CÓDIDO DE INICIO DE TRAMA (A VECES SUCEDE), EJEMPLO CON PASARELAS WIFI...
        Try
            VerficacionOk = False
            Dim incr As Integer
            Dim TramaRecibidaCadena As String = ""
            TramaRecibidaCadena = Text.Encoding.ASCII.GetString(tramaRespuesta)
            If Not EsTramaWho Then
                incr = InStr(TramaRecibidaCadena, mvarCabeceraTramaRespuesta)
            Else
                incr = InStr(TramaRecibidaCadena, "#WHO")
            End If
            ' Without the header the buffer is returned unchanged and VerficacionOk stays False.
            If incr <= 0 Then Return tramaRespuesta
            If (incr >= 1) AndAlso (tramaRespuesta.Length >= incr + tramaRespuesta(incr + 4 - 1) - 1) Then 'precaución en el caso de que el último byte de checksum haya sido convertido para ser interpretado como 0 con mensaje de byte err, es decir que hay bytes faltantes hasta que la trama alcance el crc posterior.
                Dim FinReal As Integer = incr + tramaRespuesta(incr + 4 - 1) - 2
                If FinReal <= tramaRespuesta.Length Then
                    Dim bufferlocal(tramaRespuesta(incr + 4 - 1) - 1) As Byte
                    Array.Copy(tramaRespuesta, incr - 1, bufferlocal, 0, tramaRespuesta(incr + 4 - 1))
                    If Verificar_Trama(TramaOriginal, bufferlocal) Then
                        VerficacionOk = True
                        Return bufferlocal
                    Else
                        ' If the rejected frame ended at the last byte, this produces an empty
                        ' array.
                        ReDim bufferlocal(tramaRespuesta.Length - FinReal - 2)
                        Array.Copy(tramaRespuesta, FinReal + 1, bufferlocal, 0, tramaRespuesta.Length - FinReal - 1)
                        Return bufferlocal
                    End If
                Else
                    Return tramaRespuesta
                End If

            Else
                ' An incomplete frame is returned from its header onward, dropping the bytes in
                ' front of it; the copy holds Length - incr + 1 bytes.
                Dim bufferlocal(tramaRespuesta.Length - incr) As Byte
                Array.Copy(tramaRespuesta, incr - 1, bufferlocal, 0, tramaRespuesta.Length - incr + 1)
                Return bufferlocal
            End If
        Catch ex As Exception
            Return tramaRespuesta
        End Try
    End Function
    ''' <summary>
    ''' Opens the port with the default 38400 baud and no handshake when it is closed; an already
    ''' open port keeps its current settings. An empty frame counts as sent without anything being
    ''' written.
    ''' </summary>
    Public Function EnviarTramaXserial(ByVal Trama() As Byte) As Boolean
        Try
            If ConectarCom() Then
                MostrarTextoConsola(String.Join(" ", Trama.Select(Function(b) b.ToString())), TX)

                If frmMain.comActivo.IsOpen Then
                    If Trama.Length = 0 Then
                        Return True
                    End If
                    ' Clearing both buffers just before the write keeps stale bytes from an
                    ' earlier exchange from being taken as this frame's reply.
                    frmMain.comActivo.DiscardInBuffer()
                    frmMain.comActivo.DiscardOutBuffer()
                    frmMain.comActivo.Write(Trama, 0, Trama.Length)
                    Return True
                Else
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(536), MsgBoxStyle.Information, MsgBoxStyle.OkOnly, mvarCadenaTraduccion(537), Nothing)
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            ModMsgBox.MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Tries the MF07, MF08 and MF09 identification frames in that order, each with 1000 ms and two
    ''' attempts. The first answer sets mvarTipoBaliza and mvarCabeceraTramaRespuesta and ends the
    ''' first connection attempt. It does nothing once PRIMER_INTENTO_DE_CONEXION is False, and
    ''' exceptions are swallowed.
    ''' </summary>
    Private Sub Comprobacion_del_Tipo_Dispositivo_Remoto_MF07_MF08()
        Try
            If Not PRIMER_INTENTO_DE_CONEXION Then Exit Sub
            Dim tramasrespuesta As New List(Of Byte())
            Dim RespuestaEsperada() As Byte

            ConectarCom()  'y conectamos por puerto serie...


            Dim TramaMF07(7) As Byte
            TramaMF07 = {64, 77, 70, 55, 13, &H0, &H0, &H0, &H0, &H0, 1, &H9A, &H85} '@MF7
            RespuestaEsperada = {35, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1}
            If EnviarTrama_OtrosDispositivos(TramaMF07, RespuestaEsperada, 1000, 2) Then
                mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 'MF07
                mvarCabeceraTramaRespuesta = "#MF7"
                PRIMER_INTENTO_DE_CONEXION = False
            Else
                Dim TramaMF08(7) As Byte
                TramaMF08 = {64, 77, 70, 56, 13, &H0, &H0, &H0, &H0, &H0, 1, &HDA, &HC5} '@MF8
                RespuestaEsperada = {35, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1}
                If EnviarTrama_OtrosDispositivos(TramaMF08, RespuestaEsperada, 1000, 2) Then
                    mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 'MF08
                    mvarCabeceraTramaRespuesta = "#MF8"
                    PRIMER_INTENTO_DE_CONEXION = False
                Else
                    Dim TramaMF09(7) As Byte
                    TramaMF09 = {64, 77, 70, 57, 13, &H0, &H0, &H0, &H0, &H0, 1, 22, 4} '@MF9
                    RespuestaEsperada = {35, 77, 70, 57, 13, 0, 0, 0, 0, 0, 1}
                    If EnviarTrama_OtrosDispositivos(TramaMF09, RespuestaEsperada, 1000, 2) Then
                        mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 'MF09
                        mvarCabeceraTramaRespuesta = "#MF9"
                        PRIMER_INTENTO_DE_CONEXION = False
                    End If

                End If


            End If


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns a label such as "DISPOSITIVO_MF20" or "OTRO_DISPOSITIVO" for the first model that
    ''' answers its identification frame. It returns "" when none answers, the user stops the
    ''' search, an exception occurs or PRIMER_INTENTO_DE_CONEXION is already False. Each probe with
    ''' 4000 ms and 3 attempts can take up to about 12 s.
    ''' </summary>
    Private Function Comprobacion_Otros_Dispositivos() As String
        Try
            Dim RespuestaEsperada() As Byte
            mvarDetenerManualmente_BusquedaOtrosDispositivos = False

            If Not PRIMER_INTENTO_DE_CONEXION Then Return ""

            ' The label is blinked across four Mi_Sleep(500) calls before the stop label is shown
            ' and the port is closed.
            frmMain.lblOtrosDispositivos.Text = mvarCadenaTraduccion(cFrase_OtrosDispositivosBT)
            frmMain.lblOtrosDispositivos.Visible = True
            Mi_Sleep(500)
            frmMain.lblOtrosDispositivos.Visible = False
            Mi_Sleep(500)
            frmMain.lblOtrosDispositivos.Visible = True
            Mi_Sleep(500)
            frmMain.lblOtrosDispositivos.Visible = False
            Mi_Sleep(500)
            frmMain.lblOtrosDispositivos.Visible = True

            frmMain.lblMainStop.Visible = True
            frmMain.lblMainStop.BringToFront()
            DesconectarCom()
            Dim TramaMF8() As Byte
            Dim tramasrespuesta As New List(Of Byte())

            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then Return ""

            ' A type already known from an identification reply is probed alone first, closing the
            ' port afterwards; if it does not answer, the full sequence below still runs.
            If mvarTipoDispositivoSegunTramaWho <> "" Then
                ConectarCom()      'y conectamos por puerto serie...
                ReDim TramaMF8(7)

                Select Case mvarTipoDispositivoSegunTramaWho
                    Case "B360"
                        Console.WriteLine("B360" & vbNewLine)
                        Dim TramaB360Who() As Byte
                        TramaB360Who = {64, 51, 54, 48, 13, &H0, &H0, &H0, &H0, &H0, 1, &H60, &HC2} '@360
                        RespuestaEsperada = {35, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1}
                        Dim resul As Boolean = EnviarTrama_OtrosDispositivos(TramaB360Who, RespuestaEsperada, 4000, 3)
                        DesconectarCom()
                        If resul Then Return "DISPOSITIVO_B360"
                    Case "MF20"
                        Console.WriteLine("MF20" & vbNewLine)
                        Dim TramaMF20Who() As Byte
                        TramaMF20Who = {64, 77, 70, 50, 13, &H0, &H0, &H0, &H0, &H0, 1, &HA5, &H45} '@MF2
                        RespuestaEsperada = {35, 77, 70, 50, 13, 0, 0, 0, 0, 0, 1}
                        Dim resul As Boolean = EnviarTrama_OtrosDispositivos(TramaMF20Who, RespuestaEsperada, 4000, 3)
                        DesconectarCom()
                        If resul Then Return "DISPOSITIVO_MF20"
                    Case "MF07"
                        Console.WriteLine("MF07" & vbNewLine)
                        Dim TramaMF07() As Byte
                        TramaMF07 = {64, 77, 70, 55, 13, &H0, &H0, &H0, &H0, &H0, 1, &H9A, &H85} '@MF7
                        RespuestaEsperada = {35, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1}
                        Dim resul As Boolean = EnviarTrama_OtrosDispositivos(TramaMF07, RespuestaEsperada, 4000, 3)
                        DesconectarCom()
                        If resul Then Return "DISPOSITIVO_MF07"
                    Case "MF08"
                        Console.WriteLine("MF08" & vbNewLine)
                        Dim TramaMF08() As Byte
                        TramaMF08 = {64, 77, 70, 56, 13, &H0, &H0, &H0, &H0, &H0, 1, &HDA, &HC5}
                        RespuestaEsperada = {35, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1}
                        Dim resul As Boolean = EnviarTrama_OtrosDispositivos(TramaMF08, RespuestaEsperada, 4000, 3)
                        DesconectarCom()
                        If resul Then Return "DISPOSITIVO_MF08"
                    Case "MF09"
                        Console.WriteLine("MF09" & vbNewLine)
                        Dim TramaMF09() As Byte
                        TramaMF09 = {64, 77, 70, 57, 13, &H0, &H0, &H0, &H0, &H0, 1, 22, 4} '@MF9
                        RespuestaEsperada = {35, 77, 70, 57, 13, 0, 0, 0, 0, 0, 1}
                        Dim resul As Boolean = EnviarTrama_OtrosDispositivos(TramaMF09, RespuestaEsperada, 4000, 3)
                        DesconectarCom()
                        If resul Then Return "DISPOSITIVO_MF09"
                End Select

            End If


            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then Return ""

            ' The port was closed just before, so this open really applies 9600 baud; it is closed
            ' again afterwards so later probes reopen at the default speed.
            ConectarCom(9600)      'y conectamos por puerto serie...
            'PASO 1: comprobar que la baliza no sea modelo old (MF12)   --> suelen durar muy poco por recambio )

            ReDim TramaMF8(7)
            TramaMF8 = {&H4D, &H46, 0, 0, 1, 0, 0, &HFE}
            tramasrespuesta.Add(ArrayCopy(TramaMF8))
            Console.WriteLine("MF12" & vbNewLine)
            ' Only the first four bytes of each expected pattern are searched for in the reply.
            RespuestaEsperada = {&H4D, &H46, 0, 0}
            Dim resul2 As Boolean = EnviarTrama_OtrosDispositivos(tramasrespuesta(0), RespuestaEsperada, 500, 1)
            DesconectarCom()
            If resul2 Then Return "OTRO_DISPOSITIVO"

            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then Return ""

            ConectarCom()      'y conectamos por puerto serie...
            Console.WriteLine("B360" & vbNewLine)
            Dim TramaB360() As Byte
            TramaB360 = {64, 51, 54, 48, 13, &H0, &H0, &H0, &H0, &H0, 1, &H60, &HC2} '@360
            RespuestaEsperada = {35, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1}
            If EnviarTrama_OtrosDispositivos(TramaB360, RespuestaEsperada, 4000, 3) Then Return "DISPOSITIVO_B360"


            'PASO 2: comprobar que la baliza no sea MF20 (actual)
            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then Return ""

            ' From here the port stays open across probes and is reopened only if a previous step
            ' left it closed.
            If Not frmMain.comActivo.IsOpen Then
                ConectarCom()      'y conectamos por puerto serie...
            End If
            Console.WriteLine("MF20" & vbNewLine)
            Dim TramaMF20() As Byte
            TramaMF20 = {64, 77, 70, 50, 13, &H0, &H0, &H0, &H0, &H0, 1, &HA5, &H45} '@MF2
            RespuestaEsperada = {35, 77, 70, 50, 13, 0, 0, 0, 0, 0, 1}
            If EnviarTrama_OtrosDispositivos(TramaMF20, RespuestaEsperada, 4000, 3) Then Return "DISPOSITIVO_MF20"


            'PASO 3: comprobar que la baliza no sea MF7, y no sea MF8, y no sea MF9
            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then Return ""

            ' The model already recorded in mvarTipoBaliza is not probed again.
            If Not mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then
                If Not frmMain.comActivo.IsOpen Then
                    ConectarCom()      'y conectamos por puerto serie...
                End If
                Console.WriteLine("MF07" & vbNewLine)
                Dim TramaMF07() As Byte
                TramaMF07 = {64, 77, 70, 55, 13, &H0, &H0, &H0, &H0, &H0, 1, &H9A, &H85} '@MF7
                RespuestaEsperada = {35, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1}
                If EnviarTrama_OtrosDispositivos(TramaMF07, RespuestaEsperada, 4000, 3) Then Return "DISPOSITIVO_MF07"
            End If

            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then Return ""

            If Not mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Then
                If Not frmMain.comActivo.IsOpen Then
                    ConectarCom()      'y conectamos por puerto serie...
                End If
                Console.WriteLine("MF08" & vbNewLine)
                Dim TramaMF08() As Byte
                TramaMF08 = {64, 77, 70, 56, 13, &H0, &H0, &H0, &H0, &H0, 1, &HDA, &HC5}
                RespuestaEsperada = {35, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1}
                If EnviarTrama_OtrosDispositivos(TramaMF08, RespuestaEsperada, 4000, 3) Then Return "DISPOSITIVO_MF08"
            End If

            If Not mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                If Not frmMain.comActivo.IsOpen Then
                    ConectarCom()      'y conectamos por puerto serie...
                End If
                Console.WriteLine("MF09" & vbNewLine)
                Dim TramaMF09() As Byte
                TramaMF09 = {64, 77, 70, 57, 13, &H0, &H0, &H0, &H0, &H0, 1, 22, 4} '@MF9
                RespuestaEsperada = {35, 77, 70, 57, 13, 0, 0, 0, 0, 0, 1}
                If EnviarTrama_OtrosDispositivos(TramaMF09, RespuestaEsperada, 4000, 3) Then Return "DISPOSITIVO_MF09"
            End If




            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Sends TramaIn up to NUM_MAX_REINTENTOS times and returns True once the accumulated reply
    ''' contains, anywhere, the first four bytes of RespuestaEsperada read as ASCII; no length or
    ''' CRC check is made. It returns False when a send fails, every attempt times out, the stop
    ''' flag is raised or an error occurs. With zero or fewer attempts the loop is skipped and
    ''' execution falls into the error label, which also returns False.
    ''' </summary>
    Public Function EnviarTrama_OtrosDispositivos(ByVal TramaIn() As Byte, ByRef RespuestaEsperada() As Byte, Optional ByVal MAX_RETARDO_COMUNICACIONES As Integer = 2000, Optional NUM_MAX_REINTENTOS As Integer = 1) As Boolean
        On Error GoTo manejaerrorpropio
        mvarDatosRecibidosCOM = {}

        Dim mvarDatosBuffer() As Byte = Nothing

        ' Because the flag is reset here, a stop request made between probes must be checked by
        ' the caller before each call, as Comprobacion_Otros_Dispositivos does.
        mvarDetenerManualmente_BusquedaOtrosDispositivos = False

        Dim TramaRespuestaLimpiada As String
        TramaRespuestaLimpiada = Mid(Text.Encoding.ASCII.GetString(RespuestaEsperada), 1, 4)

        If TramaIn.Length = 0 Then Return False

        mvarDatosBuffer = Nothing

        For reintento = 0 To NUM_MAX_REINTENTOS - 1
            If EnviarTramaXserial(TramaIn) Then
                Dim TimeEspera As DateTime
                TimeEspera = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
                If NUM_MAX_REINTENTOS > 1 Then
                    frmMain.lblOtrosDispositivos.Text = mvarCadenaTraduccion(cFrase_OtrosDispositivosBT) & "  (" & (reintento + 1) & "/" & NUM_MAX_REINTENTOS & ")"
                    frmMain.lblOtrosDispositivos.Refresh()
                Else
                    frmMain.lblOtrosDispositivos.Text = mvarCadenaTraduccion(cFrase_OtrosDispositivosBT)
                    frmMain.lblOtrosDispositivos.Refresh()
                End If
                Do
                    My.Application.DoEvents()
                    If mvarDetenerManualmente_BusquedaOtrosDispositivos Then Return False

                    ' A timeout on an earlier attempt resends the frame through Continue For,
                    ' keeping the bytes gathered so far; only the last attempt's timeout returns
                    ' False.
                    If Now > TimeEspera Then
                        If reintento = NUM_MAX_REINTENTOS - 1 Then
                            Return False
                        Else
                            Continue For
                        End If
                    End If
                    If Not IsNothing(mvarDatosRecibidosCOM) Then
                        If mvarDatosRecibidosCOM.Length > 0 Then
                            MostrarTextoConsola(String.Join(", ", mvarDatosRecibidosCOM.Select(Function(b) b.ToString())), RX)
                            mvarDatosBuffer = If(mvarDatosBuffer Is Nothing, mvarDatosRecibidosCOM, mvarDatosBuffer.Concat(mvarDatosRecibidosCOM).ToArray)
                            mvarDatosRecibidosCOM = {}
                            ' Leaving the Do loop here is the only path to Return True.
                            If InStr(Text.Encoding.ASCII.GetString(mvarDatosBuffer), TramaRespuestaLimpiada) > 0 Then
                                Exit Do
                            End If
                        End If
                    End If
                Loop

                Return True


            Else
                Return False
            End If
        Next
manejaerrorpropio:
        Return False
    End Function

    Public Function MontarTramaWho() As Byte()
        Try

            Dim NUMERO_FABRICANTE As String = "SC" & mvarCabeceraTramaRespuesta.Replace("#", "")
            Dim tramawho As String = "@WHOX," & NUMERO_FABRICANTE & "," & CTE_VERSION & ",00"
            Dim trama() As Byte = Text.Encoding.ASCII.GetBytes(tramawho)
            ' A frame longer than 255 bytes overflows this Byte assignment, and the catch returns
            ' an empty array, which EnviarTrama_EsperarRespuesta answers with Nothing without
            ' sending.
            trama(4) = trama.Length
            CalcularCRC16(trama, trama.Length - 3, True)

            Return trama
        Catch ex As Exception
            Return {}
        End Try
    End Function


End Module
