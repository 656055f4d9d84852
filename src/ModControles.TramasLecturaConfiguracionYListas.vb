' Builds the read-request frames for the device, puts configuration replies back into the form
' controls, and lists which controls make up each settings section.
' MontarGrupoTramas_LecturaDispositivo produces an ordered list of requests, each built by
' MontarTrama_SolicitudGeneral. Replies to the configuration requests come back through
' Rellenar_Controles_CONFIGURACION, which recognises each block only by its start address. Both
' sides take model-dependent addresses and block sizes from mvarTipoBaliza, through the same two
' helper functions and the same size rules, so that global must hold the current model both when
' requests are built and when replies are parsed. GetListaControles is separate: it maps a section
' name to control names and message captions, and merges sections for whole pages.
Imports elnevo.ModConstantes
Imports elnevo.ModComun

Partial Module ModControles

#Region "METODOS PARA MONTAR TRAMAS DE LECTURA"

    ''' <summary>
    ''' Builds the 13-byte read request: the header of MontarTrama_EscrituraDispositivo_General with
    ''' no data, and byte 10 holding how many bytes are asked for. (0, 0, 0, 1) on an MF09 gives
    ''' 40 4D 46 39 0D 00 00 00 00 00 01 16 04.
    ''' </summary>
    Public Function MontarTrama_SolicitudGeneral(ByVal Comando As Integer, ByVal SubComando As Integer, ByVal PosIni As Integer, ByVal NumBytes As Integer) As Byte()
        Try
            ' The general write builder is reused with no data, so the read request has the same
            ' header layout and the same address bytes as a write to PosIni.
            Dim Trama() As Byte = MontarTrama_EscrituraDispositivo_General(Comando, SubComando, Nothing, PosIni)
            ' NumBytes is stored in a single byte, so only counts from 0 to 255 fit. Any exception
            ' in this method, including one raised here, ends in the Catch below.
            Trama(10) = NumBytes
            ' The checksum is recomputed because byte 10 changed after the header builder produced
            ' the frame. Without this step, the stored checksum would not cover the byte count
            ' that is actually sent.
            CalcularCRC16(Trama, Trama.Length - 3, True)
            Return Trama
        Catch ex As Exception
            ' On failure the user sees translated message 557 and gets Nothing. Callers such as
            ' the group builder then hand Nothing to ArrayCopy.
            MsgBoxOni(mvarCadenaTraduccion(557), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The read requests of one group. The whole lantern reads back every block the BASICA and PRO
    ''' builders write, at the same addresses and sizes for the current model, and then the status.
    ''' Rhythm records are read one per frame from their 72-byte slots. An unknown group gives an
    ''' empty list.
    ''' </summary>
    Public Function MontarGrupoTramas_LecturaDispositivo(ByVal SubComando As Integer) As List(Of Byte())
        Try
            Dim LT As New List(Of Byte())
            ' The address and size of each block read here must match the sizes that
            ' Rellenar_Controles_CONFIGURACION checks for that address. A reply shorter than that
            ' size is rejected there.
            If SubComando = SUBCOMANDO_LECTURA.LECTURA_MODO_PRODUCCION Then
                ' Address and size pairs, in the order the blocks are filled.
                Dim Bloques As New List(Of Integer) From {DIRECCION_MF05_MEMORIA_PRO_PANELES, 91, DIRECCION_MF05_MEMORIA_FOTOCELULA_UMBRAL_NOCHE, 49, DIRECCION_MF05_MEMORIA_PRO_OFFSET_LUXES, 3,
                    DIRECCION_MF05_MEMORIA_RITMOS_LATITUD_NS, IIf(mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09, 8, 3), DIRECCION_MF05_MEMORIA_PRO_PWM_MINIMO, IIf(mvarTipoBaliza = CTE_TIPO_BALIZA_MF09, 2, 1)}
                ' For example, an MF07 without the Bluetooth block gives six configuration
                ' requests plus the status request. An MF09 with the Bluetooth block gives eight
                ' plus the status request: panels 91, photocell 49, lux offset 3, latitude 8, PWM
                ' 2, PRO Bluetooth 1, Bluetooth 7 and date 3.
                If mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then Bloques.AddRange({DIRECCION_MEMORIA_MF09_PRO_BT, 1})
                ' The Bluetooth block is read under the same firmware condition it is written with,
                ' after the basic block so that its password text is the one that stays.
                If FirmwareConBloqueBluetooth() Then
                    Bloques.AddRange({DireccionBluetooth(), 7})
                End If
                Bloques.AddRange({DireccionFechaUltimaConfig(), 3})
                ' The list holds pairs, so Step 2 reads element i as the address and element i + 1
                ' as the byte count. An odd number of entries would index past the end and fall
                ' into the Catch.
                For i = 0 To Bloques.Count - 1 Step 2
                    ' Every block is requested with the CONFIGURACION subcommand. Only the address
                    ' tells the reply parser which block has arrived.
                    LT.Add(ArrayCopy(MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, Bloques(i), Bloques(i + 1))))
                Next
                ' The status request comes last, after all configuration blocks, and carries no
                ' address and no byte count.
                LT.Add(ArrayCopy(MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.ESTADO, 0, 0)))
            ElseIf SubComando = SUBCOMANDO_LECTURA.ESTADO_EXTRAS Or SubComando = SUBCOMANDO_LECTURA.PARAM_TEST Then
                ' These two reads are a single fixed request each, with no address or size.
                LT.Add(ArrayCopy(MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SubComando, 0, 0)))
            ElseIf SubComando = SUBCOMANDO_LECTURA.RITMOS_PERSONALES Or SubComando = SUBCOMANDO_LECTURA.RITMOS Then
                ' Records 1 to 6 are the personal rhythms, 7 to 256 the base table.
                Dim Primero As Integer = IIf(SubComando = SUBCOMANDO_LECTURA.RITMOS_PERSONALES, 1, 7)
                ' For example, the base table gives 250 requests and the personal rhythms give 6.
                Dim Ultimo As Integer = IIf(SubComando = SUBCOMANDO_LECTURA.RITMOS_PERSONALES, 6, 256)
                For n = Primero To Ultimo
                    ' Slot n starts (n - 1) * CTE_RITMOS_LEN bytes past the table start. With
                    ' 72-byte slots, record 7 starts 432 bytes in.
                    LT.Add(ArrayCopy(MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SubComando,
                        DIRECCION_MEMORIA_RITMOS + (n - 1) * CTE_RITMOS_LEN, CTE_RITMOS_LEN)))
                Next
            ElseIf SubComando = SUBCOMANDO_LECTURA.VERSION_TABLA_RITMOS Then
                LT.Add(ArrayCopy(MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SubComando, DIRECCION_MEMORIA_RITMOS_VERSION, 1)))
            End If
            ' An unknown subcommand returns an empty list, but a failure returns Nothing, so
            ' callers must handle both.
            Return LT
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Any model other than MF07 and MF08 gets the MF09 address.
    ''' </summary>
    Private Function DireccionBluetooth() As Integer
        If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then Return DIRECCION_MEMORIA_BLUETOOTH_POWER_MF07
        If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Then Return DIRECCION_MEMORIA_BLUETOOTH_POWER_MF08
        Return DIRECCION_MEMORIA_BLUETOOTH_POWER_MF09
    End Function

    ''' <summary>
    ''' Uses the same fallback as DireccionBluetooth: every model other than MF07 and MF08 is
    ''' treated as MF09.
    ''' </summary>
    Private Function DireccionFechaUltimaConfig() As Integer
        If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then Return DIRECCION_MEMORIA_MF07_FECHA_ULTIMA_CONF
        If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Then Return DIRECCION_MEMORIA_MF08_FECHA_ULTIMA_CONF
        Return DIRECCION_MEMORIA_MF09_FECHA_ULTIMA_CONF
    End Function

