Imports elnevo.ModConstantes
Imports elnevo.ModMsgBox

Partial Module ModControles

#Region "Controles - Objetivo"

    'Busca, pasados un Array de Bytes, los valores de los controles de las pantallas de OBJETIVO / Estado
    'Actualiza los ToolTips asociados con sus equivalentes en la pantalla principal
    Public Function Rellenar_Controles_ESTADO(ByVal datos() As Byte) As Boolean

        ' The payload starts at offset 11: UTC time at 11, local time at 17, sunrise at 23, sunset
        ' at 28, summer-time flag at 33, satellites at 34, quality at 35, latitude at 36 and
        ' longitude at 41.
        Dim mvarDatas As Integer = 11
        ' Any failing read, such as an index past the end of a short frame, shows message 545 with
        ' the current offset and resumes at the next statement. The rest of the screens are still
        ' filled and the function still returns True.
        On Error GoTo MsgError

        f05GPS.txtGpsFechaHoraUTC.Text = BytesToFechaStr(datos, mvarDatas, 6)
        mvarDatas = mvarDatas + 6

        f05GPS.txtGpsFechaHoraLocal.Text = BytesToFechaStr(datos, mvarDatas, 6)
        mvarDatas = mvarDatas + 6

        f05GPS.txtGpsOrtoLocal.Text = BytesToString(datos, mvarDatas, 5)
        mvarDatas = mvarDatas + 5

        f05GPS.txtGpsOcasoLocal.Text = BytesToString(datos, mvarDatas, 5)
        mvarDatas = mvarDatas + 5

        f05GPS.lblGpsActualmenteEsHorarioVerano.Text = IIf(datos(mvarDatas) = 1, mvarCadenaTraduccion(304), mvarCadenaTraduccion(273))
        mvarDatas = mvarDatas + 1

        f05GPS.txtGpsSatelitesEnUso.Text = datos(mvarDatas)
        mvarDatas = mvarDatas + 1

        ' Quality is sent in tenths, so a byte of 45 is shown as 4.5.
        f05GPS.txtGpsCalidadGPS.Text = datos(mvarDatas) / 10   ' C9
        mvarDatas = mvarDatas + 1

        Dim coordenadas(2) As String
        coordenadas(0) = 0
        coordenadas(1) = 0
        coordenadas(2) = 0

        coordenadas = BytesToCoordenadasGeograficas("Lat", datos, mvarDatas, 5)
        f05GPS.txtGpsLatReal.Text = coordenadas(0) & "º " & coordenadas(1) & " " & coordenadas(2)
        mvarDatas = mvarDatas + 5

        coordenadas = BytesToCoordenadasGeograficas(mvarCadenaTraduccion(362), datos, mvarDatas, 5)
        f05GPS.txtGpsLonReal.Text = coordenadas(0) & "º " & coordenadas(1) & " " & coordenadas(2)
        mvarDatas = mvarDatas + 5


        'Ritmo23 Activable
        f05Configuracion.lblProRitmo23Activo.Text = datos(mvarDatas)
        mvarDatas = mvarDatas + 1

        'Ritmo23 Alcance
        f05Configuracion.lblProRitmo23Alcance.Text = datos(mvarDatas)
        mvarDatas = mvarDatas + 1

        'Ritmo23 Iefectiva
        f05Configuracion.lblProRitmo23Iefectiva.Text = datos(mvarDatas) * 256 + datos(mvarDatas + 1)
        ' Iefectiva uses two bytes, high byte first, hence the step of 2. For example, 0x01 and
        ' 0x2C give 300.
        mvarDatas = mvarDatas + 2

        f05Informacion.lblInfoVersionFirmware.Text = BytesToString(datos, mvarDatas, 6)
        mvarDatas = mvarDatas + 6
        f05Informacion.lblInfoVersionHardware.Text = BytesToString(datos, mvarDatas, 6)
        mvarDatas = mvarDatas + 6

        frmMain.txtMainModoFotocelula.Text = Estado_Actual_Fotocelula(datos(mvarDatas))
        mvarDatas = mvarDatas + 1

        '0 -> GPS Inactivo
        '1 -> GPS Activo
        '2 -> Localizado (puntuable)
        '3 -> Localizado (no puntuable = antes del orto o después del ocaso)
        '4 -> No localizado (posiblemente en callibración)

        Select Case datos(mvarDatas)
            Case 0
                frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(282)  'No 
            Case 1
                frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(672)  'Activo
            Case 2
                frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(673)  'Localizado
            Case 3
                frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(674)  'Activo y localizado fuer de puesta del sol
            Case 4
                frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(675)  'no localizado
            Case Else
                frmMain.txtMainGpsActivo.Text = " - "
        End Select

        'Alarmas
        Dim mvarAlarmas As String = ""
        'T0
        mvarDatas = mvarDatas + 1
        ' Unlike the fields above, the alarm bytes are read after the offset is advanced, because
        ' the GPS state at offset 63 was read without stepping past it. T0 is at 64, T1 at 65, B0
        ' at 66 and B8 at 67.
        mvarAlarmas &= If(datos(mvarDatas) = 1, "- " & mvarCadenaTraduccion(227) & vbCrLf, "")
        'T1
        mvarDatas = mvarDatas + 1
        mvarAlarmas &= If(datos(mvarDatas) = 1, "- " & mvarCadenaTraduccion(233) & vbCrLf, "")
        'B0
        mvarDatas = mvarDatas + 1
        mvarAlarmas &= If(datos(mvarDatas) = 1, "- " & mvarCadenaTraduccion(572) & vbCrLf, "")
        'B8
        mvarDatas = mvarDatas + 1
        mvarAlarmas &= If(datos(mvarDatas) = 1, "- " & mvarCadenaTraduccion(573) & vbCrLf, "")

        'Tensión de la batería
        mvarDatas = mvarDatas + 1
        frmMain.txtMainVbat.Text = BytesToFloat(datos, mvarDatas, 4) 'C5
        frmMain.txtMainVbat.Text = FormatNumber(frmMain.txtMainVbat.Text, 2, True, False, False) 'True False False

        f05Telemandos.txtTestTensionBateria.Text = frmMain.txtMainVbat.Text 'C5

        'Fotocélula
        'C6
        mvarDatas = mvarDatas + 4
        Dim dblLux As Double = BytesToFloat(datos, mvarDatas, 4)
        ' Readings of 7999 and above are shown as the fixed text "8000+".
        If dblLux >= 7999 Then
            f05Telemandos.txtTestFotocelulaLux.Text = "8000+"
        Else
            f05Telemandos.txtTestFotocelulaLux.Text = FormatNumber(dblLux, 0, True, False, False) 'True False False)
        End If


        'C7  Llevar a los tooltips
        mvarDatas = mvarDatas + 4
        f05Telemandos.txtPWMAplicadoLeds.Text = datos(mvarDatas)

        'Índice Tabla Ritmos ' Aka C11
        mvarDatas = mvarDatas + 1
        If datos(mvarDatas) < 255 Then
            'Añadido 20190629 comprobar que el valor sea menor de 255 y entre 0 y 7
            '255 es el valor que daría el calibrador o por si durante la actualización de la baliza esta se queda dando ese valor.
            f05Ritmos.txtRitmosVersionTabla.Text = "" 'Para asegurarme de que se pierda el foco si tuviera
            f05Ritmos.txtRitmosVersionTabla.Text = datos(mvarDatas)
        Else
            'valor incorrecto de la tabla de ritmos
            MsgBoxOni(mvarCadenaTraduccion(544), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
        End If


        'PWM de potencia 
        mvarDatas = mvarDatas + 1
        f05Ritmos.txtPowerPWM.Text = datos(mvarDatas)

        'C12-IO Minimum Limitation on
        mvarDatas = mvarDatas + 1
        frmMain.txtMainIrdaActivado.Text = IIf(datos(mvarDatas) = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))


        'C13-IO Flash LEDs on
        mvarDatas = mvarDatas + 1
        frmMain.txtMainBluetoothActivado.Text = IIf(datos(mvarDatas) = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282)) '"Sí", "No"

        'Estado de la Carga
        mvarDatas = mvarDatas + 1
        f05Telemandos.txtTestEstadoCarga.Text = Estado_Actual_FaseCarga(datos(mvarDatas))

        'porcentaje de carga
        mvarDatas = mvarDatas + 1
        f05Telemandos.txtTestPwmEstadoBateria.Text = datos(mvarDatas)

        'Tipo de baliza ( DIP4 , DIP3 )
        mvarDatas = mvarDatas + 1
        ' Read here but used only after the alarms are shown: 2 hides the unit label, any other
        ' value shows "P".
        Dim intBaliza As Integer = datos(mvarDatas)

        'si es CCWW
        If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
            'C14:CC-Temperature
            'C15-Temperature (Celsius)
            If datos.Length >= 92 Then  'Comprobación de longitud del dato
                ' This skips the beacon type byte at 83 and the byte after it. The temperature
                ' alarm flag is then at offset 85 and the 4-byte temperature at 86 to 89.
                mvarDatas = mvarDatas + 2 'como lo proceso y lo paso, for now.

                If datos(mvarDatas) = 1 Then mvarAlarmas &= "- " & mvarCadenaTraduccion(230) & vbCrLf
                'Temperatura realmente
                mvarDatas = mvarDatas + 1
                f05Telemandos.txtTestTemperatura.Text = BytesToFloat(datos, mvarDatas, 4)
            End If

            If datos.Length >= 97 Then  'esto es si la baliza se está calibrando en cca
                ' Extended block: power at 90, intensity at 91, intensity 3 at 92, conversion
                ' factor at 93 and IO limiter at 94.
                mvarDatas = mvarDatas + 4

                'rOMPER CURVA Potencia Fija
                Dim bytePotencia As Integer = datos(mvarDatas)               'R91

                'ntesity2
                mvarDatas = mvarDatas + 1
                Dim byteIntensidad As Integer = datos(mvarDatas)     'r92

                'ntensity3
                mvarDatas = mvarDatas + 1
                Dim byteIntensidad3 As Integer = datos(mvarDatas)     'r93

                'Conversion Factor PWM - Luminosidad
                mvarDatas = mvarDatas + 1
                Dim byteConversion As Integer = datos(mvarDatas)     'r94

                'IO Limiter
                mvarDatas = mvarDatas + 1
                Dim byteIoLimiter As Integer = datos(mvarDatas)     'r95

                'PWM aplicado
                Dim PwmAplicadoLeds As Integer = CInt(f05Telemandos.txtPWMAplicadoLeds.Text)

                f05Ritmos.txtPowerPWM.Text = bytePotencia

                'CALIBRADO
                'Si es byteIoLimiter = 0 estará en calibrado de PowerPWM
                If byteIoLimiter = 0 Then
                    ' An IO limiter of 0 means PowerPWM calibration, and the LED PWM field then
                    ' shows the conversion factor instead of the applied PWM.
                    f05Telemandos.txtPWMAplicadoLeds.Text = byteConversion
                    AddNewToolTip(f05Configuracion.lblIoMinPorcentaje, "Internamente: " & vbCrLf & mvarCadenaTraduccion(212) & ": " & byteIntensidad3 & vbCrLf & mvarCadenaTraduccion(219) & ": " & PwmAplicadoLeds)
                Else
                    AddNewToolTip(f05Configuracion.lblIoMinPorcentaje, "Test luminoso = " & byteIoLimiter)
                End If

            End If

        End If


        '-Errores
        Dim lineasAlarmas As String() = Split(mvarAlarmas, vbCrLf)
        ' Every alarm line ends in vbCrLf, so Split leaves one trailing empty element and
        ' subtracting one gives the count. Two alarms give three elements and a count of 2; no
        ' alarms give one empty element and 0.
        f05Telemandos.txtTelemandosAlarmas.Text = mvarCadenaTraduccion(cFrase_Alarmas) & ": " & (lineasAlarmas.Count - 1) & vbCrLf & mvarAlarmas
        f05Informacion.txtInformacionAlarmas.Text = f05Telemandos.txtTelemandosAlarmas.Text

        'Control del valor de la lectura de la fotocélula
        If intBaliza = 2 Then
            'pasa a luxes
            f05Telemandos.lblTipoLuxes.Visible = False
        Else
            'pasa a PWM
            f05Telemandos.lblTipoLuxes.Text = "P"
            f05Telemandos.lblTipoLuxes.Visible = True
        End If

        ' IsNaN takes a Double, so the text is converted implicitly. Text that cannot convert
        ' raises an error, which MsgError reports before resuming at the next line.
        If Double.IsNaN(frmMain.txtMainVbat.Text) Then frmMain.txtMainVbat.Text = "-"
        If Double.IsNaN(f05Telemandos.txtTestTensionBateria.Text) Then f05Telemandos.txtTestTensionBateria.Text = "-"
        ' The "8000+" marker is excluded here so it never reaches the numeric conversion.
        If f05Telemandos.txtTestFotocelulaLux.Text <> "8000+" AndAlso Double.IsNaN(f05Telemandos.txtTestFotocelulaLux.Text) Then f05Telemandos.txtTestFotocelulaLux.Text = "-"
        If Double.IsNaN(f05Telemandos.txtPWMAplicadoLeds.Text) Then f05Telemandos.txtPWMAplicadoLeds.Text = "-"
        'Compruebo que en el txtMainVbat.Text no esté el texto V ni tampoco esté "-"
        If InStr(frmMain.txtMainVbat.Text, "V") = 0 And InStr(frmMain.txtMainVbat.Text, "-") = 0 Then frmMain.txtMainVbat.Text = frmMain.txtMainVbat.Text & " V"

        Return True

