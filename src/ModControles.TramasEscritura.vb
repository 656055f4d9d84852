' Builds the write frames sent to the device, either from the values in the configuration forms or
' from rhythm text files, and returns them as lists of byte arrays.
' MontarGrupoTramas_EscrituraDispositivo picks a builder by subcommand. Each builder packs a
' payload at fixed byte offsets, checks its size with Revision_Size_Trama, and wraps it with
' MontarTrama_EscrituraDispositivo_General, which adds the header, the memory address, the lengths
' and room for the CRC. Module state steers the work: mvarTipoBaliza and mvarFirmwareBaliza choose
' blocks and addresses, mvarCabeceraTramaRespuesta supplies header bytes, mvarTecnicoMantenimiento
' keeps the technician name, and GuardarFichero collects a text dump of rhythm lines. Builders
' catch their own exceptions, report them through MsgBoxOni and return Nothing.
Imports System.IO

Partial Module ModControles

#Region "METODOS PARA MONTAR TRAMAS DE ESCRITURA"

    'Solo estos firmwares tienen el bloque Bluetooth: se escribe y se lee con la misma condición
    Private Function FirmwareConBloqueBluetooth() As Boolean
        ' AndAlso binds tighter than Or, so each line is a separate type-and-firmware test, and
        ' IsNumeric guards the comparison within its own line; any other type gives False.
        Return mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= CTE_FIRMWARE_MF07_BT_ALFANUM _
            Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= CTE_FIRMWARE_MF08_BT_ALFANUM _
            Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= CTE_FIRMWARE_MF09_BT_ALFANUM
    End Function

    ''' <summary>
    ''' Returns the frames in this order: Bluetooth (types 2, 3 and 5 only), alarms, basic settings,
    ''' date (types 2, 3 and 5 only). Any conversion or overflow error shows message 555 and returns Nothing, never a
    ''' partial list.
    ''' </summary>
    Public Function MontarTramaEscrituraDispositivo_BASICA() As List(Of Byte())
        Try
            Dim LT As New List(Of Byte())
            Dim buffer() As Byte
            Dim TramaaGuardar() As Byte
            Dim clave() As Byte

            Dim mData(3) As Byte
            ' The Bluetooth payload is 7 bytes: a power byte followed by the first six password
            ' characters.
            If FirmwareConBloqueBluetooth() Then

                Dim ultimoItem As Integer = 0
                Dim datosAux(6) As Byte
                ultimoItem = 0
                ' Power is stored inverted from the combo index: index 0 gives 4 and index 4 gives
                ' 0. A larger index makes the value negative, the Byte assignment throws, and the
                ' method ends in the Catch.
                datosAux(ultimoItem) = 4 - f05Comunicacion.cmbComPotenciaBluetooth.SelectedIndex
                clave = System.Text.Encoding.ASCII.GetBytes(f05Comunicacion.txtComBluetoothPass.Text)
                ' Resizing to nine bytes pads a short password with zero bytes and cuts a long
                ' one, so the loop can always read indices 0 to 5. Encoding.ASCII turns non-ASCII
                ' characters into '?'.
                ReDim Preserve clave(8)
                If Not IsNothing(clave) Then
                    For i = 0 To 5
                        ultimoItem = ultimoItem + 1
                        datosAux(ultimoItem) = clave(i)
                    Next
                Else
                    Return Nothing
                End If

                ' After the loop ultimoItem is 6, the last index of datosAux, so warning 156
                ' appears only if the array size and the loop disagree.
                Revision_Size_Trama(datosAux, ultimoItem, 156)
                ' The address differs per type. FirmwareConBloqueBluetooth only lets these three
                ' types in, so one branch always runs.
                If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then
                    datosAux = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.CONFIGURACION_NO_BASICA, datosIn:=datosAux, PosIni:=DIRECCION_MEMORIA_BLUETOOTH_POWER_MF07)
                ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Then
                    datosAux = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.CONFIGURACION_NO_BASICA, datosIn:=datosAux, PosIni:=DIRECCION_MEMORIA_BLUETOOTH_POWER_MF08)
                ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                    datosAux = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.CONFIGURACION_NO_BASICA, datosIn:=datosAux, PosIni:=DIRECCION_MEMORIA_BLUETOOTH_POWER_MF09)
                End If
                LT.Add(ArrayCopy(datosAux))
            End If

            'ALARMAS
            Dim datosAlarmas(7) As Byte
            ' Alarm payload: byte 0 is the latitude combo index, byte 1 the photocell mode index,
            ' byte 2 the night attenuation. MF08 and MF09 add a four-byte temperature threshold
            ' from FloatToBytes in bytes 3-6 and its attenuation in byte 7.
            datosAlarmas(0) = f05Ritmos.cmbLatitud.SelectedIndex
            datosAlarmas(1) = f05Fotocelula.cmbFotoModoFuncionamiento.SelectedIndex
            ' Assigning a Decimal to a Byte rounds to the nearest integer and throws outside
            ' 0-255, which fails the whole method.
            datosAlarmas(2) = f05Fotocelula.nudFotoAtenuacionNocturna.Value
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                mData = FloatToBytes(CSng(f05Ritmos.nudPowerAlarmaTemperatura.Value))
                If Not IsNothing(mData) Then
                    datosAlarmas(3) = mData(0)
                    datosAlarmas(4) = mData(1)
                    datosAlarmas(5) = mData(2)
                    datosAlarmas(6) = mData(3)
                Else
                    Return Nothing
                End If
                datosAlarmas(7) = f05Ritmos.nudPowerAlTemp_Atenuacion.Value
            Else
                ' Other types keep only the first three bytes, so their frame at the latitude
                ' address is three bytes long.
                ReDim Preserve datosAlarmas(2)
            End If
            TramaaGuardar = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.CONFIGURACION_NO_BASICA, datosIn:=datosAlarmas,
                         PosIni:=DIRECCION_MF05_MEMORIA_RITMOS_LATITUD_NS)
            LT.Add(ArrayCopy(TramaaGuardar))

            Dim cont As Integer
            cont = -1
            ' The basic payload is 49 bytes (indices 0-48). cont is incremented before each store,
            ' so it always holds the last written index, and Revision_Size_Trama compares it with
            ' 48 under tag 3.
            ReDim buffer(48)

            cont = cont + 1
            buffer(cont) = f05Fotocelula.nudFotoUmbralNoche.Value

            cont = cont + 1
            buffer(cont) = f05Fotocelula.nudFotoUmbralDia.Value

            cont = cont + 1
            buffer(cont) = f05Fotocelula.nudFotoRetardoFotocelula.Value

            cont = cont + 1
            buffer(cont) = IIf(f05Fotocelula.chkFotoHibernacion.Checked, SI, NO)

            cont = cont + 1
            ' Hibernation start and end are sent as month then day; the year is not sent.
            buffer(cont) = f05Fotocelula.dtpFotoHibernacion_FechaIni.Value.Value.Month

            cont = cont + 1
            buffer(cont) = f05Fotocelula.dtpFotoHibernacion_FechaIni.Value.Value.Day

            cont = cont + 1
            buffer(cont) = f05Fotocelula.dtpFotoHibernacion_FechaFin.Value.Value.Month

            cont = cont + 1
            buffer(cont) = f05Fotocelula.dtpFotoHibernacion_FechaFin.Value.Value.Day

            cont = cont + 1
            buffer(cont) = IIf(f05Fotocelula.chkFotoRelojAstronomico.Checked, SI, NO)

            cont = cont + 1
            buffer(cont) = f05Fotocelula.nudFotoOffsetSeguridad.Value

            cont = cont + 1
            buffer(cont) = IIf(f05Comunicacion.chkComBluetoothActivo.Checked, SI, NO)

            ' The same text also feeds the ASCII password of the Bluetooth block. Here a number
            ' below 65535 is sent as 16 bits, high byte first, e.g. "1234" gives 4 and 210;
            ' anything else gives 255 and 255.
            If IsNumeric(f05Comunicacion.txtComBluetoothPass.Text) AndAlso f05Comunicacion.txtComBluetoothPass.Text < 65535 Then
                cont = cont + 1
                buffer(cont) = CLng(f05Comunicacion.txtComBluetoothPass.Text) \ 256

                cont = cont + 1
                buffer(cont) = CDbl(f05Comunicacion.txtComBluetoothPass.Text) Mod 256
            Else
                cont = cont + 1
                buffer(cont) = 255

                cont = cont + 1
                buffer(cont) = 255
            End If

            ' The IrDA password has no fallback: text that is not an integer from 0 to 65535 makes
            ' the conversion or the Byte assignment throw, so the whole method returns Nothing.
            cont = cont + 1
            buffer(cont) = CLng(f05Comunicacion.txtComIrdaPass.Text) \ 256

            cont = cont + 1
            buffer(cont) = CDbl(f05Comunicacion.txtComIrdaPass.Text) Mod 256

            cont = cont + 1
            buffer(cont) = IIf(f05GPS.chkGpsActivarSincro.Checked, SI, NO)

            cont = cont + 1
            ' Scaling by ten keeps one decimal, e.g. 1.5 gives 15; values above 25.5 overflow the
            ' byte.
            buffer(cont) = f05GPS.nudGpsOffsetSincronismo.Value * 10

            cont = cont + 1
            ' The zone text is read by position. Characters 5-7 are a signed hour stored with a
            ' +12 offset, e.g. "-05" gives 7, and characters 9-10 are minutes. Text laid out
            ' differently throws.
            buffer(cont) = CInt(f05GPS.cmbGpsZonasHorarias.Text.ToString.Substring(5, 3)) + 12

            cont = cont + 1
            buffer(cont) = CInt(f05GPS.cmbGpsZonasHorarias.Text.Substring(9, 2))

            cont = cont + 1
            buffer(cont) = f05GPS.nudGpsHorarioVeranoMesIni.Value

            cont = cont + 1
            buffer(cont) = f05GPS.nudGpsHorarioVeranoMesFin.Value

            cont = cont + 1
            buffer(cont) = f05Ritmos.nudRitmoAlcanceMillas.Value

            ' Intensity takes four bytes in the order Uint32ToBytes returns them; CUInt throws on
            ' a negative value.
            mData = Uint32ToBytes(CUInt(f05Ritmos.nudRitmoAlcanceCandelas.Value))
            If Not IsNothing(mData) Then
                cont = cont + 1
                buffer(cont) = mData(0)

                cont = cont + 1
                buffer(cont) = mData(1)

                cont = cont + 1
                buffer(cont) = mData(2)

                cont = cont + 1
                buffer(cont) = mData(3)
            Else
                Return Nothing
            End If

            cont = cont + 1
            ' The rhythm number is split high byte first, e.g. 300 gives 1 and 44.
            buffer(cont) = f05Ritmos.nudRitmoSeleccionado.Value \ 256

            cont = cont + 1
            buffer(cont) = f05Ritmos.nudRitmoSeleccionado.Value Mod 256

            cont = cont + 1
            buffer(cont) = f05Ritmos.nudRitmoHorasPico.Value * 10

            cont = cont + 1
            buffer(cont) = f05Ritmos.nudRitmosLatitud.Value

            cont = cont + 1
            ' Offset 30 is always written as zero.
            buffer(cont) = 0

            cont = cont + 1
            buffer(cont) = f05Ritmos.nudPowerAlBat_Atenuacion.Value

            cont = cont + 1
            buffer(cont) = IIf(f05Ritmos.chkPowerAlBat_BT.Checked, SI, NO)

            cont = cont + 1
            buffer(cont) = IIf(f05Ritmos.chkPowerAlBat_GPS.Checked, SI, NO)


            ' The name fills bytes 34-48. It is zero-padded when short and cut to 15 characters
            ' when long.
            clave = System.Text.Encoding.ASCII.GetBytes(f05Informacion.txtInfoNombre.Text)
            ReDim Preserve clave(14)
            If Not IsNothing(clave) Then
                For i = 0 To 14
                    cont = cont + 1
                    buffer(cont) = clave(i)
                Next
            Else
                Return Nothing
            End If

            Revision_Size_Trama(buffer, cont, 3)
            TramaaGuardar = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, datosIn:=buffer,
                         PosIni:=DIRECCION_MF05_MEMORIA_FOTOCELULA_UMBRAL_NOCHE)
            LT.Add(ArrayCopy(TramaaGuardar))


            'FECHA
            ReDim buffer(2)
            ' Date payload: day, month, and year minus 2000, one byte each.
            cont = 0
            buffer(cont) = Now.Day
            cont = cont + 1
            buffer(cont) = Now.Month
            cont = cont + 1
            buffer(cont) = Now.Year - 2000
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then
                buffer = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.CONFIGURACION_NO_BASICA, datosIn:=buffer,
                                                              PosIni:=DIRECCION_MEMORIA_MF07_FECHA_ULTIMA_CONF)
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Then
                buffer = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.CONFIGURACION_NO_BASICA, datosIn:=buffer,
                                                              PosIni:=DIRECCION_MEMORIA_MF08_FECHA_ULTIMA_CONF)
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                buffer = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.CONFIGURACION_NO_BASICA, datosIn:=buffer,
                                                              PosIni:=DIRECCION_MEMORIA_MF09_FECHA_ULTIMA_CONF)
            End If
            ' Types without an address branch above get no date frame, since only these three
            ' types add it.
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then LT.Add(ArrayCopy(buffer))

            Return LT

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(555), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The first line must be an integer from 1 to 255. A decimal passes IsNumeric and is rounded
    ''' by CInt. An empty file makes index 0 throw, which is reported as message 557 rather than
    ''' 556.
    ''' </summary>
    Public Function MontarTramaEscrituraDispositivo_RITMOS_VERSION_TABLA(ByVal RutaFichero As String) As List(Of Byte())
        Try
            Dim contenidoFichero() As String
            Dim contenidoLinea1 As String
            contenidoFichero = File.ReadAllLines(RutaFichero, System.Text.Encoding.UTF8)
            contenidoLinea1 = contenidoFichero(0)
            Dim VersionMapa As Integer = -1
            If IsNumeric(contenidoLinea1) AndAlso CInt(contenidoLinea1) > 0 AndAlso CInt(contenidoLinea1) < 256 Then
                VersionMapa = CInt(contenidoLinea1)
            End If
            If VersionMapa = -1 Then
                MsgBoxOni(mvarCadenaTraduccion(556) & "[1]", MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
                Return Nothing
            End If

            Dim ultimaPos As Integer
            ultimaPos = 1
            Dim LT As New List(Of Byte())
            Dim buffer() As Byte
            ' The payload is the single version byte, so the size check with last index 0 always
            ' matches.
            ReDim buffer(ultimaPos - 1)
            buffer(0) = VersionMapa
            Revision_Size_Trama(TramaIn:=buffer, ultimaPos:=0, Referencia:=4)
            buffer = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.VERSION_TABLA_RITMOS, datosIn:=buffer,
                         PosIni:=DIRECCION_MEMORIA_RITMOS_VERSION)
            LT.Add(ArrayCopy(buffer))
            Return LT
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(557), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    Public Function MontarTramaEscrituraDispositivo_INICIALIZAR_LOGS() As List(Of Byte())
        Try
            ' The name is asked for once and kept in mvarTecnicoMantenimiento, so later calls
            ' reuse it without prompting. Cancelling the InputBox yields an empty string and
            ' aborts.
            If mvarTecnicoMantenimiento = "" Then
                mvarTecnicoMantenimiento = InputBox("Introduzca su nombre (15 caracteres máximo.)", "Nombre")
                If mvarTecnicoMantenimiento = "" Then
                    MsgBoxOni("El nombre del técnico no puede quedar vacío.", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Return Nothing
                End If
            End If
            Dim LT As New List(Of Byte())
            Dim buffer() As Byte

            ' 70-byte payload: bytes 0-54 stay zero and the name takes 55-69, since ultimaPos
            ' starts at 54 and is incremented before each store.
            ReDim buffer(69)
            Dim ultimaPos As Integer
            ultimaPos = 54
            'NOMBRE
            Dim clave() As Byte
            clave = System.Text.Encoding.ASCII.GetBytes(mvarTecnicoMantenimiento)
            ' Names longer than 15 characters are cut here; shorter ones are zero-padded.
            ReDim Preserve clave(14)
            If Not IsNothing(clave) Then
                For i = 0 To 14
                    ultimaPos = ultimaPos + 1
                    buffer(ultimaPos) = clave(i)
                Next
            End If
            Revision_Size_Trama(buffer, 69, 5)

            ' Both frames use MF09 addresses whatever mvarTipoBaliza holds.
            buffer = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.CONFIGURACION_NO_BASICA, datosIn:=buffer,
                                                              PosIni:=DIRECCION_MEMORIA_MF09_LOG)
            LT.Add(ArrayCopy(buffer))

            ' The second frame writes three zero bytes at the
            ' DIRECCION_MEMORIA_MF09_INCIDENCIAS_TOTALES address.
            ReDim buffer(2)
            buffer = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.CONFIGURACION_NO_BASICA, datosIn:=buffer,
                                                          PosIni:=DIRECCION_MEMORIA_MF09_INCIDENCIAS_TOTALES)
            LT.Add(ArrayCopy(buffer))
            Return LT
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(557), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    Public Function MontarTramaEscrituraDispositivo_RITMOS(ByVal RutaFichero As String) As List(Of Byte())
        Try
            Dim contenidoFichero() As String
            ' An empty file makes index 0 throw, which is reported as message 559.
            contenidoFichero = File.ReadAllLines(RutaFichero, System.Text.Encoding.UTF8)
            Dim LT As New List(Of Byte())
            Dim GR As Byte()
            Dim errores As String = ""
            Dim primeraLinea As Integer = 1
            Dim compensacion As Integer = 0

            ' A first line shorter than seven characters is taken as a version line followed by
            ' one more header line, so data starts at index 2. Otherwise only index 0 is skipped.
            If contenidoFichero(0).Length < 7 Then
                primeraLinea = 2
                compensacion = 5
            End If

            For i = primeraLinea To contenidoFichero.Length - 1
                ' A line that fails is skipped, not fatal: the other lines are still returned, so
                ' the caller can get a partial list after the warning.
                GR = LineaRitmoToBytes(contenidoFichero(i))
                If Not IsNothing(GR) Then
                    LT.Add(ArrayCopy(GR))
                Else
                    ' The reported number is the array index plus compensacion, e.g. a bad line at
                    ' index 3 is listed as 3 without a version line and as 8 with one.
                    errores = errores & compensacion + i & ", "
                End If
            Next

            If errores <> "" Then
                ' The trailing ", " becomes a period, e.g. "3, 8, " turns into "3, 8.".
                errores = Mid(errores, 1, errores.Length - 2) & "."
                MsgBoxOni(mvarCadenaTraduccion(558) & errores, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If

            Return LT
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(559), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    Private Function LineaRitmoToBytes(ByVal CadenaIn As String) As Byte()
        Try
            CadenaIn = CorreccionDecimal_EnCadena(CadenaIn)
            Dim LongitudLineaRitmo As Integer = CTE_RITMOS_LEN
            ' Fields are tab-separated: 0 is the rhythm number, 1 the name, 2 and 4 values scaled
            ' by 20, 3 a percentage, and from 5 on pairs of intermediate values.
            Dim CamposLinea() As String = Split(CadenaIn, vbTab)
            If CamposLinea.Length < 7 OrElse Not IsNumeric(CamposLinea(0)) Then
                Return Nothing
            End If

            Dim coordX As Integer
            coordX = CInt(CamposLinea(0))
            ' coordX from 1 to 256 picks a fixed-size slot at DIRECCION_MEMORIA_RITMOS +
            ' (coordX-1)*CTE_RITMOS_LEN, e.g. 3 lands two slots past the base.
            If coordX < 1 OrElse coordX > 256 Then
                Return Nothing
            End If
            Dim Pos_Ptos_Intermed As Integer = 0
            Dim num_ptos_Intermed As Integer = 0
            Dim Tr() As Byte
            ReDim Tr(LongitudLineaRitmo - 1)
            Dim PosIni As Integer
            PosIni = DIRECCION_MEMORIA_RITMOS + ((coordX) - 1) * CTE_RITMOS_LEN

            Dim posi As Integer = -1
            posi = posi + 1

            ' The rhythm number goes in bytes 0-1, high byte first, e.g. 256 gives 1 and 0.
            Tr(posi) = CLng(CamposLinea(0)) \ 256
            posi = posi + 1

            Tr(posi) = CDbl(CamposLinea(0)) Mod 256

            If CamposLinea(1) = "" Then
                Return Nothing
            End If

            ' The percentage must not exceed 100 once "%" is removed; non-numeric text throws and
            ' the line is rejected.
            If (CDbl(CamposLinea(3).Replace("%", "")) > 100) Then
                Return Nothing
            End If

            Dim clave() As Byte
            ' The name takes bytes 2-17, with commas turned into dots, and is padded or cut to 16
            ' bytes.
            clave = System.Text.Encoding.ASCII.GetBytes(CamposLinea(1).Replace(",", "."))
            ReDim Preserve clave(15)
            If Not IsNothing(clave) Then
                For i = 0 To 15
                    posi = posi + 1
                    Tr(posi) = clave(i)
                Next
            Else
                posi = posi + 16
            End If

            posi = posi + 1
            ' The value is multiplied by 20 and stored high byte first. The high byte uses the
            ' rounded product, and the low byte's fractional remainder is rounded when stored,
            ' e.g. 2.03 gives 0 and 41.
            Tr(posi) = (Math.Round(CDbl(CamposLinea(2)) * 20) \ 256)


            posi = posi + 1
            Tr(posi) = CDbl(CamposLinea(2)) * 20 Mod 256

            posi = posi + 1
            Tr(posi) = CByte(CamposLinea(3).Replace("%", ""))

            ' Values above 1000 are stored as 255 and 255 instead of a scaled number.
            If CDbl(CorreccionDecimal(CamposLinea(4))) > 1000 Then
                posi = posi + 1
                Tr(posi) = 255

                posi = posi + 1
                Tr(posi) = 255
            Else
                posi = posi + 1
                Tr(posi) = (Math.Round(CDbl(CamposLinea(4)) * 20) \ 256)

                posi = posi + 1
                Tr(posi) = CDbl(CamposLinea(4)) * 20 Mod 256
            End If

            posi = posi + 1
            ' This byte is reserved for the intermediate count, filled in once the loop ends.
            Pos_Ptos_Intermed = posi

            ' Each non-empty field starts a pair. Both values must be at most 20 and each is
            ' stored as two scaled bytes; an empty second value becomes 0. The count grows by two
            ' per pair. A non-empty last field with no partner reads past the array and throws, as
            ' do more pairs than Tr can hold, and the line is rejected.
            For i = 5 To CamposLinea.Length - 1 Step 2
                If CamposLinea(i) <> "" Then
                    If CDbl(CamposLinea(i)) > 20 Or (CamposLinea(i + 1) <> "" AndAlso CDbl(CamposLinea(i + 1)) > 20) Then
                        Return Nothing
                    End If
                    posi = posi + 1
                    Tr(posi) = CDbl(Math.Round(CDbl(CamposLinea(i)) * 20) \ 256)

                    posi = posi + 1
                    Tr(posi) = CDbl(CamposLinea(i)) * 20 Mod 256

                    If CamposLinea(i + 1) = "" Then
                        CamposLinea(i + 1) = 0
                    End If
                    posi = posi + 1
                    Tr(posi) = CDbl(Math.Round(CDbl(CamposLinea(i + 1)) * 20) \ 256)

                    posi = posi + 1
                    Tr(posi) = CDbl(CamposLinea(i + 1)) * 20 Mod 256

                    num_ptos_Intermed = num_ptos_Intermed + 2
                End If
            Next

            Tr(Pos_Ptos_Intermed) = num_ptos_Intermed

            ' Bytes from index 11 up to the last one written are appended to GuardarFichero as
            ' tab-separated decimals ending in CRLF. The string is appended to here, never reset.
            For i = 11 To posi
                GuardarFichero = GuardarFichero & Tr(i) & vbTab
            Next
            GuardarFichero = GuardarFichero & vbCrLf

            ' The frame goes to the slot address computed from coordX.
            Tr = MontarTrama_EscrituraDispositivo_General(Comando:=COMANDO.ESCRITURA, SubComando:=SUBCOMANDO_ESCRITURA.RITMOS, datosIn:=Tr,
                                                          PosIni:=PosIni)
            Return Tr
        Catch ex As Exception
            ' Any conversion error gives Nothing, which the caller lists as a bad line number.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' An unrecognised subcommand returns the empty list, not Nothing. Both rhythm subcommands
    ''' share one builder, and RutaFichero is used only by the file-based builders.
    ''' </summary>
    Public Function MontarGrupoTramas_EscrituraDispositivo(ByVal SubComando As SUBCOMANDO_ESCRITURA, Optional ByVal RutaFichero As String = "") As List(Of Byte())
        Try
            Dim LT As New List(Of Byte())
            If SubComando = SUBCOMANDO_ESCRITURA.CONFIGURACION_PRO Then
                LT = MontarTramaEscrituraDispositivo_PRO()
            ElseIf SubComando = SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA Then
                LT = MontarTramaEscrituraDispositivo_BASICA()
            ElseIf SubComando = SUBCOMANDO_ESCRITURA.RITMOS Or SubComando = SUBCOMANDO_ESCRITURA.RITMOS_PERSONALES Then
                LT = MontarTramaEscrituraDispositivo_RITMOS(RutaFichero)
            ElseIf SubComando = SUBCOMANDO_ESCRITURA.VERSION_TABLA_RITMOS Then
                LT = MontarTramaEscrituraDispositivo_RITMOS_VERSION_TABLA(RutaFichero)
            ElseIf SubComando = SUBCOMANDO_ESCRITURA.INICIALIZAR_LOGS_MF09 Then
                LT = MontarTramaEscrituraDispositivo_INICIALIZAR_LOGS()
            End If
            Return LT
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Only warns and never stops the caller or changes the array. ultimaPos is expected to be the
    ''' last written index, and Referencia tags the message. A null array throws and shows the "!"
    ''' variant.
    ''' </summary>
    Public Sub Revision_Size_Trama(ByVal TramaIn As Byte(), ByVal ultimaPos As Integer, ByVal Referencia As String)
        Try
            If TramaIn.Length - 1 <> ultimaPos Then
                MsgBoxOni("Warning [" & Referencia & "]: Error size.", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If
        Catch ex As Exception
            MsgBoxOni("Warning [" & Referencia & "]: Error size!", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Public Function MontarTrama_EscrituraDispositivo_General(ByVal Comando As Integer, ByVal SubComando As Integer, ByVal datosIn() As Byte, ByVal PosIni As Integer) As Byte()
        Try
            ' 13 is 11 header bytes plus the two bytes kept after the data.
            Dim posi As Integer = 13
            If Not IsNothing(datosIn) Then
                posi = posi + datosIn.Length
            End If
            Dim TotalTramas As New List(Of Byte())
            Dim TramaaGuardar() As Byte
            Dim cont As Integer = 0

            ReDim TramaaGuardar(posi - 1)
            TramaaGuardar(0) = 64   '0x40
            ' Characters 1-3 of mvarCabeceraTramaRespuesta are copied and character 0 is replaced
            ' by 0x40. A string shorter than four characters throws.
            TramaaGuardar(1) = Asc(mvarCabeceraTramaRespuesta.ElementAt(1))
            TramaaGuardar(2) = Asc(mvarCabeceraTramaRespuesta.ElementAt(2))
            TramaaGuardar(3) = Asc(mvarCabeceraTramaRespuesta.ElementAt(3))
            ' The total length fits in one byte, so more than 242 data bytes overflows, throws,
            ' shows message 557 and returns Nothing.
            TramaaGuardar(4) = posi
            TramaaGuardar(5) = Comando
            TramaaGuardar(6) = SubComando
            Dim Argu32() As Byte
            ' Only elements 0-2 of Uint32ToBytes are used, written in the order 2, 1, 0; element 3
            ' is not sent.
            Argu32 = Uint32ToBytes(CUInt(PosIni))
            TramaaGuardar(7) = Argu32(2)
            TramaaGuardar(8) = Argu32(1)
            TramaaGuardar(9) = Argu32(0)

            ' Byte 10 holds the data length alone.
            TramaaGuardar(10) = posi - 13

            cont = 11
            If Not IsNothing(datosIn) Then
                For i = 0 To datosIn.Length - 1
                    TramaaGuardar(cont + i) = datosIn(i)
                Next
            End If
            ' Length - 3 is the index of the last data byte. For 3 data bytes the frame is 16
            ' bytes long, byte 4 is 16, byte 10 is 3, the data sits at 11-13, 13 is passed, and
            ' bytes 14-15 follow the data. Null data gives a 13-byte frame with length 0.
            CalcularCRC16(TramaaGuardar, TramaaGuardar.Length - 3, True)

            Return TramaaGuardar

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(557), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

#End Region


End Module