#End Region

#Region "Controles - Configuracion"

    ''' <summary>
    ''' Puts a configuration reply (command 0, subcommand 0) back where its bytes came from. The
    ''' address in bytes 7 to 9 says which block the data from byte 11 is; each block is undone
    ''' field by field as the BASICA and PRO builders wrote it. The MF09 log blocks go to the log
    ''' variables instead. A reply at an address no block starts at, or shorter than its block,
    ''' returns False.
    ''' </summary>
    Public Function Rellenar_Controles_CONFIGURACION(ByVal TramaIn() As Byte) As Boolean
        Try
            ' The block address is 24 bits, high byte first. For example, bytes 01 02 03 give
            ' 66051.
            Dim Direccion As Integer = TramaIn(7) * 65536 + TramaIn(8) * 256 + TramaIn(9)
            ' The data length is the reply length minus 13 framing bytes, so a 104-byte reply
            ' carries 91 data bytes. A 13-byte reply gives an empty array, and a shorter one
            ' throws and returns False.
            Dim d(TramaIn.Length - 14) As Byte
            Array.Copy(TramaIn, CTE_POSINI_DATOS_TRAMAS, d, 0, d.Length)
            ' 16-bit values are high byte first.
            Dim HL = Function(i As Integer) d(i) * 256 + d(i + 1)

            ' The first matching address wins. The fixed addresses are tested before the
            ' model-dependent Bluetooth and date addresses.
            If Direccion = DIRECCION_MF05_MEMORIA_PRO_PANELES Then
                ' Each block checks its size before touching any control, so a short reply changes
                ' nothing.
                If d.Length < 91 Then Return False
                With f05Configuracion
                    Rellenar_Control(.cmbConfProPanelesSolares, d(0))
                    Rellenar_Control(.cmbConfProColor, d(1))
                    Rellenar_Control(.cmbConfProDivergencia, d(2))
                    Rellenar_Control(.lblIoMaxima, HL(3))
                    Rellenar_Control(.cmbConfProTipoDestellador, d(5))
                    Rellenar_Control(.nudProTimeoutEfemerides, d(6))
                    Rellenar_Control(.nudProIrdaWakeUpMando, d(7))
                    Rellenar_Control(.nudProMinutosSleepGps, d(8))
                    Rellenar_Control(.nudProMinutosWakeUpGps, d(9))
                    Rellenar_Control(.nudProMinSatelitesSincroGps, d(10))
                    ' The quality byte is in tenths, so 25 shows as 2.5.
                    Rellenar_Control(.nudProCalidadMinGps, d(11) / 10)
                    Rellenar_Control(.nudProAlarmaBateriaOFF, BytesToFloat(d, 12, 4))
                    Rellenar_Control(.nudProAlarmaBateriaON, BytesToFloat(d, 16, 4))
                    Rellenar_Control(.txtProNsBaliza, BytesToString(d, 20, 8))
                    Rellenar_Control(.nudProVboost, BytesToFloat(d, 28, 4))
                    Rellenar_Control(.nudProVflotacion, BytesToFloat(d, 32, 4))
                    Rellenar_Control(.nudProVrecarga, BytesToFloat(d, 36, 4))
                    Rellenar_Control(.nudProTiempoAbsorcionBateria, d(40))
                    Rellenar_Control(.nudProFactorA, d(41))
                    Rellenar_Control(.nudProFactorB, d(42))
                    Rellenar_Control(.nudProFactorC, d(43))
                    Rellenar_Control(.nudProTiempoAutoSleep, HL(44))
                    Rellenar_Control(.cmbConfProHwLed, d(46))
                    Rellenar_Control(.txtProPartNumber, BytesToString(d, 47, 20))
                    ' The part number fills both the PRO page and the information page from the
                    ' same 20 bytes.
                    Rellenar_Control(f05Informacion.txtInfoPartNumber, BytesToString(d, 47, 20))
                    Rellenar_Control(.lblProPotenciaSolar, BytesToFloat(d, 67, 4))
                    Rellenar_Control(.lblProOrientacion, BytesToFloat(d, 71, 4))
                    Rellenar_Control(.lblProVmpp, BytesToFloat(d, 75, 4))
                    Rellenar_Control(.lblProTensionBaliza, BytesToFloat(d, 79, 4))
                    Rellenar_Control(.lblProPotenciaLed, BytesToFloat(d, 83, 4))
                    Rellenar_Control(.nudProFenvejecimiento, BytesToFloat(d, 87, 4))
                End With

            ElseIf Direccion = DIRECCION_MF05_MEMORIA_FOTOCELULA_UMBRAL_NOCHE Then
                If d.Length < 49 Then Return False
                Rellenar_Control(f05Fotocelula.nudFotoUmbralNoche, d(0))
                Rellenar_Control(f05Fotocelula.nudFotoUmbralDia, d(1))
                Rellenar_Control(f05Fotocelula.nudFotoRetardoFotocelula, d(2))
                ' Only the value SI checks a box. Any other byte unchecks it.
                Rellenar_Control(f05Fotocelula.chkFotoHibernacion, d(3) = SI)
                ' Month is passed before day, in the order the bytes arrive.
                Rellenar_Fecha(f05Fotocelula.dtpFotoHibernacion_FechaIni, d(4), d(5))
                Rellenar_Fecha(f05Fotocelula.dtpFotoHibernacion_FechaFin, d(6), d(7))
                Rellenar_Control(f05Fotocelula.chkFotoRelojAstronomico, d(8) = SI)
                Rellenar_Control(f05Fotocelula.nudFotoOffsetSeguridad, d(9))
                Rellenar_Control(f05Comunicacion.chkComBluetoothActivo, d(10) = SI)
                ' 255, 255 stands for a password that is not a number; the Bluetooth block holds
                ' its text.
                If Not (d(11) = 255 And d(12) = 255) Then Rellenar_Control(f05Comunicacion.txtComBluetoothPass, HL(11))
                Rellenar_Control(f05Comunicacion.txtComIrdaPass, HL(13))
                Rellenar_Control(f05GPS.chkGpsActivarSincro, d(15) = SI)
                Rellenar_Control(f05GPS.nudGpsOffsetSincronismo, d(16) / 10)
                ' The zone is the list entry whose hour (+12) and minutes were sent.
                Dim Zonas = f05GPS.cmbGpsZonasHorarias.DataSource
                For i = 0 To Zonas.Count - 1
                    ' Characters 5 to 7 are read as a signed hour and characters 9 to 10 as
                    ' minutes. For example, an entry reading -03 and 30 there matches d(17) = 9
                    ' and d(18) = 30. If no entry matches, the zone selection is left as it was.
                    If CInt(CStr(Zonas(i)).Substring(5, 3)) + 12 = d(17) AndAlso CInt(CStr(Zonas(i)).Substring(9, 2)) = d(18) Then
                        Rellenar_Control(f05GPS.cmbGpsZonasHorarias, i)
                        Exit For
                    End If
                Next
                Rellenar_Control(f05GPS.nudGpsHorarioVeranoMesIni, d(19))
                Rellenar_Control(f05GPS.nudGpsHorarioVeranoMesFin, d(20))
                Rellenar_Control(f05Ritmos.nudRitmoAlcanceMillas, d(21))
                Rellenar_Control(f05Ritmos.nudRitmoAlcanceCandelas, BytesToUint32(d, 22, 4))
                Rellenar_Control(f05Ritmos.nudRitmoSeleccionado, HL(26))
                ' The peak-hours byte is in tenths, like the quality and offset fields.
                Rellenar_Control(f05Ritmos.nudRitmoHorasPico, d(28) / 10)
                ' Byte 30 of this block is not read.
                Rellenar_Control(f05Ritmos.nudRitmosLatitud, d(29))
                Rellenar_Control(f05Ritmos.nudPowerAlBat_Atenuacion, d(31))
                Rellenar_Control(f05Ritmos.chkPowerAlBat_BT, d(32) = SI)
                Rellenar_Control(f05Ritmos.chkPowerAlBat_GPS, d(33) = SI)
                ' The 15-byte name ends at byte 48, which is why the block needs 49 bytes.
                Rellenar_Control(f05Informacion.txtInfoNombre, BytesToString(d, 34, 15))

            ElseIf Direccion = DIRECCION_MF05_MEMORIA_PRO_OFFSET_LUXES Then
                If d.Length < 3 Then Return False
                ' Bit 7 is the sign of the lux offset; FPWM is sent in hundredths.
                Rellenar_Control(f05Configuracion.nudProOffsetLuxes, IIf(d(0) >= 128, 128 - d(0), d(0)))
                ' For example, 01 F4 is 500 hundredths, which shows as 5.
                Rellenar_Control(f05Configuracion.nudConfProFpwm, HL(1) / 100)

            ElseIf Direccion = DIRECCION_MF05_MEMORIA_RITMOS_LATITUD_NS Then
                ' These are the same 8-or-3 size rule and the same model test used when the read
                ' list is built.
                If d.Length < IIf(mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09, 8, 3) Then Return False
                Rellenar_Control(f05Ritmos.cmbLatitud, d(0))
                Rellenar_Control(f05Fotocelula.cmbFotoModoFuncionamiento, d(1))
                Rellenar_Control(f05Fotocelula.nudFotoAtenuacionNocturna, d(2))
                If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                    ' The temperature alarm is a 4-byte float at bytes 3 to 6, present only on
                    ' MF08 and MF09.
                    Rellenar_Control(f05Ritmos.nudPowerAlarmaTemperatura, BytesToFloat(d, 3, 4))
                    Rellenar_Control(f05Ritmos.nudPowerAlTemp_Atenuacion, d(7))
                End If

            ElseIf Direccion = DIRECCION_MF05_MEMORIA_PRO_PWM_MINIMO Then
                If d.Length < IIf(mvarTipoBaliza = CTE_TIPO_BALIZA_MF09, 2, 1) Then Return False
                Rellenar_Control(f05Configuracion.lblIoMinPorcentaje, d(0))
                ' On MF09 the second byte is the display rotation flag, which is why that model
                ' reads 2 bytes here.
                If mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then Rellenar_Control(f05Configuracion.chkRotarDisplay, d(1) = SI)

            ElseIf Direccion = DIRECCION_MEMORIA_MF09_PRO_BT And mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                If d.Length < 1 Then Return False
                Rellenar_Control(f05Configuracion.chkProBluetoothActivo, d(0) = SI)

            ElseIf Direccion = DireccionBluetooth() Then
                If d.Length < 7 Then Return False
                ' The power is stored inverted (index 0 is sent as 4).
                Rellenar_Control(f05Comunicacion.cmbComPotenciaBluetooth, 4 - d(0))
                Rellenar_Control(f05Comunicacion.txtComBluetoothPass, BytesToString(d, 1, 6))

            ElseIf Direccion = DireccionFechaUltimaConfig() Then
                If d.Length < 3 Then Return False
                ' Day, month and year - 2000.
                Dim Fecha As String = d(0).ToString("00") & "/" & d(1).ToString("00") & "/" & (2000 + d(2))
                ' An invalid date, such as the zero bytes of a fresh memory, leaves the label
                ' unchanged.
                If EsFechaValida(Fecha) Then Rellenar_Control(f05Telemandos.lblFechaUltimaConfig, mvarCadenaTraduccion(973) & Fecha)

            ElseIf Direccion = DIRECCION_MEMORIA_MF09_INCIDENCIAS_TOTALES Then
                If d.Length < 3 Then Return False
                ' Total incidents, high byte first, then the incidents currently held.
                mvarNumIncidenciasTotales = HL(0)
                ' These two counters live in module variables, not controls, for the log-reading
                ' code.
                mvarNumIncidenciasActuales = d(2)

            ElseIf Direccion >= DIRECCION_MEMORIA_MF09_INCIDENCIAS_MIN And Direccion < DIRECCION_MEMORIA_MF09_INCIDENCIAS_MAX Then
                ' Incident chunks arrive in address order and are appended.
                Dim Anterior As Integer = mvarLecturaIncidencias.Length
                ' mvarLecturaIncidencias must already be an array, even an empty one, before the
                ' first chunk. Reading Length on Nothing would throw and the chunk would return
                ' False. For example, 100 bytes held plus a 60-byte chunk gives 160 bytes.
                ReDim Preserve mvarLecturaIncidencias(Anterior + d.Length - 1)
                Array.Copy(d, 0, mvarLecturaIncidencias, Anterior, d.Length)

            ElseIf Direccion = DIRECCION_MEMORIA_MF09_LOG Then
                If d.Length < CTE_NUM_BYTES_LOG Then Return False
                ' The whole block is kept, even when it is longer than CTE_NUM_BYTES_LOG.
                mvarLecturaLog = d

            Else
                ' Returning False here means an address that no known block starts at.
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Any exception, such as an index outside the data or an unparsable zone entry, also
            ' returns False. Controls already filled from the block keep their new values.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A day/month field comes back as month and day bytes. A date that cannot exist (a fresh
    ''' memory gives 0, 0) is shown as 1 January, the value Inicializar_Controles gives.
    ''' </summary>
    Private Sub Rellenar_Fecha(Ctrl As Control, Mes As Byte, Dia As Byte)
        ' The month and day are checked against the current year. Verificar_Limites_Control_Fecha
        ' decides what comes back for impossible values.
        Dim Fecha As Date = Verificar_Limites_Control_Fecha(Now.Year, Mes, Dia, Ctrl)
        ' A returned year of 2000 is taken as the sign that the month and day were rejected, and
        ' the control gets "0000".
        If Fecha.Year = 2000 Then
            Rellenar_Control(Ctrl, "0000")
        Else
            ' The text is day then month, so 3 May is written as "0305".
            Rellenar_Control(Ctrl, Fecha.Day.ToString("00") & Fecha.Month.ToString("00"))
        End If
    End Sub

#End Region

#Region "Listas de controles"

    ''' <summary>
    ''' The controls each section holds: key = control name, value(0) = the caption used in
    ''' messages. The sections are the ones the files, the change marks and the general list use;
    ''' the information page's name from DetectarCambioDeContenido ("05Informacion") gives its
    ''' section. Only ConfigPro holds cmbConfProPanelesSolares, which tells a PRO file from
    ''' a main file. Any other name gives an empty list.
    ''' </summary>
    Public Function GetListaControles(ByVal TipoIn As String) As SortedList(Of String, String())
        Dim T() As String = mvarCadenaTraduccion
        ' A SortedList keeps keys in alphabetical order, not in the order they are added. It also
        ' throws on a duplicate key.
        Dim Lista As New SortedList(Of String, String())
        Select Case TipoIn
            Case CTE_TIPO_COMUNICACION
                Lista.Add("chkComBluetoothActivo", {T(21)})
                Lista.Add("txtComBluetoothPass", {T(20)})
                Lista.Add("cmbComPotenciaBluetooth", {T(1050)})
                Lista.Add("nudComBluetoothTiempoWakeUp", {T(17)})
                Lista.Add("nudComBluetoothTiempoSleep", {T(16)})
                Lista.Add("txtComIrdaPass", {T(8)})
            Case CTE_TIPO_FOTOCELULA
                Lista.Add("cmbFotoModoFuncionamiento", {T(70)})
                Lista.Add("nudFotoAtenuacionNocturna", {T(828)})
                Lista.Add("nudFotoUmbralNoche", {T(67)})
                Lista.Add("nudFotoUmbralDia", {T(68)})
                Lista.Add("nudFotoRetardoFotocelula", {T(69)})
                Lista.Add("chkFotoHibernacion", {T(71)})
                Lista.Add("dtpFotoHibernacion_FechaIni", {T(65)})
                ' Both hibernation dates share caption 65, and each needs its own key.
                Lista.Add("dtpFotoHibernacion_FechaFin", {T(65)})
                Lista.Add("chkFotoRelojAstronomico", {T(75)})
                Lista.Add("nudFotoOffsetSeguridad", {T(570)})
            Case CTE_TIPO_GPS
                Lista.Add("chkGpsActivarSincro", {T(92)})
                Lista.Add("nudGpsOffsetSincronismo", {T(87)})
                Lista.Add("cmbGpsZonasHorarias", {T(83)})
            Case CTE_TIPO_ESTADO_GPS_PARTE_1
                Lista.Add("txtGpsFechaHoraUTC", {"UTC"})
                Lista.Add("txtGpsFechaHoraLocal", {"Local"})
            Case CTE_TIPO_ESTADO_GPS_PARTE_2
                Lista.Add("txtGpsOrtoLocal", {"Orto"})
                Lista.Add("txtGpsOcasoLocal", {"Ocaso"})
                Lista.Add("lblGpsActualmenteEsHorarioVerano", {T(89)})
            Case CTE_TIPO_ESTADO_GPS_PARTE_3
                ' The summer-time settings go into the main file with the GPS section.
                Lista.Add("chkGpsConZonaVerano", {T(89)})
                Lista.Add("nudGpsHorarioVeranoMesIni", {T(90)})
                Lista.Add("nudGpsHorarioVeranoMesFin", {T(90)})
            Case CTE_TIPO_ESTADO_GPS_PARTE_4
                Lista.Add("txtGpsSatelitesEnUso", {T(84)})
                Lista.Add("txtGpsSatelitesDetectados", {T(85)})
                Lista.Add("txtGpsCalidadGPS", {"QGPS"})
                Lista.Add("txtGpsLatReal", {T(81)})
                Lista.Add("txtGpsLonReal", {T(82)})
            Case CTE_TIPO_RITMOS
                Lista.Add("nudRitmoAlcanceMillas", {T(195)})
                Lista.Add("nudRitmoAlcanceCandelas", {T(192)})
                Lista.Add("nudRitmoSeleccionado", {T(193)})
                Lista.Add("nudRitmoHorasPico", {T(189)})
                Lista.Add("nudRitmosLatitud", {T(190)})
                ' The numeric and combo latitude controls share caption 190.
                Lista.Add("cmbLatitud", {T(190)})
            Case CTE_TIPO_POWER_PARTE_1
                Lista.Add("nudPowerAlBat_Atenuacion", {T(201)})
                Lista.Add("chkPowerAlBat_BT", {T(207)})
                Lista.Add("chkPowerAlBat_GPS", {T(206)})
            Case CTE_TIPO_POWER_PARTE_2
                Lista.Add("nudPowerAlarmaTemperatura", {T(203)})
                Lista.Add("nudPowerAlTemp_Atenuacion", {T(208)})
            Case CTE_TIPO_POWER_PARTE_3
                Lista.Add("nudRitmoCeroActivado", {T(210)})
            Case CTE_TIPO_CONFIG_PRO
                With Lista
                    .Add("cmbConfProTipoDestellador", {T(743)})
                    .Add("cmbConfProHwLed", {T(733)})
                    .Add("cmbConfProPanelesSolares", {T(103)})
                    .Add("cmbConfProColor", {T(58)})
                    .Add("cmbConfProDivergencia", {T(59)})
                    .Add("lblIoMaxima", {T(46)})
                    .Add("lblIoMinPorcentaje", {"Io min (%)"})
                    .Add("nudConfProFpwm", {"FPWM"})
                    .Add("nudProMinutosWakeUpGps", {T(53)})
                    .Add("nudProMinutosSleepGps", {T(50)})
                    .Add("nudProMinSatelitesSincroGps", {T(52)})
                    .Add("nudProCalidadMinGps", {T(51)})
                    .Add("nudProTimeoutEfemerides", {T(48)})
                    .Add("nudProIrdaWakeUpMando", {T(54)})
                    .Add("nudProTiempoAutoSleep", {T(57)})
                    .Add("nudProAlarmaBateriaON", {T(56)})
                    .Add("nudProAlarmaBateriaOFF", {T(55)})
                    .Add("nudProOffsetLuxes", {T(776)})
                    .Add("txtProNsBaliza", {T(135)})
                    .Add("txtProPartNumber", {T(124)})
                    .Add("nudProVboost", {T(744)})
                    .Add("nudProVflotacion", {T(745)})
                    .Add("nudProVrecarga", {T(753)})
                    .Add("nudProTiempoAbsorcionBateria", {T(746)})
                    .Add("nudProFactorA", {T(748)})
                    .Add("nudProFactorB", {T(749)})
                    .Add("nudProFactorC", {T(750)})
                    .Add("chkRotarDisplay", {"Rotar display"})
                    .Add("chkProBluetoothActivo", {"Bluetooth"})
                End With
            Case CTE_TIPO_CALCULOS
                Lista.Add("lblProPotenciaSolar", {T(44)})
                Lista.Add("lblProOrientacion", {T(43)})
                Lista.Add("lblProVmpp", {T(42)})
                Lista.Add("lblProTensionBaliza", {T(41)})
                Lista.Add("lblProPotenciaLed", {T(40)})
                Lista.Add("nudProFenvejecimiento", {T(39)})
            Case CTE_TIPO_INFO_RITMO_23
                Lista.Add("lblProRitmo23Activo", {T(33)})
                Lista.Add("lblProRitmo23Alcance", {T(35)})
                Lista.Add("lblProRitmo23Iefectiva", {T(34)})
            ' All three section names give the same single name control.
            Case CTE_TIPO_NOMBRE_BALIZA, CTE_TIPO_ESTADO, "05Informacion"
                Lista.Add("txtInfoNombre", {T(131)})
            Case CTE_TIPO_VERSION_TABLA_RITMOS
                Lista.Add("txtRitmosVersionTabla", {T(117)})
            Case CTE_TIPO_VERSION_SISTEMA
                Lista.Add("lblInfoVersionFirmware", {T(120)})
                Lista.Add("lblInfoVersionHardware", {T(121)})
            Case CTE_TIPO_TEST
                Lista.Add("txtTestTensionBateria", {T(226)})
                ' The colon is removed so the caption reads cleanly inside messages.
                Lista.Add("txtTestFotocelulaLux", {T(155).Replace(":", "")})
                Lista.Add("txtPWMAplicadoLeds", {T(219)})
                Lista.Add("txtTestPwmEstadoBateria", {T(670)})
                Lista.Add("txtTestTemperatura", {T(223)})
                Lista.Add("txtTestEstadoCarga", {T(669)})
            Case CTE_TIPO_ALARMAS_TEST
                Lista.Add("txtTelemandosAlarmas", {T(cFrase_Alarmas)})
            Case CTE_TIPO_ALARMAS_INFO
                Lista.Add("txtInformacionAlarmas", {T(cFrase_Alarmas)})
            Case CTE_TIPO_ESTADO_ACTUAL
                ' The main window's status summary, which the status parsers fill.
                Lista.Add("txtMainModoFotocelula", {T(cCFR10).Replace(":", "")})
                Lista.Add("txtMainGpsActivo", {T(cCFR09).Replace(":", "")})
                Lista.Add("txtMainBluetoothActivado", {T(cCFR15).Replace(":", "")})
                Lista.Add("txtMainIrdaActivado", {T(cCF14).Replace(":", "")})
                Lista.Add("txtMainVbat", {"Vbat"})
            Case CTE_TIPO_CONFIG, CTE_TIPO_TELEMANDOS
                ' The whole page: its sections together.
                Dim Secciones() As String = IIf(TipoIn = CTE_TIPO_CONFIG, {CTE_TIPO_CONFIG_PRO, CTE_TIPO_CALCULOS, CTE_TIPO_INFO_RITMO_23},
                                                {CTE_TIPO_TEST, CTE_TIPO_ALARMAS_TEST})
                For Each Seccion In Secciones
                    ' The recursion is one level deep because the listed sections are leaf cases.
                    For Each Par In GetListaControles(Seccion)
                        ' A control name present in two merged sections would throw here. With no
                        ' Try in this function, that exception reaches the caller.
                        Lista.Add(Par.Key, Par.Value)
                    Next
                Next
        End Select
        ' Any section name not listed above returns an empty list.
        Return Lista
    End Function

#End Region

End Module