MsgError:
        MsgBoxOni(mvarCadenaTraduccion(545) & mvarDatas, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function

    'Pasado el Array de Bytes con los datos de nItem introducido lo parsea para insertarlo
    ' en el ListView de la tabla de datos como un nuevo elemento.
    Public Function Completar_FicheroVirtual_Ritmos(ByVal datos() As Byte) As Boolean
        Dim Continuar As Boolean
        Dim nItem As Integer = 0
        Dim mvardatos As Integer = 11
        Dim mvarOutput As String     'Acumulador string para los datos a añadir 

        Try
            ' The item number is two bytes, high byte first, so 0x00 and 0x05 give 5.
            nItem = datos(11) * 256 + datos(12)    'Número de Item
            mvarOutput = nItem & vbTab
            mvardatos = mvardatos + 2

            'Descripción del tipo de ritmo(string 16)
            mvarOutput = mvarOutput & BytesToString(datos, mvardatos, 16) & vbTab
            ' Next comes the period at offsets 29 and 30, in twentieths of a second, so a raw 100
            ' is shown as 5.00. The duty byte follows at 31.
            mvardatos = mvardatos + 16

            ' Período exacto en segundos (Float)
            mvarOutput = mvarOutput & FormatNumber((datos(mvardatos) * 256 + datos(mvardatos + 1)) / 20, 2, True, False, False) & vbTab
            mvardatos = mvardatos + 2

            ' Factor de trabajo en % (Byte)
            mvarOutput = mvarOutput & datos(mvardatos) & "%" & vbTab

            'Duración total del Ritmo (Integer)
            ' Si el tipo de ritmo es el 0xFF-> Potencia de la Baliza dada por coincidencia en
            ' byteDatos(16) y byteDatos(17)

            If nItem = 256 Then
                ' Both branches first step past the duty byte, so the duration is at 32 and 33.
                ' Item 256 keeps the raw duration value, while every other item divides it by 20
                ' like the period.
                mvardatos = mvardatos + 1
                mvarOutput = mvarOutput & FormatNumber(datos(mvardatos) * 256 + datos(mvardatos + 1), 2, True, False, False) & vbTab
            Else : mvardatos = mvardatos + 1
                mvarOutput = mvarOutput & FormatNumber((datos(mvardatos) * 256 + datos(mvardatos + 1)) / 20, 2, True, False, False) & vbTab
            End If

            mvardatos = mvardatos + 2

            ' Toma de datos de la duración de cada tramo a 1 (Alto/Primário) con tiempos
            ' estándar(Int32).Se pasan a Float de segundos dividiéndolo entre 20
            Dim numColumnas As Integer = datos(mvardatos)
            ' The column count sits at offset 34, and the segment values start at 35.
            mvardatos = mvardatos + 1

            ' This always writes 24 columns and always advances 2 bytes, so every row has the same
            ' width. Slots past numColumnas stay empty and their bytes are not read.
            For i As Integer = 1 To 24
                If i <= numColumnas Then
                    mvarOutput = mvarOutput & FormatNumber((datos(mvardatos) * 256 + datos(mvardatos + 1)) / 20, 2, True, False, False) & vbTab
                Else
                    mvarOutput = mvarOutput & vbTab
                End If
                mvardatos = mvardatos + 2
            Next

            ' This drops the tab after the last column, leaving 28 tab-separated fields: item,
            ' description, period, duty, duration and 24 segments.
            mvarOutput = Mid(mvarOutput, 1, mvarOutput.Length - 1) 'Desde el Inicio TO menos uno

            ' Rows accumulate in one string, one per line, in the order the frames arrive.
            f05Ritmos.mvarTablaRitmos_LeidaDeDispositivo = f05Ritmos.mvarTablaRitmos_LeidaDeDispositivo & mvarOutput & vbCrLf
            Continuar = True

        Catch ex As Exception
            ' Any exception, such as a short frame, reports the item and offset and leaves
            ' Continuar False, so the caller sees the failure.
            MsgBoxOni(mvarCadenaTraduccion(546) & nItem & " - " & mvardatos, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)

        End Try
        Return Continuar
    End Function

    'Pasado el Array de Bytes con los datos parciales de la tabla de ritmos
    ' en el ListView de la tabla de datos como un nuevo elemento.
    Public Function Completar_FicheroVirtual_Ritmos_versionTabla(ByVal datos() As Byte)
        Dim mvarDatas As Integer = 11

        Try

            ' Only the byte at offset 11 is appended, as a line of its own.
            f05Ritmos.mvarTablaRitmos_LeidaDeDispositivo = f05Ritmos.mvarTablaRitmos_LeidaDeDispositivo & datos(mvarDatas) & vbCrLf

            Return True

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(547), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function

    'Muestra en los controles de conectividad GPS los datos pasados
    'Datos contendrá la información solicitada de entrada, y el resto, el resultado del tratamiento de los Bytes
    Public Function Rellenar_Controles_GPS(ByVal datos() As Byte)
        ' Latitude is read at 11 to 15 and longitude at 16 to 20.
        Dim mvarDatas As Integer = 11

        ' An error shows message 548 with the offset reached and resumes at the next statement.
        On Error GoTo MsgError

        Dim coordenadas(2) As String
        coordenadas(0) = 0
        coordenadas(1) = 0
        coordenadas(2) = 0

        coordenadas = BytesToCoordenadasGeograficas("Lat", datos, mvarDatas, 5)
        f05GPS.txtGpsLatReal.Text = coordenadas(0) & "º " & coordenadas(1) & " " & coordenadas(2)
        mvarDatas = mvarDatas + 5

        coordenadas = BytesToCoordenadasGeograficas(mvarCadenaTraduccion(362), datos, mvarDatas, 5)
        f05GPS.txtGpsLonReal.Text = coordenadas(0) & "º " & coordenadas(1) & " " & coordenadas(2)

        'Cerramos y recogemos los datos
        'Añadido 20181018 Actualización de contenidos en los controles 
        Return True
MsgError:
        MsgBoxOni(mvarCadenaTraduccion(548) & mvarDatas, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function

    'Muestra en los controles de Test los datos pasados
    Public Function Rellenar_Controles_TEST(ByVal datos() As Byte)
        ' This frame starts with the alarms at offset 11, read before any advance: T0 at 11, T1 at
        ' 12, B0 at 13, B8 at 14, battery at 15, light at 19, LED PWM at 23, charge state at 24,
        ' percentage at 25 and beacon type at 26. It carries no GPS, rhythm index or IO bytes.
        Dim mvarDatas As Integer = 11
        ' An error shows message 549 with the offset reached and resumes at the next statement.
        On Error GoTo MsgError

        'Alarmas
        Dim mvarAlarmas As String = ""
        'T0
        mvarAlarmas &= If(datos(mvarDatas) = 1, "- " & mvarCadenaTraduccion(227) & vbCrLf, "")

        'T1
        mvarDatas = mvarDatas + 1
        mvarAlarmas &= If(datos(mvarDatas) = 1, "- " & mvarCadenaTraduccion(233) & vbCrLf, "")
        'B0
        mvarDatas = mvarDatas + 1
        mvarAlarmas &= If(datos(mvarDatas) = 1, "- " & mvarCadenaTraduccion(572) & vbCrLf, "")
        'B8
        mvarDatas = mvarDatas + 1
        mvarAlarmas &= If(datos(mvarDatas) = 1, "- " & mvarCadenaTraduccion(573) & vbCrLf, "")


        'Tensión de la batería
        mvarDatas = mvarDatas + 1
        frmMain.txtMainVbat.Text = BytesToFloat(datos, mvarDatas, 4) 'C5

        frmMain.txtMainVbat.Text = FormatNumber(frmMain.txtMainVbat.Text, 2, True, False, False) 'True False False
        f05Telemandos.txtTestTensionBateria.Text = frmMain.txtMainVbat.Text 'C5

        'Fotocélula
        'C6
        mvarDatas = mvarDatas + 4
        Dim dblLux As Double = BytesToFloat(datos, mvarDatas, 4)
        If dblLux >= 7999 Then
            f05Telemandos.txtTestFotocelulaLux.Text = "8000+"
        Else
            f05Telemandos.txtTestFotocelulaLux.Text = FormatNumber(dblLux, 0, True, False, False) 'True False False)
        End If

        'C7
        mvarDatas = mvarDatas + 4
        f05Telemandos.txtPWMAplicadoLeds.Text = datos(mvarDatas)

        'Estado de la Carga
        mvarDatas = mvarDatas + 1
        f05Telemandos.txtTestEstadoCarga.Text = Estado_Actual_FaseCarga(datos(mvarDatas))

        'porcentaje de carga
        mvarDatas = mvarDatas + 1
        f05Telemandos.txtTestPwmEstadoBateria.Text = datos(mvarDatas)

        mvarDatas = mvarDatas + 1
        'Tipo de baliza ( DIP4 , DIP3 )
        Dim intBaliza As Integer = datos(mvarDatas)

        'si es CCWW
        If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
            'C14:CC-Temperature
            'C15-Temperature (Celsius)

            If datos.Length >= 35 Then       'Comprobación de longitud del dato
                ' This skips the beacon type and the next byte, putting the temperature alarm at
                ' 28 and the temperature at 29 to 32.
                mvarDatas = mvarDatas + 2  'como lo proceso y lo paso, for now.
                If datos(mvarDatas) = 1 Then mvarAlarmas &= "- " & mvarCadenaTraduccion(230) & vbCrLf   'A9
                'Temperatura realmente
                mvarDatas = mvarDatas + 1
                f05Telemandos.txtTestTemperatura.Text = BytesToFloat(datos, mvarDatas, 4)
            End If
            If datos.Length >= 40 Then   'Si la baliza se está calibrando en cca
                ' Power at 33, intensities at 34 and 35, conversion factor at 36 and IO limiter at
                ' 37.
                mvarDatas = mvarDatas + 4

                'rOMPER CURVA Potencia Fija
                Dim bytePotencia As Byte = datos(mvarDatas)               'r91

                'ntesity2
                mvarDatas = mvarDatas + 1
                Dim byteIntensidad As Byte = datos(mvarDatas)     'r92

                'ntensity3
                mvarDatas = mvarDatas + 1
                Dim byteIntensidad3 As Byte = datos(mvarDatas)     'r93

                'Conversion Factor PWM - Luminosidad
                mvarDatas = mvarDatas + 1
                Dim byteConversion As Byte = datos(mvarDatas)     'r94

                'IO Limiter
                mvarDatas = mvarDatas + 1
                Dim byteIoLimiter As Int32 = datos(mvarDatas)     'r95

                'PWM aplicado
                Dim PwmAplicadoLeds As Int32 = CInt(f05Telemandos.txtPWMAplicadoLeds.Text)

                f05Ritmos.txtPowerPWM.Text = bytePotencia

                'Estamos en calibrado 
                'Si es byteIoLimiter = 0 estará en calibrado de PowerPWM
                If byteIoLimiter = 0 Then
                    f05Telemandos.txtPWMAplicadoLeds.Text = byteConversion

                    AddNewToolTip(f05Configuracion.lblIoMinPorcentaje, "Internamente: " & vbCrLf & mvarCadenaTraduccion(212) & ": " & byteIntensidad3 & vbCrLf & mvarCadenaTraduccion(219) & ": " & PwmAplicadoLeds)

                Else
                    AddNewToolTip(f05Configuracion.lblIoMinPorcentaje, "Test luminoso = " & byteIoLimiter)

                End If

            End If

        End If


        '-Errores
        Dim lineasAlarmas As String() = Split(mvarAlarmas, vbCrLf)
        f05Telemandos.txtTelemandosAlarmas.Text = mvarCadenaTraduccion(cFrase_Alarmas) & ": " & (lineasAlarmas.Count - 1) & vbCrLf & mvarAlarmas
        f05Informacion.txtInformacionAlarmas.Text = f05Telemandos.txtTelemandosAlarmas.Text

        'Control del valor de la lectura de la fotocélula
        If intBaliza = 2 Then
            'pasa a luxes
            f05Telemandos.lblTipoLuxes.Visible = False
        Else
            'pasa a PWM
            f05Telemandos.lblTipoLuxes.Text = "P"
            f05Telemandos.lblTipoLuxes.Visible = True
        End If

        If Double.IsNaN(frmMain.txtMainVbat.Text) Then frmMain.txtMainVbat.Text = "-"
        If Double.IsNaN(f05Telemandos.txtTestTensionBateria.Text) Then f05Telemandos.txtTestTensionBateria.Text = "-"
        If f05Telemandos.txtTestFotocelulaLux.Text <> "8000+" AndAlso Double.IsNaN(f05Telemandos.txtTestFotocelulaLux.Text) Then f05Telemandos.txtTestFotocelulaLux.Text = "-"
        If Double.IsNaN(f05Telemandos.txtPWMAplicadoLeds.Text) Then f05Telemandos.txtPWMAplicadoLeds.Text = "-"

        f05Telemandos.btnTestLecturaParametros.Focus() 'Pierdo el foco tras insertar datos

        'Cerramos y recogemos los datos
        'Añadido 20181018 Actualización de contenidos en los controles ESTADO
        Return True
MsgError:
        MsgBoxOni(mvarCadenaTraduccion(549) & mvarDatas, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next

    End Function

#End Region

End Module
