Imports elnevo.ModComun
Imports elnevo.ModConstantes
Imports elnevo.ModControles
Imports elnevo.ModComunicaciones
Imports elnevo.ModMsgBox
Imports System.Globalization
Partial Public Class frm05Configuracion
    Inherits System.Windows.Forms.Form

    'Variables locales


#Region "*************************** EVENTOS FORMULARIO ***************************"

#Region "*************************** DESCARGAR LOG INCIDENCIAS ****************************"
    Private Sub btnMF09_LeerLog_Click(sender As Object, e As EventArgs) Handles btnMF09_LeerLog.Click
        Dim ByteaEnviar() As Byte
        Dim RespuestaPuerto As String
        Dim Contador As Int32
        Dim FinBucle As Int32
        Dim NumElementos As Int32

        Try

            'comprobaciones previas
            If f05Informacion.txtInfoNombre.Text = "" Then
                MsgBox("Antes de extraer el Log debe leer la baliza.")
                Return
            End If

            'Comprobar que no se esta ejectuando accion
            If mvarEjecutandoseAccion Then Exit Sub
            'Inicializar variables
            mvarEjecutandoseAccion = True
            btnMF09_LeerLog.BackColor = COLOR_AZUL_TELSAREX
            btnMF09_LeerLog.ForeColor = Color.White
            HabilitarBotones(False)
            Me.Cursor = Cursors.WaitCursor
            RespuestaPuerto = ""
            mvarNumIncidenciasTotales = 0
            mvarNumIncidenciasActuales = 0
            ' The arrays are emptied so a failed read cannot report data left over from an earlier
            ' read.
            ReDim mvarLecturaIncidencias(-1)  'Borramos la lectura de las incidencias
            ReDim mvarLecturaLog(-1)
            mvarResultadoLog = ""

            'Enviamos el Comando de Leer el Log de incidencias
            NumElementos = 0
            frmMain.progBarMain.Value = 0
            frmMain.progBarMain.Visible = True

            'Preguntamos el numero de Incidencias presentes en la baliza Y leemos los primeros bytes del Log
            ByteaEnviar = EnviarTrama_EsperarRespuesta(MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, DIRECCION_MEMORIA_MF09_INCIDENCIAS_TOTALES, 3), RespuestaPuerto, 5000, 2)
            If ProcesadoComun_RespuestaValorada(RespuestaPuerto) Then
                'decodificamos la trama
                If frmMain.Procesar_Trama_Respuesta(ByteaEnviar) = True Then
                    'Obtenemos las variables
                    NumElementos = mvarNumIncidenciasActuales
                    ' Once more than 100 incidents have occurred the log is full, so all 100 slots
                    ' are read instead of only the current count.
                    If mvarNumIncidenciasTotales > CTE_NUM_MAX_INCIDENCIAS_LOG Then NumElementos = CTE_NUM_MAX_INCIDENCIAS_LOG
                    If NumElementos > 0 And NumElementos <= CTE_NUM_MAX_INCIDENCIAS_LOG Then
                        'cada trama contiene 80 bytes
                        FinBucle = (NumElementos * CTE_NUM_BYTES_X_INCIDENCIA) \ 80
                        If (NumElementos * CTE_NUM_BYTES_X_INCIDENCIA) Mod 80 > 0 Then FinBucle += 1
                        For Contador = 1 To FinBucle
                            'Leemos las incidencias
                            ByteaEnviar = EnviarTrama_EsperarRespuesta(MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, DIRECCION_MEMORIA_MF09_INCIDENCIAS_MIN + (Contador - 1) * CTE_NUM_BYTES_X_INCIDENCIA * 10, CTE_NUM_BYTES_X_INCIDENCIA * 10), RespuestaPuerto, 2000, 2)
                            If ProcesadoComun_RespuestaValorada(RespuestaPuerto) Then
                                'decodificamos la trama
                                If frmMain.Procesar_Trama_Respuesta(ByteaEnviar) = False Then GoTo AprovechamosElLogReceptor
                            End If
                            'actualizamos la barra según el avance
                            frmMain.progBarMain.Value = (100 / (FinBucle + 1)) * Contador
                            frmMain.progBarMain.Refresh()
                        Next
                    End If
                Else
                    ' This jump skips the log read and the report but still reaches the cleanup at
                    ' the label.
                    If ByteaEnviar(10) = 0 Then
                        'El numero de incidencias totales es 0 o en vez de en trama de respuesta hay una trama de error
                        GoTo AprovechamosElLogReceptor
                    End If
                End If
            End If

            'leemos los bytes del Log
            ByteaEnviar = EnviarTrama_EsperarRespuesta(MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, DIRECCION_MEMORIA_MF09_LOG, CTE_NUM_BYTES_LOG), RespuestaPuerto, 2000, 2)
            If ProcesadoComun_RespuestaValorada(RespuestaPuerto) Then
                'decodificamos la trama
                frmMain.Procesar_Trama_Respuesta(ByteaEnviar)
            End If

            'cerramos la barra de avance
            frmMain.progBarMain.Value = 100
            frmMain.progBarMain.Refresh()
            frmMain.progBarMain.Visible = False

            'Ya tenemos el log y las incidencias, ahora montamos el texto a mostrar
            Montar_Fichero_Log()

