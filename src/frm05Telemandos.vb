' Windows Forms partial class whose buttons send telecommand frames to the beacon and report the
' outcome in translated message boxes. Most handlers go through EnviarTelemando, which builds and
' sends the frame, checks the reply through frmMain, then re-enables the buttons, calls
' DesconectarCom and restores the cursor whatever the result. Handlers that touch device memory
' first ask for confirmation and call Test_Activar_Test before sending. The two optical-test
' buttons share one on/off state, held only in their captions by swapping translated strings 281
' and 282. Parameter reading clears fields on this form and on frmMain, then refills them through
' frmMain.SolicitarConfiguracion_Baliza.
Partial Public Class frm05Telemandos

	Public mvarFormularioModificado As Boolean = False 'Indica si se ha modificado algo en el formulario

	''' <summary>
	''' Placed in byte 5 of the frame built by Enviar_Telemando_ModoTest.
	''' </summary>
	Public Const COMANDO_TEST As Integer = 3
	Public Const POS_RESULTADO As Integer = 10
	Public Const RESPUESTA_ERROR As Integer = 0
	Public Const RESPUESTA_OK As Integer = 1
	Public Const RESPUESTA_OCUPADA As Integer = 2

	Public Const TEST_GENERAL As Integer = 1
	Public Const GENERAL_TEST_OFF = 0
	Public Const GENERAL_TEST_ON = 1

	Protected Overrides ReadOnly Property CreateParams As CreateParams
		Get
			Dim cp As CreateParams = MyBase.CreateParams
			' Adds the Win32 WS_EX_COMPOSITED extended style, so the form and its child controls
			' paint double-buffered, which reduces flicker when many controls redraw.
			cp.ExStyle = cp.ExStyle Or &H2000000
			Return cp
		End Get
	End Property

	'==========================================================================================
	' Descripcion: Inicializa los valores del formulario
	'==========================================================================================
	Public Sub Inicializar_Formulario()

		Try
			' If one of these calls throws, the Catch only logs to the console, and the buttons
			' after the failing one keep their default border.
			Inicializar_Textos_Formulario()

			DarFormato_BordeBotones(btnTelemandoReset)
			DarFormato_BordeBotones(btnTeleTestOpticoConfig)
			DarFormato_BordeBotones(btnTelemandoFotocelula)
			DarFormato_BordeBotones(btnTelemandoForzarEncendido)
			DarFormato_BordeBotones(btnTelemandoForzarApagado)
			DarFormato_BordeBotones(btnTeleTestOpticoPorcentaje)
			DarFormato_BordeBotones(btnPruebaRitmos)
			DarFormato_BordeBotones(btnTestLecturaParametros)
			DarFormato_BordeBotones(btnTelemandoBorrarMemoriaDispositivo)
			DarFormato_BordeBotones(btnTelemandoRecuperarRespaldo)
			DarFormato_BordeBotones(btnTelemandoCrearRespaldo)
			DarFormato_BordeBotones(btnTelemandoTempoVerboso)
		Catch ex As Exception
			Console.WriteLine("IniForm_Telemandos: " & ex.Message)
		End Try

	End Sub

	'==========================================================================================
	' Descripcion: Inicializa los textos del formulario
	'==========================================================================================
	Public Sub Inicializar_Textos_Formulario()

		' Any error from the translation lookup or the title helper is ignored, and the group box
		' keeps its current title.
		On Error Resume Next

		AddTitleGbox(gboxTelemandos, mvarCadenaTraduccion(359), 200)

	End Sub

	'==========================================================================================
	' Eventos del formulario
	'==========================================================================================

	Private Sub BtnTelemandoForzarApagado_Click(sender As Object, e As EventArgs) Handles btnTelemandoForzarApagado.Click
		' Only the day, night and photocell commands pass True, so these three are the only ones
		' followed by an ESTADO_EXTRAS status read.
		EnviarTelemando(SUBCOMANDO_TELEMANDO.FORZAR_DIA, True)
	End Sub

	Private Sub BtnTelemandoForzarEncendido_Click(sender As Object, e As EventArgs) Handles btnTelemandoForzarEncendido.Click
		EnviarTelemando(SUBCOMANDO_TELEMANDO.FORZAR_NOCHE, True)
	End Sub

	Private Sub BtnTelemandoFotocelula_Click(sender As Object, e As EventArgs) Handles btnTelemandoFotocelula.Click
		EnviarTelemando(SUBCOMANDO_TELEMANDO.FOTOCELULA, True)
	End Sub

	Private Sub BtnTelemandoReset_Click(sender As Object, e As EventArgs) Handles btnTelemandoReset.Click
		EnviarTelemando(SUBCOMANDO_TELEMANDO.RESET, False)
	End Sub


	Private Sub BtnTelemandoBorrarMemoriaDispositivo_Click(sender As Object, e As EventArgs) Handles btnTelemandoBorrarMemoriaDispositivo.Click
		Try
			' Answering No sends nothing and leaves the form as it was.
			If MsgBoxOni(mvarCadenaTraduccion(730), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Me) = MsgBoxResult.Yes Then
				Me.Cursor = Cursors.WaitCursor
				' The buttons disabled here are enabled again at the end of EnviarTelemando, on
				' both success and failure.
				HabilitarBotones(False)

				Dim TestActivado As Boolean
				TestActivado = Test_Activar_Test()

				EnviarTelemando(SUBCOMANDO_TELEMANDO.INICIALIZAR_EEPROM_BALIZA, False)
				Desactivar_Modo_Test(TestActivado)
			End If
		Catch ex As Exception
			Desactivar_Modo_Test(True)
		End Try
	End Sub

	Private Sub BtnTelemandoCrearRespaldo_Click(sender As Object, e As EventArgs) Handles btnTelemandoCrearRespaldo.Click
		Try
			Me.Cursor = Cursors.WaitCursor
			HabilitarBotones(False)

			Dim TestActivado As Boolean
			TestActivado = Test_Activar_Test()

			EnviarTelemando(SUBCOMANDO_TELEMANDO.CREAR_RESPALDO, False)
			Desactivar_Modo_Test(TestActivado)
		Catch ex As Exception
			Desactivar_Modo_Test(True)
		End Try
	End Sub

	Private Sub BtnTelemandoRecuperarRespaldo_Click(sender As Object, e As EventArgs) Handles btnTelemandoRecuperarRespaldo.Click
		Try
			' The prompt joins three translated strings, separated by blank lines.
			If MsgBoxOni(mvarCadenaTraduccion(620) & vbNewLine & vbNewLine & mvarCadenaTraduccion(622) & vbNewLine & vbNewLine & mvarCadenaTraduccion(621), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Me) = MsgBoxResult.Yes Then
				Me.Cursor = Cursors.WaitCursor
				HabilitarBotones(False)

				Test_Activar_Test()

				EnviarTelemando(SUBCOMANDO_TELEMANDO.RECUPERAR_RESPALDO, False)
			End If
		Catch ex As Exception
			Desactivar_Modo_Test(True)
		End Try
	End Sub

	Private Sub BtnPruebaRitmos_Click(sender As Object, e As EventArgs) Handles btnPruebaRitmos.Click
		Try
			Dim Datostel As Byte()
			' Builds a two-byte payload, indices 0 and 1, that is appended to the frame as extra
			' data.
			ReDim Datostel(1)
			Datostel(0) = 47
			Datostel(1) = 2

			EnviarTelemando(SUBCOMANDO_TELEMANDO.SUSTITUIR_RITMO_PERSONAL, False, Datostel)
		Catch ex As Exception

		End Try
	End Sub

	'==========================================================================================
	'Envía un telemando que transmite directamente a la baliza (3A360E030A02070000011D02ED18)
	'Parámetros de entrada:
	' - SubComando: Subcomando del telemando que se va a transmitir a la baliza
	' - ActualizarEstado: Indica si hay que hacer una solicitud de estado
	'Retorno:
	' - True si OK, False si error
	'==========================================================================================
	Private Function EnviarTelemando(SubComando As SUBCOMANDO_TELEMANDO, ActualizarEstado As Boolean, Optional datosIn As Byte() = Nothing) As Boolean

		Try
			Dim Resultado As Boolean = False
			Dim Respuesta As String = ""

			'Envía el telemando
			Me.Cursor = Cursors.WaitCursor
			HabilitarBotones(False)
			' Every send in this form passes the same 2000 and 2 arguments. Rx holds the raw
			' reply, used below, and Respuesta receives the text checked by the common response
			' check.
			Dim Rx = EnviarTrama_EsperarRespuesta(MontarTrama_EscrituraDispositivo_General(COMANDO.TELEMADOS, SubComando, datosIn, 0), Respuesta, 2000, 2)

			' If the common check fails, neither message box is shown here and the function
			' returns False.
			If ProcesadoComun_RespuestaValorada(Respuesta) Then

				If frmMain.Procesar_Trama_Respuesta(Rx) Then
					'Telemando OK
					If ActualizarEstado Then
						frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.ESTADO_EXTRAS, 2000, 2)
					End If

					Resultado = True
					MsgBoxOni(mvarCadenaTraduccion(520), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
				Else
					'Telemando Error.
					Resultado = False
					MsgBoxOni(mvarCadenaTraduccion(521), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
				End If

			End If

			' Runs on both outcomes, so each telecommand ends with the buttons enabled and
			' DesconectarCom called, and a later send must open the connection again.
			HabilitarBotones(True)
			DesconectarCom()
			Me.Cursor = Cursors.Default

			Return Resultado

		Catch ex As Exception
			Me.Cursor = Cursors.Default
			HabilitarBotones(True)
			DesconectarCom()
			MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
			Return False
		End Try

	End Function

	Private Sub BtnTestLecturaParametros_Click(sender As Object, e As EventArgs) Handles btnTestLecturaParametros.Click
		' Lee los estados directamente con commandget
		Try

			Me.Cursor = Cursors.WaitCursor
			HabilitarBotones(False)
			lblTelemandoActualizando.Text = mvarCadenaTraduccion(567) & "..."
			lblTelemandoActualizando.Visible = True

			' Old values are cleared first, so a failed read leaves the fields empty instead of
			' showing stale data.
			f05Telemandos.txtTestTensionBateria.Text = ""
			f05Telemandos.txtTestFotocelulaLux.Text = ""
			f05Telemandos.txtPWMAplicadoLeds.Text = ""
			f05Telemandos.txtTestPwmEstadoBateria.Text = ""
			f05Telemandos.txtTestEstadoCarga.Text = ""
			frmMain.txtMainModoFotocelula.Text = ""
			frmMain.txtMainGpsActivo.Text = ""
			frmMain.txtMainBluetoothActivado.Text = ""
			frmMain.txtMainIrdaActivado.Text = ""
			frmMain.txtMainVbat.Text = ""
			frmMain.picMainColor.Text = ""
			f05Telemandos.txtTelemandosAlarmas.Text = ""

			' ESTADO_EXTRAS is read only after PARAM_TEST succeeds. On failure the label stays
			' visible with translated text 568.
			If frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.PARAM_TEST, 2000, 2) Then
				frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.ESTADO_EXTRAS, 2000, 2)

				lblTelemandoActualizando.Text = ""
				lblTelemandoActualizando.Visible = False
			Else
				lblTelemandoActualizando.Text = mvarCadenaTraduccion(568)
			End If

			Me.Cursor = Cursors.Default
			HabilitarBotones(True)
			DesconectarCom()

		Catch ex As Exception
			lblTelemandoActualizando.Text = ""

			Me.Cursor = Cursors.Default
			HabilitarBotones(True)
			DesconectarCom()
			MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
		End Try

	End Sub

	Private Sub BtnTelemandoTestBateria_Click(sender As Object, e As EventArgs) Handles btnTeleTestOpticoConfig.Click
		Try
			' A non-numeric entry is replaced with 0 in the Ritmos form's own text box, so the
			' user sees the value that was sent.
			If Not IsNumeric(f05Ritmos.txtPowerPWM.Text) Then
				f05Ritmos.txtPowerPWM.Text = 0
			End If

			' Implicit string-to-Integer conversion rounds, so "12.7" is sent as 13.
			Dim Pwm As Integer = f05Ritmos.txtPowerPWM.Text

			' The value goes out as a single byte. A value above 255 throws, and the empty Catch
			' leaves both captions unchanged without any message.
			If EnviarTelemando(SUBCOMANDO_TELEMANDO.TEST_LUMINOSO_CONFIG, False, {Pwm}) Then
				' The state is read from this button's caption. If it contains string 281, both
				' captions switch to 282. Otherwise both switch back to 281 and the PWM spinner is
				' enabled again. This branch never disables the spinner.
				If InStr(btnTeleTestOpticoConfig.Text, mvarCadenaTraduccion(281)) > 0 Then
					'cambia a ON
					btnTeleTestOpticoConfig.Text = btnTeleTestOpticoConfig.Text.Replace(mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
					btnTeleTestOpticoPorcentaje.Text = btnTeleTestOpticoPorcentaje.Text.Replace(mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
				Else
					'cambia a OFF
					btnTeleTestOpticoConfig.Text = btnTeleTestOpticoConfig.Text.Replace(mvarCadenaTraduccion(282), mvarCadenaTraduccion(281))
					btnTeleTestOpticoPorcentaje.Text = btnTeleTestOpticoPorcentaje.Text.Replace(mvarCadenaTraduccion(282), mvarCadenaTraduccion(281))
					nudTelePWMtest.Enabled = True
				End If
			End If

		Catch ex As Exception
		End Try
	End Sub


	Private Sub BtnTeleTestOpticoPorcentaje_Click(sender As Object, e As EventArgs) Handles btnTeleTestOpticoPorcentaje.Click
		Try
			' The spinner allows up to 50000, but {Pwm} is sent as a single Byte. Values above
			' 255 raise an overflow that the Catch reports, so nothing is sent and the
			' button texts stay unchanged.
			Dim Pwm As Integer = Convert.ToInt32(nudTelePWMtest.Value)

			If EnviarTelemando(SUBCOMANDO_TELEMANDO.TEST_LUMINOSO_PWM, False, {Pwm}) Then
				' Same toggle as the config button, but read from this button's caption. Switching
				' on here also locks the spinner, so the value cannot change while the test runs.
				If InStr(btnTeleTestOpticoPorcentaje.Text, mvarCadenaTraduccion(281)) > 0 Then
					'cambia a ON
					btnTeleTestOpticoConfig.Text = btnTeleTestOpticoConfig.Text.Replace(mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
					btnTeleTestOpticoPorcentaje.Text = btnTeleTestOpticoPorcentaje.Text.Replace(mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
					nudTelePWMtest.Enabled = False
				Else
					btnTeleTestOpticoConfig.Text = btnTeleTestOpticoConfig.Text.Replace(mvarCadenaTraduccion(282), mvarCadenaTraduccion(281))
					btnTeleTestOpticoPorcentaje.Text = btnTeleTestOpticoPorcentaje.Text.Replace(mvarCadenaTraduccion(282), mvarCadenaTraduccion(281))
					nudTelePWMtest.Enabled = True
				End If

			End If

		Catch ex As Exception
			MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
		End Try
	End Sub

	'==========================================================================================
	' Fin de Eventos del formulario
	'==========================================================================================

	Public Function Test_Activar_Test() As Boolean

		Try
			Test_Activar_Test = False

		Catch ex As Exception
			MsgBoxOni(mvarCadenaTraduccion(523) & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
			frmMain.lblInfoModoTest.Text = "TEST ON (ERROR)"
			frmMain.lblInfoModoTest.Refresh()
			Test_Activar_Test = False
		End Try

	End Function

	Public Function Test_DESActivar_Test() As Boolean

		Try
			Test_DESActivar_Test = True

		Catch ex As Exception
			frmMain.lblInfoModoTest.Text = "TEST OFF (ERROR)"
			frmMain.lblInfoModoTest.Refresh()
			MsgBoxOni(mvarCadenaTraduccion(524) & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
			Test_DESActivar_Test = False
		End Try

	End Function

	Public Sub Desactivar_Modo_Test(activado As Boolean)

		Try

		Catch ex As Exception
		End Try

	End Sub

	Public Function Enviar_Telemando_ModoTest(Subcomando As Byte, Accion As Byte, Optional Datostel As Byte() = Nothing) As Byte()

		Try
			' Base frame of 14 bytes, indices 0 to 13. Byte 4 holds the total frame length, 14.
			' Byte 10 counts data bytes and starts at 1 for Accion.
			Dim Tx(13) As Byte
			Tx(0) = &H40
			Tx(1) = &H33 'Acceso 
			Tx(2) = &H36 'Acceso
			Tx(3) = &H30 'Acceso
			Tx(4) = &HE
			Tx(5) = COMANDO_TEST
			Tx(6) = Subcomando
			Tx(7) = 0
			Tx(8) = 0
			Tx(9) = 0
			Tx(10) = 1
			Tx(11) = Accion

			' Extra data grows both counters and the array by its length, and is copied from index
			' 12. For example, 2 bytes give length 16, count 3, data at indices 12 and 13, and 14
			' and 15 left for the CRC.
			If Datostel IsNot Nothing Then
				Tx(4) = Tx(4) + Datostel.Length
				Tx(10) = Tx(10) + Datostel.Length
				ReDim Preserve Tx(Tx.Length + Datostel.Length - 1)
				Array.Copy(Datostel, 0, Tx, 12, Datostel.Length)
			End If

			' The length argument is three less than the frame size, for example 11 for the
			' 14-byte frame without extra data.
			CalcularCRC16(Tx, Tx.Length - 3, True)

			Dim Respuesta As String = ""
			' The function returns the raw reply bytes, or Nothing if anything above throws. The
			' text reply in Respuesta is discarded.
			Enviar_Telemando_ModoTest = EnviarTrama_EsperarRespuesta(Tx, Respuesta, 2000, 2)

		Catch ex As Exception
			MsgBoxOni(mvarCadenaTraduccion(525) & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
			Enviar_Telemando_ModoTest = Nothing
		End Try

	End Function
	Private Sub TxtTestTensionBateria_Click(sender As Object, e As EventArgs) Handles txtTestTensionBateria.Click
		Try
			' Reformats the value with two decimals, no leading zero and digit grouping, so "0.5"
			' becomes ".50" with the current culture's separator. Non-numeric text makes
			' FormatNumber throw, and the text stays as it is.
			txtTestTensionBateria.Text = FormatNumber(txtTestTensionBateria.Text, 2, TriState.False, TriState.False, TriState.True)
		Catch ex As Exception
		End Try
	End Sub
	Private Sub BtnTelemandoTempoDebug_Click(sender As Object, e As EventArgs) Handles btnTelemandoTempoVerboso.Click
		Try
			' The Boolean result is ignored. EnviarTelemando has already shown any error to the
			' user.
			EnviarTelemando(SUBCOMANDO_TELEMANDO.TIEMPO_DEBUG, False)
		Catch ex As Exception
		End Try
	End Sub

End Class
