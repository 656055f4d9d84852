Imports System.Linq.Enumerable

Imports Syncfusion.WinForms.ListView.Enums
Imports Syncfusion.WinForms.ListView.Events

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    'Revision previa de los datos de la configuracion actual del dispositivo
    'Admite la revision para la grabacion en fichero
    Private Function RevisionPreviaDeDatos(Optional ParaFichero As Boolean = False, Optional RevisionTab As CTE_TAB = CTE_TAB.TODOS) As Boolean
        Try

            'Normal: La revision es para toda la pantalla
            'En caso de querer revisar solo los datos de una pestaña, se pasa el valor del TAB en la entrada

            'Es necesario establecer la seleccion a fichero Bluetooth para cualquier dispositivo, esté conectado o no.
            'Ello se debe a que en la captura de datos de pantalla para la grabación en fichero no está disponible la opcion de bluetooth
            'El fichero puede leerse con o sin conexión del dispositivo
            If mvarTipoBaliza = TIPO_BALIZA.PRODUCCION_BLUETOOTH Then
                ' A Bluetooth production lantern always has the Bluetooth box ticked before
                ' checking, so its password is validated even when saving to file with no device
                ' connected.
                f05Comunicacion.chkComBluetoothActivo.Checked = True
            End If

            '**************************
            'Pestaña INFORMACION
            '**************************
            If (RevisionTab = CTE_TAB.TODOS Or RevisionTab = CTE_TAB.INFO) Then
                ' The name is only required when the data goes to the device, not to file.
                If f05Informacion.txtInfoNombre.Text = "" And ParaFichero = False Then
                    MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.TEXTO_BALIZA_REQUERIDO), Microsoft.VisualBasic.MsgBoxStyle.Information)
                    Return False
                End If
            End If

            '**************************
            'Pestaña COMUNICACIONES
            '**************************
            If (RevisionTab = CTE_TAB.TODOS Or RevisionTab = CTE_TAB.COMUNICACION) Then

                'Contraseña irda
                If f05Comunicacion.txtComIrdaPass.Text = "" Or f05Comunicacion.txtComIrdaPass.Text.Length <> 3 Then
                    ' Any IrDA password that is not exactly three characters, including an empty
                    ' one, ends up here.
                    MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.TEXTO_CONTRASEÑA_IRDA), Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
                    Return False
                End If

                ' When the configured pattern is exactly this default one, which accepts whole
                ' numbers from 0 to 65535, the password is checked numerically here; any other
                ' pattern is applied as a regular expression in the ElseIf branch.
                If mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$" Then
                    'Contraseña de bluetooth: Deberia ser numérica no mayor de 65535
                    If (f05Comunicacion.chkComBluetoothActivo.Checked = True And
                            (f05Comunicacion.txtComBluetoothPass.Text = "" _
                            OrElse Not IsNumeric(f05Comunicacion.txtComBluetoothPass.Text) _
                            OrElse f05Comunicacion.txtComBluetoothPass.Text.Length > 5 _
                            OrElse CType(f05Comunicacion.txtComBluetoothPass.Text, Double) > 65535)) Then

                        ' Reached only with Bluetooth active and a password that is empty, not
                        ' numeric, longer than five characters or above 65535. The OrElse order
                        ' keeps CType from running on empty or non-numeric text.
                        MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.TEXTO_CONTRASEÑA_BLUETOOTH_REQUERIDO), Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
                        Return False

                    End If

                ElseIf mvarCadenaValidacionBt <> "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$" Then

                    If (f05Comunicacion.chkComBluetoothActivo.Checked = True And
                             Not System.Text.RegularExpressions.Regex.IsMatch(f05Comunicacion.txtComBluetoothPass.Text, mvarCadenaValidacionBt)) Then

                        'New patron: Entre 99999 y 999999 a numeros. No puede empezar por 0 (tampoco en las centenas de miles)
                        'Old Patron: Entre 1000 y 99999. No puede empezar por 0
                        MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.TEXTO_CONTRASEÑA_BLUETOOTH_REQUERIDO_NEW),
                                  MsgBoxStyle.Exclamation)
                        Return False
                    End If
                End If

            End If

            '*********************************************
            'Pestaña FOTOCELULA
            '********************************************
            If (RevisionTab = CTE_TAB.TODOS Or RevisionTab = CTE_TAB.FOTOCELULA) Then
                ' Hibernation is rejected when its start and end values are equal.
                If f05Fotocelula.chkFotoHibernacion.Checked And f05Fotocelula.dtpFotoHibernacion_FechaIni.Value = f05Fotocelula.dtpFotoHibernacion_FechaFin.Value Then
                    MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.CUADRO_HIBERNACION_FECHAS_IGUALES), Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
                    Return False
                End If


                'REVISION DE TIPO DE ALIMENTACION
                If (Not ParaFichero) Then

                    ' This check talks to the device, so it is skipped when saving to file. The
                    ' port is closed right after the single read (1000 ms wait, 2 attempts),
                    ' before the reply is examined.
                    If EnviarTrama_WHO() Then

                        Dim TramaRespuesta As String = "", mTramaLecturaAlimentacion As Byte()
                        'Trama respuesta Here I Am

                        'Solicitar la lectura del tipo de alimentacion
                        mTramaLecturaAlimentacion = EnviarTrama_EsperarRespuesta(MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, DIRECCION_MF05_MEMORIA_PRO_TIPO, 1), TramaRespuesta, 1000, 2)
                        DesconectarCom()

                        If ProcesadoComun_RespuestaValorada(TramaRespuesta) Then
                            ' The power type reply must be exactly 14 bytes. Byte 10 must be 1 and
                            ' byte 11 holds the type: 0 shows as A, 1 as B, 2 as C, anything else
                            ' as NINGUNO.
                            If Not IsNothing(mTramaLecturaAlimentacion) AndAlso mTramaLecturaAlimentacion.Length = 14 Then

                                If mTramaLecturaAlimentacion(10) = 1 Then
                                    Dim mBytetipoAlimentacionBaliza As Byte = mTramaLecturaAlimentacion(11)
                                    Dim tipoAlimentacionBaliza As String = IIf(mBytetipoAlimentacionBaliza = 0, "A", IIf(mBytetipoAlimentacionBaliza = 1, "B", IIf(mBytetipoAlimentacionBaliza = 2, "C", "NINGUNO")))

                                    'Se comprueba si el tipo de alimentacion es diferente al de la baliza
                                    'Siendo el modo de funcionamiento ATENUADO lo debemos cambiar a adaptativo desde falta de informacion
                                    If mBytetipoAlimentacionBaliza <> f05Configuracion.cmbConfProTipoDestellador.SelectedIndex And f05Fotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then

                                        ' Runs only when the device power type differs from the
                                        ' selected flasher index and operating mode index 1 is
                                        ' chosen. The user is warned, night attenuation goes to 0,
                                        ' mode goes to index 0, and False is returned so the
                                        ' changed settings get reviewed first.
                                        MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.CUADRO_FOTOCELULA_ERROR_ATENUADO) & " " & tipoAlimentacionBaliza & "." & vbCrLf & vbCrLf & " " & mvarCadenaTraduccion(CTE_CADENA.CUADRO_FOTOCELULA_ERROR_ATENUADO_2) & ". " & vbCrLf & vbCrLf & mvarCadenaTraduccion(CTE_CADENA.CUADRO_FOTOCELULA_ERROR_ATENUADO_3), Microsoft.VisualBasic.MsgBoxStyle.Exclamation)

                                        f05Fotocelula.nudFotoAtenuacionNocturna.Value = 0
                                        f05Fotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 0

                                        'Ha habido algún cambio en la configuración. No podemos continuar con el proceso
                                        Return False

                                    End If
                                End If

                            End If
                        Else
                            ' An invalid reply to the power type read stops the whole revision.
                            Return False
                        End If
                    End If

                End If
            End If

            '**************************
            'Pestaña G.P.S.
            '**************************
            If (RevisionTab = CTE_TAB.TODOS Or RevisionTab = CTE_TAB.GPS) Then
                If f05GPS.cmbGpsZonasHorarias.Text = "" Then
                    MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.CUADRO_GPS_ZONAS_HORARIAS), Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
                    Return False
                End If

                'Busqueda de zona horaria
                Try
                    Dim mylist As New List(Of String)
                    ' Any exception in this lookup, such as a data source that is not a list of
                    ' strings, is swallowed and validation continues.
                    mylist = f05GPS.cmbGpsZonasHorarias.DataSource
                    If Not mylist.Contains(f05GPS.cmbGpsZonasHorarias.Text) Then
                        MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.CUADRO_GPS_ZONAS_HORARIAS), Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
                        Return False
                    End If
                Catch ex As Exception

                End Try

                ' Month 0 means unset. Both summer time months are required when summer time is
                ' on.
                If (f05GPS.chkGpsConZonaVerano.Checked = True And (f05GPS.nudGpsHorarioVeranoMesIni.Value = 0 Or f05GPS.nudGpsHorarioVeranoMesFin.Value = 0)) Then
                    MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.CUADRO_GPS_ZONA_VERANO_FORZAR_COLOR), Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
                    Return False
                End If

                ' Equal start and end months are rejected.
                If (f05GPS.chkGpsConZonaVerano.Checked = True And (f05GPS.nudGpsHorarioVeranoMesIni.Value = f05GPS.nudGpsHorarioVeranoMesFin.Value)) Then
                    MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.CUADRO_GPS_ZONA_VERANO_FORZAR_COLOR_2), Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If

            '*************************************
            'PESTAÑA RITMOS
            '*************************************
            If (RevisionTab = CTE_TAB.TODOS Or RevisionTab = CTE_TAB.RITMOS) Then
                If f05Ritmos.nudRitmoHorasPico.Visible = True And f05Ritmos.nudRitmosLatitud.Visible = True Then
                    If (f05Ritmos.nudRitmoHorasPico.Value = 0 Or f05Ritmos.nudRitmosLatitud.Value = 0) Then
                        ' The suggestion appears only when both fields are visible and either is
                        ' 0. Answering No stops the revision.
                        If (MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.CUADRO_RITMOS_SUGERENCIA_AUTOMATICO), Microsoft.VisualBasic.MsgBoxStyle.Question, Microsoft.VisualBasic.MsgBoxStyle.YesNo) = MsgBoxResult.No) Then
                            Return False
                        End If
                    End If
                End If

                ' Non-numeric text skips this check. The value is rounded to whole units before
                ' comparing: 100.4 passes and 100.6 becomes 101 and fails. Math.Round uses
                ' banker's rounding, so 100.5 becomes 100 and passes.
                If IsNumeric(f05Ritmos.txtPowerPWM.Text) Then
                    If Math.Round(CDbl(CorreccionDecimal(f05Ritmos.txtPowerPWM.Text)), 0) > 100 Then
                        MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.CUADRO_RITMOS_TEXTO_POWER_PWM_1), Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
                        Return False
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            ' Any exception shows its message and the revision fails.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try

        Return False
    End Function

    'Funcion que realiza el envio al dispositivo de un conjunto de tramas que corresponde a cada subcomando original de la trama de escritura
    Public Function EnviarConfiguracion_Baliza(Subcomando As Integer, Optional RutaFichero As String = "") As Boolean
        ' True only when every frame gets a valid reply and is processed. If WHO fails, no frame
        ' is sent and the function falls through to its default of False.
        Try

            Dim mListaTramas As New List(Of Byte()), TramaRespuesta As String

            'Montar el grupo de tramas a enviar
            'En caso de leer los datos desde un excel (fichero), se carga a partir del nombre del fichero
            'En caso de que los datos se carguen desde el formulario, se obtienen directamente
            If EnviarTrama_WHO() Then

                mListaTramas = MontarGrupoTramas_EscrituraDispositivo(Subcomando, RutaFichero)

                If IsNothing(mListaTramas) OrElse mListaTramas.Count = 0 Then
                    MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.ERROR_LECTURA_TRAMAS_TECNICO), Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
                    Return False
                Else

                    Dim aciertos As New Integer

                    'FORZAR A VERIFICAR_MODO_TEST
                    Dim mModoTestForzado = frm05Telemandos.Test_Activar_Test()

                    'Envio de cada trama al dispositivo (total 5 veces)
                    For i = 0 To mListaTramas.Count - 1

                        ' A 50 ms pause comes before every frame.
                        Mi_Sleep(50)

                        'Analizar la respuesta
                        TramaRespuesta = ""
                        ' Each frame waits up to 2000 ms and is tried up to 5 times.
                        Dim mLecturaTrama As Byte() = EnviarTrama_EsperarRespuesta(mListaTramas(i), TramaRespuesta, 2000, 5)

                        'Analisis de la repuesta
                        If ProcesadoComun_RespuestaValorada(TramaRespuesta) Then

                            If Procesar_Trama_Respuesta(mLecturaTrama) Then
                                aciertos = aciertos + 1

                                'Actualizar Barra Progreso
                                If f05Ritmos.progressBar.Visible = True Then
                                    Call f05Ritmos.AcualizarProgressBarRitmos(i, mListaTramas.Count - 1)
                                Else
                                    ' Progress is proportional to frames done: with 4 frames it
                                    ' shows 25, 50, 75 and 100.
                                    Me.progBarMain.Value = 100 / mListaTramas.Count * (i + 1)
                                    Me.progBarMain.Refresh()
                                End If

                            Else
                                ' The first frame that fails processing restores test mode, closes
                                ' the port and sends nothing more.
                                frm05Telemandos.Desactivar_Modo_Test(mModoTestForzado)
                                DesconectarCom()
                                Return False
                            End If
                        Else
                            frm05Telemandos.Desactivar_Modo_Test(mModoTestForzado)
                            DesconectarCom()
                            Return False
                        End If
                    Next

                    ' 500 ms pause after the last frame, before test mode is restored.
                    Mi_Sleep(500)

                    frm05Telemandos.Desactivar_Modo_Test(mModoTestForzado)

                    DesconectarCom()

                    If (aciertos = mListaTramas.Count) Then
                        Return True
                    Else
                        Return False
                    End If

                End If
            End If

        Catch ex As Exception

            ' On exception, True is always passed, whether or not test mode had been forced.
            frm05Telemandos.Desactivar_Modo_Test(True)
            DesconectarCom()

            Return False
        End Try


    End Function

    Private Sub BtnOn_Click(sender As Object, e As EventArgs)
        ConectarCom(38400)
    End Sub

    'METODOS DE ACTIVACION DE BOTONES DE LECTURA Y ESCRITURA
    'Las funciones mostraran la imagen de la pulsacion del boton, bloquearan los controles y mostraran la barra de proceso
    Private Sub ActivarBaliza_Lectura(Opcion As Boolean)
        Try
            ' True shows the pressed image, resets and shows the progress bar, and turns on the
            ' reading-mode flag. False undoes all of this.
            If Opcion = True Then
                Me.btnLeerBaliza.BackgroundImage = My.Resources.Leer_Baliza_Azul_300
                Me.progBarMain.Value = 0
                Me.progBarMain.Visible = True


                'UTILIZADO PARA CONTROLAR LAS FUNCIONES DEL TIMER

                mvarModoLecturaBaliza = True
            Else
                Me.btnLeerBaliza.BackgroundImage = My.Resources.Leer_Baliza_Blanco_300
                Me.progBarMain.Visible = False

                mvarModoLecturaBaliza = False
            End If
        Catch ex As Exception
            ' Reading mode is cleared even if changing the image fails.
            mvarModoLecturaBaliza = False
        End Try
    End Sub

    Private Sub ActivarBaliza_Escritura(Opcion As Boolean)
        Try
            If Opcion = True Then
                Me.btnEscribirBaliza.BackgroundImage = My.Resources.Escribir_Baliza_Azul_300
                Me.progBarMain.Value = 0
                Me.progBarMain.Visible = True
            Else
                Me.btnEscribirBaliza.BackgroundImage = My.Resources.Escribir_Baliza_Blanco_300
                Me.progBarMain.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    'Evento click en lectura
    Public Sub BtnLeerBaliza_Click(sender As Object, e As EventArgs) Handles btnLeerBaliza.Click
        Try

            'Bloqueos en la pantalla y control del proceso
            ActivarBaliza_Lectura(True)

            ' Held False for the whole read and set back to True on both the normal and the
            ' exception exit.
            mvarModificandoUsuario = False
            ConectarCom(38400)

            ' If the port did not open, the button state is restored and nothing else runs.
            If Not comActivo.IsOpen Then
                ActivarBaliza_Lectura(False)
                mvarModificandoUsuario = True
                Exit Sub
            End If

            HabilitarBotones(False)

            Me.Cursor = Cursors.WaitCursor

            Dim mContenido As String = mvarCadenaTraduccion(CTE_CADENA.TEXTO_LECTURA_DATOS) & ": " & vbNewLine & vbNewLine

            'Para tener actualizados los GPS Y BLUETOOTH
            Call Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.GPS)
            Call Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.BLUETOOTH)
            Call Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.IRDA)
            'OJO: EL CAMBIO DE CONSOLA HARIA QUE APARECIERA UN MENSAJE

            Call Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.CONSOLA)

            Me.progBarMain.ForeColor = COLOR_AZUL_TELSAREX

            'ELIMINAR LOS 0 IZQUIERDA EN LA CONTRASEÑA PARA ASEGURARME DE QUE SUS IDENTIFICADORES EN OTRAS PESTAÑAS COINCIDAN

            f05Comunicacion.txtComBluetoothPass.Text = f05Comunicacion.txtComBluetoothPass.Text.TrimStart("0")
            ' Leading zeros are removed from both passwords. A password made only of zeros becomes
            ' empty, and "012" becomes "12".
            f05Comunicacion.txtComIrdaPass.Text = f05Comunicacion.txtComIrdaPass.Text.TrimStart("0")


            'Reset de los controles (dejar de ponerlos en negro) 
            Call Inicializar_Controles(False)
            Call Controles_ForeColor_Black(False)
            'permitir cambio de color controles
            mvarPermitirCambioDeColorControles = False

            'LECTURA DESDE EL DISPOSITIVO
            If SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.LECTURA_MODO_PRODUCCION, 2000, 2) Then

                'Si tenemos conectada una fotocelula/panel solar marcado en el dispositivo. Retomar como tal (En modo prueba, la lectura puede perder este parametro)
                'Si en cambio no es fotocelula/panel, mantener como no.
                If (mvarTipoBaliza = TIPO_BALIZA.PRODUCCION_BLUETOOTH Or mvarTipoBaliza = TIPO_BALIZA.PRODUCCION_CABLE) Then
                    ' Production models always get index 0 in the solar panel combo, locked
                    ' against change.
                    f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF08.MCL360XS
                    f05Configuracion.cmbConfProPanelesSolares.Enabled = False
                End If

                'LECTURA DISPOSITIVO OK
                'LECTURA RITMOS. ESTO ES ASINCRONO. Ni iremos a fotocelula ni a informacion sin haber leido los ritmos
                'Solicitar Ritmos, cargandolos en el formulario y en el modulo de ritmos personales
                'El timer ya se habra desactivado, con lo que la leectura de ritmos se hara secuencialmente
                Mi_Sleep(1000)

                ' After the rhythm read, any value other than 1 counts as failure. Presetting 2
                ' makes failure the result unless the value becomes 1.
                mvarResultadoLecturaRitmosPersonales = RESULTADO_LECTURA.ERROR_NO_OK
                f05Ritmos.mvarModificacionEnRitmosPersonales = False

                Call f05Ritmos.Lectura_Ritmos_DesdeDispositivo(True)

                Dim mMensajeRitmos As String
                If (mvarResultadoLecturaRitmosPersonales = RESULTADO_LECTURA.OK) Then
                    mMensajeRitmos = mvarCadenaTraduccion(CTE_CADENA.MENSAJE_LECTURA_RITMOS_CORRECTA)
                Else
                    mMensajeRitmos = mvarCadenaTraduccion(CTE_CADENA.MENSAJE_LECTURA_RITMOS_ERROR)
                End If

                'Llamada inicial con los cambios aplicados sobre el modelo
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()

                'Mantener el progreso de la lectura en el 100%
                Me.progBarMain.Value = 100

                'Volver al menu de configuraciones
                VolverAlUltimo_FormularioSeleccionado()

                'Actualizar datos en el formulario de informacion a partir del modelo de ritmos personales
                Call f05Ritmos.ActualizarInfoRitmos_Enf05Informacion()

                Call MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.MENSAJE_LECTURA_CORRECTA) & vbNewLine & vbNewLine & mMensajeRitmos, Microsoft.VisualBasic.MsgBoxStyle.Information, , , Me)

            End If

            Me.progBarMain.ForeColor = COLOR_AZUL_TELSAREX
            Me.Cursor = Cursors.Default

            'Desbloqueos en pantalla y reset de controles
            mvarModoLecturaBaliza = False
            ActivarBaliza_Lectura(False)
            HabilitarBotones(True)
            mvarModificandoUsuario = True
            DesconectarCom()

            ' The cursor timer is stopped once a read finishes.
            Me.tmrGetCursor.Enabled = False

            Call Controles_ForeColor_Black(False)

            'permitir cambio de color controles
            mvarPermitirCambioDeColorControles = True

        Catch ex As Exception
            'permitir cambio de color controles
            mvarPermitirCambioDeColorControles = True

            Me.progBarMain.ForeColor = COLOR_AZUL_TELSAREX
            Me.Cursor = Cursors.Default
            mvarModoLecturaBaliza = False
            ActivarBaliza_Lectura(False)
            HabilitarBotones(True)
            mvarModificandoUsuario = True
            DesconectarCom()

        End Try
    End Sub


    'Funcion que realiza el envio al dispositivo de un conjunto de tramas que corresponde a cada subcomando original de la trama de lectura
    Public Function SolicitarConfiguracion_Baliza(ByVal SubComando As Integer, _
                                                  Optional MaxTiempoRetardoComunicaciones As Integer = 2000, Optional MaxNumReintentos As Integer = 2) As Boolean
        Try
            'No deberia hacerse ninguna comprobacion de modo de comunicaiones porque en pantalla principal,
            'como leer el ID, las tareas se realiza en un hilo diferente, por tanto frmComuncaciones estara en modo 0
            'comprobar si es modo de comunicaciones por ruta automatica


            'SE COMPRUEBA SI EL DISPOSITIVO TIENE EL ULTIMO SOFTWARE INSTALADO
            'SOLO PARA BALIZAS
            If EnviarTrama_WHO() Then

                Dim mListaTramas As New List(Of Byte()), TramaRespuesta As String

                'Montar el grupo de tramas a enviar
                mListaTramas = MontarGrupoTramas_LecturaDispositivo(SubComando)

                If IsNothing(mListaTramas) OrElse mListaTramas.Count = 0 Then
                    Call MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.ERROR_LECTURA_TRAMAS_TECNICO), vbExclamation)
                    Return False
                Else
                    ' The step is 100 / count rounded down to Integer. With 3 frames each step adds
                    ' 33 for a total of 99, which is why the bar is set to 100 at the end.
                    Dim mValorsumaBarra As Integer = (100 \ mListaTramas.Count)
                    Me.progBarMain.Value = 0

                    'FORZAR A VERIFICAR_MODO_TEST
                    'MODIFICACION PARA CORREGIR POSIBLES VALORES INCORRECTOS EN LA LECTURA
                    'ANTES ERA MEDIANTE EL PATRON TEST_COMUNICACION

                    Dim mModoTestForzado As Boolean = False

                    ' Test mode is forced only for these two subcommands. Whatever
                    ' Test_Activar_Test returns is passed back to Desactivar_Modo_Test.
                    If SubComando = SUBCOMANDO_LECTURA.LECTURA_VERIFICACION_ALIMENTACION_CONFIRMACION Or SubComando = SUBCOMANDO_LECTURA.LECTURA_SEGURIDAD_BALIZA_PLACA_ALIMENTACION Then
                        mModoTestForzado = frm05Telemandos.Test_Activar_Test()
                    End If

                    'Envio de cada trama al dispositivo
                    For i = 0 To mListaTramas.Count - 1

                        TramaRespuesta = ""

                        'Analizar la respuesta
                        Dim mLecturaTrama As Byte() = EnviarTrama_EsperarRespuesta(mListaTramas(i), TramaRespuesta, MaxTiempoRetardoComunicaciones, MaxNumReintentos)

                        'Analisis de la repuesta
                        If ProcesadoComun_RespuestaValorada(TramaRespuesta) Then

                            'Actualizar Barra Progreso
                            If f05Ritmos.progressBar.Visible = True Then
                                ' The rhythms bar moves as soon as a valid reply arrives, before
                                ' the frame is processed.
                                Call f05Ritmos.AcualizarProgressBarRitmos(i, mListaTramas.Count - 1)

                            End If

                            If Procesar_Trama_Respuesta(mLecturaTrama) Then
                                Me.progBarMain.Value = Me.progBarMain.Value + mValorsumaBarra
                                Me.progBarMain.Refresh()
                            Else
                                frm05Telemandos.Desactivar_Modo_Test(mModoTestForzado)
                                DesconectarCom()
                                Return False
                            End If


                        Else

                            'Desactivar Test Forzado
                            frm05Telemandos.Desactivar_Modo_Test(mModoTestForzado)
                            DesconectarCom()

                            Return False

                        End If
                    Next

                    'Desactivar Test Forzado
                    frm05Telemandos.Desactivar_Modo_Test(mModoTestForzado)
                    DesconectarCom()

                    ' Covers any shortfall left by the integer steps.
                    Me.progBarMain.Value = 100


                    Return True

                End If


            End If

        Catch ex As Exception

            'Desactivar Test Forzado
            If SubComando = SUBCOMANDO_LECTURA.LECTURA_VERIFICACION_ALIMENTACION_CONFIRMACION Or SubComando = SUBCOMANDO_LECTURA.LECTURA_SEGURIDAD_BALIZA_PLACA_ALIMENTACION Then
                ' The catch restores test mode only for the same two subcommands that forced it.
                frm05Telemandos.Desactivar_Modo_Test(True)
            End If

            DesconectarCom()


            Call MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.ERROR_LECTURA_TRAMAS_TECNICO_2), vbExclamation)
            Return False

        End Try

    End Function

    Private Sub BtnStopComunicaciones_Click(sender As Object, e As EventArgs)
        mvarProcesoConexionCanceladoPorUsuario = True
    End Sub

    Private Sub tmrGetCursor_Tick(sender As Object, e As EventArgs) Handles tmrGetCursor.Tick
        mouse_posicion()
    End Sub


    ''' <summary>
    ''' While the rhythm form is visible, modified, unverified and without the save flag, a cursor
    ''' that leaves the configuration area is moved back near the verify button and the warning
    ''' panel is shown.
    ''' </summary>
    Private Sub mouse_posicion()
        Try
            'Obligatorio que este en la seccion de activacion y que el texto no pueda ser vacio
            If Not f05Ritmos.mvarTeclaSalvacion And f05Ritmos.mvarFormularioModificado And Not f05Ritmos.mvarRitmoVerficado And f05Ritmos.Visible Then


                Dim m1 As Long
                Dim Pos As WinAPI.POINT_API, mNewPos As WinAPI.POINT_API


                WinAPI.GetCursorPos(Pos)

                ' The allowed area starts 10 px right of the panel's left edge and below its top,
                ' and ends at the window's right and bottom edges. Inside it nothing happens.
                If Pos.X > Me.Location.X + Me.pnlConfiguracion.Left + 10 And Pos.Y > Me.Location.Y + Me.pnlConfiguracion.Top And Pos.X < Me.Location.X + Me.Width And Pos.Y < Me.Location.Y + Me.Height Then

                Else

                    'COLOCAR SUFICIENTES PIXELES PARA QUE EL TOOLTIP APAREZCA
                    mNewPos.X = (Me.Location.X + Me.pnlConfiguracion.Left + f05Ritmos.tabControl.Left + f05Ritmos.tabRitmosPrincipal.Left + f05Ritmos.btnRitmosVerificar.Left + 60)
                    mNewPos.Y = (Me.Location.Y + Me.pnlConfiguracion.Top + f05Ritmos.tabControl.Top + f05Ritmos.tabRitmosPrincipal.Top + f05Ritmos.btnRitmosVerificar.Top + 40)
                    ' The result of SetCursorPos is not checked.
                    m1 = WinAPI.SetCursorPos(mNewPos)

                    If Not f05Ritmos.pnlPopUp.Visible Then
                        f05Ritmos.MostrarPanel_AvisoTablaRitmos_VIOLETA(True)
                    End If
                End If

            End If

        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Control coordinates are relative to their parent, so the Left/Top of every parent up to the
    ''' form are added to reach screen position. Example: a 80x20 control at 100,50 inside a panel
    ''' at 10,120 on a form at 300,200 gives X = 100+40+10+10+300 = 460 and Y = 50+10+10+120+200 =
    ''' 390.
    ''' </summary>
    Public Sub PosicionarCursor(controlIn As Windows.Forms.Control)
        Try


            Dim mNewPos As WinAPI.POINT_API

            'SITUAR EL CONTROL EN MEDIO
            mNewPos.X = (controlIn.Left + (controlIn.Width / 2) + 10)
            mNewPos.Y = (controlIn.Top + (controlIn.Height / 2) + 10)

            Dim mPadre As Windows.Forms.Control

            mPadre = controlIn
            Do While Not IsNothing(mPadre.Parent)

                mPadre = mPadre.Parent
                mNewPos.X += mPadre.Left
                mNewPos.Y += mPadre.Top

            Loop



            WinAPI.SetCursorPos(mNewPos)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAyuda_Click(sender As Object, e As EventArgs) Handles btnAyuda.Click
        frmAcercaDe.ShowDialog()
    End Sub

    Private Sub LnkVersionSoft_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkVersionSw.LinkClicked
        If mvarModoUsuario = MODO_USUARIO.TELSAREX Then

            ' Only in this user mode is this file opened in Notepad, and only if it exists. Other
            ' modes show the about box.
            Dim mFichero As String = Application.StartupPath & "\" & "hiscam.cl"

            If IO.File.Exists(mFichero) Then
                System.Diagnostics.Process.Start("notepad.exe", mFichero)
            End If

        Else
            frmAcercaDe.ShowDialog()
        End If
    End Sub

    Private Sub CmbPuertos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbListaPuertos.SelectedIndexChanged
        Try


            ' "COM7" gives "7", so "COM7" is saved. Any name without a number after removing "COM"
            ' is ignored and nothing changes.
            Dim portCOM As String = CStr(sender.text.replace("COM", ""))

            ' A valid port is saved at once, shows the Bluetooth option and marks the next
            ' connection as a first attempt.
            If IsNumeric(portCOM) Then ModSettings.MySettings.PuertoCOM = "COM" & portCOM : ModSettings.MySettings.Save() : Me.chkMainBluetooth.Visible = True : PRIMER_INTENTO_DE_CONEXION = True

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbPuertos_DropDownOpening(sender As Object, e As DropDownOpeningEventArgs) Handles cmbListaPuertos.DropDownOpening
        ' The port list is rebuilt every time the list is opened, so ports plugged in later
        ' appear.
        Call RellenarComboComs_V2(sender)

    End Sub

    Private Sub txtMainVbat_TextChanged(sender As Object, e As EventArgs) Handles txtMainVbat.TextChanged
        ' Keeps the battery voltage on the information form equal to the main label.
        f05Informacion.txtInfoVbat.Text = txtMainVbat.Text
    End Sub


End Class