' Both the normal path and the jump restore the buttons and cursor and close the port here.
AprovechamosElLogReceptor:
            'finalmente inicializamos los controles
            frmMain.progBarMain.Visible = False
            mvarFormularioModificado = False
            icoEditedForm.Visible = False

            lblSubiendoArchivos.Visible = False

            'Restaurar estado de los botones
            mvarEjecutandoseAccion = False
            btnMF09_LeerLog.BackColor = Color.White
            btnMF09_LeerLog.ForeColor = COLOR_AZUL_TELSAREX
            HabilitarBotones(True)
            Me.Cursor = Cursors.Default
            'Desconectamos el puerto serie
            DesconectarCom()

        Catch ex As Exception
            ' The failure path repeats the cleanup because an exception skips the label block.
            frmMain.progBarMain.Visible = False
            'retornar estado normal
            mvarEjecutandoseAccion = False
            btnMF09_LeerLog.BackColor = Color.White
            btnMF09_LeerLog.ForeColor = COLOR_AZUL_TELSAREX
            HabilitarBotones(True)
            Me.Cursor = Cursors.Default
            DesconectarCom()
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Under 60 the value is shown as minutes. Under 1440 it is shown in hours, so 90 gives 1.5.
    ''' Otherwise it is shown in days, so 2880 gives 2.
    ''' </summary>
    Private Function Formatear_TiempoServicio(minutos As Long) As String
        Try
            ' T_MIN
            If minutos < 60 Then
                Return $"  - Minutos en servicio: {minutos}"
            End If

            ' T_HORAS (hasta menos de 24h)
            If minutos < 1440 Then
                Dim horas As Double = minutos / 60.0
                Return $"  - Horas en servicio: {horas:0.##}"
            End If

            ' T_DIAS (1440 minutos o más)
            Dim dias As Double = minutos / 1440.0
            Return $"  - Días en servicio: {dias:0.##}"
        Catch ex As Exception
        End Try
    End Function

    Public Function Montar_Fichero_Log()
        Dim value As String = ""
        Dim CodIncidencia As Int32
        Dim PorcentajeGps As Integer
        Dim PorcentajeNoche As Integer
        Dim PorcentajeDia As Integer
        Dim PorcentajeLeds As Integer
        Dim PorcentajePanelSolar As Integer
        Dim TotalSegundos As Integer
        Dim NumIncidVisualizadas As Integer

        Try
            'inicializamos log
            mvarResultadoLog = ""
            'Configuracion inicial
            ConcatenarLog("INFORME DE MONITORIZACIÓN, ALARMAS E INCIDENCIAS MF09")
            ConcatenarLog(f05Telemandos.lblFechaUltimaConfig.Text)
            'Fecha de inicio del log
            ConcatenarLog("Fecha inicio log (UTC): " & mvarLecturaLog(52).ToString.PadLeft(2, "0") & "/" & mvarLecturaLog(51).ToString.PadLeft(2, "0") & "/" & 2000 + mvarLecturaLog(50) & " " & mvarLecturaLog(53).ToString.PadLeft(2, "0") & ":" & mvarLecturaLog(54).ToString.PadLeft(2, "0"))
            ConcatenarLog("Técnico: " & BytesToString(mvarLecturaLog, 55, 15))
            ConcatenarLog("")

            'PARAMETROS DE CONFIGURACIÓN
            ConcatenarLog("* CONFIGURACIÓN")
            ConcatenarLog("  " & f05Informacion.Label1.Text & ": " & f05Informacion.txtInfoNombre.Text)
            ConcatenarLog("  " & f05Informacion.Label3.Text & ": " & f05Informacion.txtInfoNsBaliza.Text)
            ConcatenarLog("  " & f05Informacion.lblInfoVersion.Text)
            ConcatenarLog("  " & f05Configuracion.Label28.Text & ": " & f05Configuracion.cmbConfProTipoDestellador.Text)
            ConcatenarLog("  " & f05Configuracion.Label32.Text & ": " & f05Configuracion.cmbConfProHwLed.Text)
            ConcatenarLog("  " & f05Configuracion.Label7.Text & ": " & f05Configuracion.cmbConfProPanelesSolares.Text)
            ConcatenarLog("  " & f05Configuracion.Label1.Text & ": " & f05Configuracion.cmbConfProColor.Text)
            ConcatenarLog("  " & f05Configuracion.Label17.Text & ": " & f05Configuracion.cmbConfProDivergencia.Text)

            'MONTAMOS EL TEXTO MF09
            PorcentajeDia = 0
            PorcentajeNoche = 0
            PorcentajeLeds = 0
            PorcentajePanelSolar = 0
            PorcentajeGps = 0
            TotalSegundos = BytesToUint32(mvarLecturaLog, 0, 4)
            ' A zero total would divide by zero, so all percentages stay 0. Assigning the division
            ' result to an Integer rounds it. Example: 3600 of 7200 gives 50.
            If TotalSegundos > 0 Then
                PorcentajeDia = (CLng(BytesToUint32(mvarLecturaLog, 4, 4)) * 100) / TotalSegundos
                PorcentajeNoche = (CLng(BytesToUint32(mvarLecturaLog, 8, 4)) * 100) / TotalSegundos
                PorcentajeLeds = (CLng(BytesToUint32(mvarLecturaLog, 24, 4)) * 100) / TotalSegundos
                PorcentajePanelSolar = (CLng(BytesToUint32(mvarLecturaLog, 28, 4)) * 100) / TotalSegundos
                PorcentajeGps = (CLng(BytesToUint32(mvarLecturaLog, 40, 4)) * 100) / TotalSegundos
            End If
            ConcatenarLog("")
            ConcatenarLog("* LOG MF09")
            ' The value passed is TotalSegundos converted to minutes, and it is classed by the
            ' minute thresholds of Formatear_TiempoServicio.
            ConcatenarLog(Formatear_TiempoServicio(TotalSegundos \ 60))
            ConcatenarLog("  - Porcentaje día: " & PorcentajeDia)
            ConcatenarLog("  - Porcentaje noche: " & PorcentajeNoche)
            ConcatenarLog("  - Cantidad de resets: " & BytesToUint32(mvarLecturaLog, 12, 4))
            ConcatenarLog("  - Vmax: " & BytesToFloat(mvarLecturaLog, 16, 4))
            ConcatenarLog("  - Vmin: " & BytesToFloat(mvarLecturaLog, 20, 4))
            ConcatenarLog("  - Porcentaje horas leds encendidos (solo en la noche): " & PorcentajeLeds)
            'El log del panel solar
            ConcatenarLog("")
            ConcatenarLog("* LOG PANEL SOLAR")
            ConcatenarLog("  - Porcentaje horas panel solar activo: " & PorcentajePanelSolar)
            ConcatenarLog("  - Vmax Panel: " & BytesToFloat(mvarLecturaLog, 32, 4))
            ConcatenarLog("  - Vmin Panel: " & BytesToFloat(mvarLecturaLog, 36, 4))
            'el Log de GPS
            ConcatenarLog("")
            ConcatenarLog("* LOG GPS")
            ConcatenarLog("  - Porcentaje horas GPS activo: " & PorcentajeGps)
            ConcatenarLog("  - Cantidad Media satélites: " & mvarLecturaLog(44))
            ConcatenarLog("  - QGPS Media: " & mvarLecturaLog(45))
            'el Log de Bluetooth
            ConcatenarLog("")
            ConcatenarLog("* LOG BLUETOOTH")
            ' The counts are two bytes, high byte first. Example: bytes 1 and 44 give 300.
            ConcatenarLog("  - Conexiones Bluetooth aceptadas: " & mvarLecturaLog(46) * 256 + mvarLecturaLog(47))
            ConcatenarLog("  - Cantidad passwords erroneos: " & mvarLecturaLog(48) * 256 + mvarLecturaLog(49))

            'MONTAMOS EL TEXTO DE LAS INCIDENCIAS
            ConcatenarLog("")
            ConcatenarLog("* ALARMAS E INCIDENCIAS")
            'cabeceras del fichero log
            ConcatenarLog("  Nº Incidencias totales: " & mvarNumIncidenciasTotales)
            'Reordenamos las incidencias en orden
            NumIncidVisualizadas = 0
            RealizarDesplazamientoDeIncidencias()
            'tratamos las incidencias
            For I = 0 To mvarLecturaIncidencias.Length - 7 Step CTE_NUM_BYTES_X_INCIDENCIA
                ' The value is big-endian. Example: bytes 4 and 210 give 1234, shown as 12.34 V on
                ' a low battery alarm.
                CodIncidencia = mvarLecturaIncidencias(I + 6) * 256 + mvarLecturaIncidencias(I + 7)
                'componemos la fecha y hora de la incidencia
                value = mvarLecturaIncidencias(I).ToString.PadLeft(2, "0") & "/" & mvarLecturaIncidencias(I + 1).ToString.PadLeft(2, "0") & "/" & 2000 + mvarLecturaIncidencias(I + 2) & " " & mvarLecturaIncidencias(I + 3).ToString.PadLeft(2, "0") & ":" & mvarLecturaIncidencias(I + 4).ToString.PadLeft(2, "0")
                ' Records whose date does not parse are left out of the report, for example a day
                ' of 00. They still count towards NumIncidVisualizadas.
                If FechaIncidencia_Valida(value) Then
                    'Concatenamos la fecha con la  Incidencia
                    value += " - " & TextoIncidencia(mvarLecturaIncidencias(I + 5))

                    'si el I+5 == 1 es alarma de tension e incorporamos el valor registrado a la alarma
                    If mvarLecturaIncidencias(I + 5) = 1 Then value += CodIncidencia / 100 & " V"
                    ' Y lo incorporamos al pantalla
                    ConcatenarLog("  - " & value)
                End If
                'salimos si no hay mas mensajes
                NumIncidVisualizadas += 1
                ' Before the log wraps, the loop stops after the current count. Once the total
                ' reaches 100, every slot is shown.
                If NumIncidVisualizadas >= mvarNumIncidenciasActuales And mvarNumIncidenciasTotales < CTE_NUM_MAX_INCIDENCIAS_LOG Then Exit For
            Next
            'mostramos el resultado final
            frmLog.ShowDialog()
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function
    Private Function FechaIncidencia_Valida(TextoIn As String) As Boolean
        Dim dateform As String()
        Dim dateout As DateTime

        Try
            'Validamos si la fecha es correcta
            dateform = {"dd/MM/yyyy HH:mm"}
            ' The exact format and invariant culture make the check independent of the PC's
            ' regional settings. HH means 24-hour time.
            If DateTime.TryParseExact(TextoIn, dateform, System.Globalization.CultureInfo.InvariantCulture, DateTimeStyles.None, dateout) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' When the total count exceeds the current count, the ring has wrapped and the oldest record
    ''' sits at index current*8. Rotating it to position 0 lists the records from oldest to newest.
    ''' </summary>
    Private Sub RealizarDesplazamientoDeIncidencias()
        Dim Desplazamiento As Int32  'numero de posiciones que se desplazan (entero)
        Dim BytesIncidencia As Int32 = CTE_NUM_BYTES_X_INCIDENCIA   'Cada incidencia se almacena en 8 bytes

        Try
            'Si es un log circular es posible que necesitemos balancear las incidencias para que se visualicen 
            'en el el orden correcto.
            If mvarNumIncidenciasActuales > 0 And mvarNumIncidenciasTotales > mvarNumIncidenciasActuales Then
                'Donde en la posicion 0 se almacena la incidencia mas vieja
                'Primero calculamos cuantas posiciones hay que desplazar (8 bytes por incidencia)
                Desplazamiento = mvarNumIncidenciasActuales * BytesIncidencia
                'Segundo, si hay que efectuar desplazamiento
                If Desplazamiento > 0 AndAlso Desplazamiento < mvarLecturaIncidencias.Length Then
                    'Creamos una array donde almacenamos el valor
                    Dim NuevoOrdenIncidencias(mvarLecturaIncidencias.Length - 1) As Byte
                    ' Example: 800 bytes with 30 current gives a shift of 240. Bytes 240..799 move
                    ' to the front and bytes 0..239 go to the end.
                    Array.Copy(mvarLecturaIncidencias, Desplazamiento, NuevoOrdenIncidencias, 0, mvarLecturaIncidencias.Length - Desplazamiento)
                    Array.Copy(mvarLecturaIncidencias, 0, NuevoOrdenIncidencias, mvarLecturaIncidencias.Length - Desplazamiento, Desplazamiento)
                    mvarLecturaIncidencias = NuevoOrdenIncidencias
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Every line ends in CRLF, including the empty lines used as separators.
    ''' </summary>
    Private Function ConcatenarLog(TextIn As String)

        Try
            mvarResultadoLog &= TextIn & vbCrLf

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Only codes 1 to 9 have text, and any other code gives an empty string. Code 1 ends in ": "
    ''' so the voltage can be appended.
    ''' </summary>
    Private Function TextoIncidencia(Indice As Int32) As String
        Dim TextoResultante As String = ""

        Try
            Select Case Indice
                Case 1 : TextoResultante = "Alarma Batería baja: "
                Case 2 : TextoResultante = "Alarma GPS"
                Case 3 : TextoResultante = "Alarma regulador Leds"
                Case 4 : TextoResultante = "Alarma Bluetooth"
                Case 5 : TextoResultante = "Reset"
                Case 6 : TextoResultante = "Alarma Display"
                Case 7 : TextoResultante = "Alarma Fotocélula"
                Case 8 : TextoResultante = "Alarma NO comunicación con Fotocélula"
                Case 9 : TextoResultante = "Password erróneo Bluetooth"
            End Select
            'devolvemos el texto
            Return TextoResultante

        Catch
            Return ""
        End Try
    End Function
#End Region

    ''' <summary>
    ''' The state is copied to the communications screen only when mvarTipoBaliza is 5.
    ''' </summary>
    Private Sub chkProBluetoothActivo_CheckedChanged(sender As Object, e As EventArgs) Handles chkProBluetoothActivo.CheckedChanged
        'Configuracion Avanzada
        If mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
            'pasamos el estado
            f05Comunicacion.chkComBluetoothActivo.Checked = f05Configuracion.chkProBluetoothActivo.Checked
            f05Comunicacion.gboxComBluetooth.Enabled = f05Configuracion.chkProBluetoothActivo.Checked
            'Actualizar el campo de aqui
            Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.BLUETOOTH)
        End If
    End Sub
#End Region

End Class
