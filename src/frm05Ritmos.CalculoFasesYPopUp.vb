' Checks a beacon rhythm configuration in stages and drives a popup panel that reports each stage.
' Calculo_FASES validates the inputs, runs the intensity stage (Calculos_FASE_1), stores its duty
' and PWM in mvarFasesDuty and mvarFasesPWM, then calls the popup button handler itself, which
' runs Calculos_FASE_2 and Calculos_FASE_3 and compares their energies. Later steps are chosen
' from the popup button's text and Tag plus the option radio buttons, so the panel behaves as a
' small state machine across clicks. A passing path sets mvarRitmoVerficado, turns the verify
' button green and disables frmMain.tmrGetCursor, while both shown calculation stages write their
' figures through AddLogRitmos.
Partial Public Class frm05Ritmos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tests the preconditions one at a time and stops at the first that fails, so at most one
    ''' message appears; ShowMsgBox silences those messages but not the one from a caught exception.
    ''' Order matters: in basic user mode one combined message covers a missing panel, color or
    ''' divergence before the individual checks run, and the empty table version test (rhythm above
    ''' 6) comes before the zero rhythm test.
    ''' </summary>
    Private Function VerificarDatosPreviosParaCalculoFases(Optional ShowMsgBox As Boolean = True) As Boolean
        Try
            If ComprobarExistenciaTablasCalculosRitmos(False) = False Then
                If ShowMsgBox Then
                    MsgBoxOni(ModConstantes.mvarCadenaTraduccion(490), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            ' Fails only when miles and candelas are both zero; either one alone is enough to
            ' continue.
            If nudRitmoAlcanceMillas.Value = 0 And nudRitmoAlcanceCandelas.Value = 0 Then
                If ShowMsgBox Then
                    MsgBoxOni(ModConstantes.mvarCadenaTraduccion(491), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            ' A rhythm number of 6 or less passes this test even with no table version chosen.
            If cmbRitmoVersionTabla.Text = "" And nudRitmoSeleccionado.Value > 6 Then
                If ShowMsgBox Then
                    MsgBoxOni(ModConstantes.mvarCadenaTraduccion(492), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            If nudRitmoSeleccionado.Value = 0 Then
                If ShowMsgBox Then
                    MsgBoxOni(ModConstantes.mvarCadenaTraduccion(493), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            If mvarModoUsuario = MODO_USUARIO.BASICO And (f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = -1 Or f05Configuracion.cmbConfProColor.SelectedIndex = -1 Or f05Configuracion.cmbConfProDivergencia.Text = "") Then
                If ShowMsgBox Then
                    MsgBoxOni(ModConstantes.mvarCadenaTraduccion(494), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            If f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = -1 Then
                If ShowMsgBox Then
                    MsgBoxOni(ModConstantes.mvarCadenaTraduccion(495), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            If f05Configuracion.cmbConfProColor.SelectedIndex = -1 Then
                If ShowMsgBox Then
                    MsgBoxOni(ModConstantes.mvarCadenaTraduccion(496), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            If f05Configuracion.cmbConfProDivergencia.Text = "" Then
                If ShowMsgBox Then
                    MsgBoxOni(ModConstantes.mvarCadenaTraduccion(497), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            Dim RitmoHz As Integer = 0
            Dim RitmoPorcentaje As Integer = 0
            ' Only whether the lookup succeeds matters here; RitmoHz and RitmoPorcentaje are
            ' discarded, and Calculos_FASE_1 repeats the lookup to get the real values.
            If Not GetRitmo(nudRitmoSeleccionado.Value, RitmoHz, RitmoPorcentaje) Then
                If ShowMsgBox Then
                    MsgBoxOni(ModConstantes.mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            Return True
        Catch ex As Exception
            ' An exception always shows its message, even when ShowMsgBox is False, and counts as
            ' failed validation.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Starts a full check. It validates, runs phase 1, and on success hands over to
    ''' BtnPopUp_PasoSiguiente_Click for phases 2 and 3 without waiting for a user click.
    ''' </summary>
    Private Sub Calculo_FASES()
        Try
            Try
                Dim DutyResult As Double = 0
                Dim PWMResult As Double = 0

                If VerificarDatosPreviosParaCalculoFases() = False Then
                    ' On failed validation the cursor timer on frmMain is stopped and the popup is
                    ' left as it was.
                    frmMain.tmrGetCursor.Enabled = False
                    Exit Sub
                End If

                ' Cleared first so that a failed phase 1 never leaves duty and PWM from an earlier
                ' run for Calculos_FASE_3 to read.
                mvarFasesDuty = 0
                mvarFasesPWM = 0

                lblPopUpCadenaConfiguracion.Text = ModConstantes.mvarCadenaTraduccion(344) & ": " & ModConstantes.mvarCadenaTraduccion(35) & " " & nudRitmoAlcanceMillas.Value & ModConstantes.mvarCadenaTraduccion(345) & nudRitmoSeleccionado.Value & "."

                'Chequear si es destellador tipo C. No realizamos cálculos
                If Calculos_FASE_1(DutyResult, PWMResult) Then
                    ' For an MF07 beacon whose flasher type combo is at index 2, phase 1 alone is
                    ' enough. The check ends here as verified, and the button text 350 makes the
                    ' next click simply hide the panel.
                    If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then  'Modo Blink y MF07 sinc
                        If f05Configuracion.cmbConfProTipoDestellador.SelectedIndex = 2 Then     'Tipo C
                            AddLogRitmos(vbNewLine & vbNewLine & "FASE 1 OK + MF07 TIPO C  => HEMOS TERMINADO OK." & vbNewLine & vbNewLine, Color.DarkViolet)
                            lblPopUpResultado.Top = pnlPopUp.Top
                            lblPopUpResultado.Text = ModConstantes.mvarCadenaTraduccion(354)
                            AddLogRitmos(ModConstantes.mvarCadenaTraduccion(354) & vbNewLine, Color.DarkViolet)
                            lblPopUpResultado.ForeColor = ModConstantes.COLOR_AZUL_TELSAREX
                            btnPopUp_PasoSiguiente.Enabled = True
                            btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(350)
                            lblMensajeExtra.Text = ""
                            lblMensajeExtra.Visible = False
                            pnlPopUpOpciones.Visible = False
                            frmMain.tmrGetCursor.Enabled = False
                            mvarRitmoVerficado = True
                            Color_Boton_btnVerificar(ModConstantes.CTE_COLOR_VERDE)
                            Exit Sub
                        End If
                    End If


                    'De momento no hacemos nada con el PAS. Asignamos el duty y continuamos con fase 2
                    mvarFasesDuty = DutyResult
                    ' These fields carry the phase 1 results into BtnPopUp_PasoSiguiente_Click,
                    ' which passes them to Calculos_FASE_3.
                    mvarFasesPWM = PWMResult

                    lblMensajeExtra.Top = pnlPopUp.Top
                    lblPopUpResultado.Top = 118
                    lblPopUpResultado.Text = ModConstantes.mvarCadenaTraduccion(346)
                    lblPopUpResultado.ForeColor = ModConstantes.COLOR_AZUL_TELSAREX
                    ' Hiding the options panel is what routes the direct handler call below into
                    ' the phase 2 and 3 branch. The button text 348 keeps it out of the finished
                    ' branch, as long as strings 348 and 350 differ.
                    pnlPopUpOpciones.Visible = False
                    lblMensajeExtra.Top = lblPopUpResultado.Top + 30
                    lblMensajeExtra.Visible = True
                    lblMensajeExtra.Text = ModConstantes.mvarCadenaTraduccion(347)
                    btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(348)
                    btnPopUp_PasoSiguiente.Tag = 1
                    pnlPopUp.Visible = True
                    pnlPopUp.BringToFront()

                    'AQUI vamos con la FASE 2 directamente
                    BtnPopUp_PasoSiguiente_Click(Nothing, Nothing)
                Else
                    ' Phase 1 failed. The options panel offers recalculation (checked by default)
                    ' or closing, and Tag 1 sends the next click to the adjust-and-rerun branch of
                    ' the handler.
                    lblPopUpResultado.Top = 118
                    lblPopUpResultado.Text = ModConstantes.mvarCadenaTraduccion(349)
                    lblPopUpResultado.ForeColor = Color.Red
                    lblMensajeExtra.Visible = False
                    pnlPopUpOpciones.Visible = True
                    ' If this changes the check state, RbtCerrar_CheckedChanged fires and also
                    ' sets the button text to 348.
                    rbtCalcularAlcance.Checked = True
                    btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(348)
                    btnPopUp_PasoSiguiente.Tag = 1
                    pnlPopUp.Visible = True
                    pnlPopUp.BringToFront()
                End If

            Catch ex As Exception
                MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            End Try
        Catch ex As Exception
            ' Reached only if something escapes the inner Catch, for example an exception while
            ' showing its message.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Branches are tested in order. Button text 350 always wins and just hides the panel.
    ''' Otherwise a hidden options panel means phases 2 and 3 run, Tag 1 means phase 1 failed, and
    ''' Tag 2 means the energy check failed. Exceptions are dropped without a message.
    ''' </summary>
    Private Sub BtnPopUp_PasoSiguiente_Click(sender As Object, e As EventArgs) Handles btnPopUp_PasoSiguiente.Click
        Try
            If btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(350) Then 'Ya hemos terminado

                pnlPopUp.Visible = False

            ElseIf pnlPopUpOpciones.Visible = False Then
                'Ha ido todo OK en fase 1. Ahora vamos con la fase 2
                lblPopUpCadenaConfiguracion.Text = ModConstantes.mvarCadenaTraduccion(344) & ": " & ModConstantes.mvarCadenaTraduccion(35) & " " & nudRitmoAlcanceMillas.Value & ModConstantes.mvarCadenaTraduccion(345) & nudRitmoSeleccionado.Value & "."
                ' The second summary line adds peak hours and latitude, the inputs phase 2 and the
                ' later steps depend on.
                lblPopUpCadenaConfiguracion.Text &= vbNewLine & vbNewLine & Label8.Text & ": " & nudRitmoHorasPico.Value & ", " & Label3.Text & ": " & nudRitmosLatitud.Value & " " & cmbLatitud.Text

                Dim EnergiaFase1 As Double = 0
                Dim EnergiaFase2 As Double = 0

                ' Both phases run before either result is checked, so Calculos_FASE_3 executes and
                ' logs even when phase 2 fails. It receives the duty and PWM stored by
                ' Calculo_FASES.
                Dim ResultadoFase2 As Boolean = Calculos_FASE_2(EnergiaFase1)
                Dim ResultadoFase3 As Boolean = Calculos_FASE_3(mvarFasesDuty, mvarFasesPWM, EnergiaFase2)

                pnlPopUpOpciones.Visible = False
                lblPopUpResultado.Text = ""

                ' A failed phase sets text 350 and Tag 2. Because the text check comes first, the
                ' next click only closes the panel.
                If ResultadoFase2 = False Then
                    lblPopUpResultado.Text = ModConstantes.mvarCadenaTraduccion(351)
                    lblPopUpResultado.ForeColor = Color.Red
                    lblMensajeExtra.Text = ModConstantes.mvarCadenaTraduccion(352)
                    btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(350)
                    btnPopUp_PasoSiguiente.Tag = 2
                    pnlPopUp.Visible = True
                    pnlPopUp.BringToFront()
                    btnPopUp_PasoSiguiente.Enabled = True
                    frmMain.tmrGetCursor.Enabled = False
                    Exit Sub
                End If

                If ResultadoFase3 = False Then
                    lblPopUpResultado.Text = ModConstantes.mvarCadenaTraduccion(353)
                    lblPopUpResultado.ForeColor = Color.Red
                    lblMensajeExtra.Text = ModConstantes.mvarCadenaTraduccion(352)
                    btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(350)
                    btnPopUp_PasoSiguiente.Tag = 2
                    pnlPopUp.Visible = True
                    pnlPopUp.BringToFront()
                    btnPopUp_PasoSiguiente.Enabled = True
                    frmMain.tmrGetCursor.Enabled = False
                    Exit Sub
                End If

                ' Passes when phase 2 energy is at least phase 3 energy. For example, 4.5 against
                ' 4.2 passes, while 4.5 against 4.8 falls to the Else and offers the range
                ' adjustment. Both results are already True here, because each failure exits
                ' above.
                If ResultadoFase2 And ResultadoFase3 And EnergiaFase1 >= EnergiaFase2 Then
                    lblPopUpResultado.Top = pnlPopUp.Top
                    lblPopUpResultado.Text = ModConstantes.mvarCadenaTraduccion(354)
                    AddLogRitmos(ModConstantes.mvarCadenaTraduccion(354) & vbNewLine & vbNewLine & "(" & ModConstantes.mvarCadenaTraduccion(355) & " = " & Math.Round(EnergiaFase1, 2) & " >= " & Math.Round(EnergiaFase2, 2) & " = " & ModConstantes.mvarCadenaTraduccion(356) & vbNewLine, Color.DarkViolet)
                    btnPopUp_PasoSiguiente.Enabled = True
                    btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(350)
                    lblMensajeExtra.Visible = False
                    frmMain.tmrGetCursor.Enabled = False
                    mvarRitmoVerficado = True
                    Color_Boton_btnVerificar(ModConstantes.CTE_COLOR_VERDE)
                Else
                    ' This label text is replaced with string 358 a few lines below, so the energy
                    ' comparison built here remains only in the log entry.
                    lblPopUpResultado.Text = ModConstantes.mvarCadenaTraduccion(357) & vbNewLine & vbNewLine & "(" & ModConstantes.mvarCadenaTraduccion(355) & " = " & Math.Round(EnergiaFase1, 2) & " < " & Math.Round(EnergiaFase2, 2) & " = " & ModConstantes.mvarCadenaTraduccion(356) & vbNewLine & vbNewLine & vbNewLine
                    lblPopUpResultado.ForeColor = Color.Red
                    AddLogRitmos("Con esta configuración no es posible continuar. No se grabará la baliza." & vbNewLine & vbNewLine & "(Energía generada = " & Math.Round(EnergiaFase1, 2) & " < " & Math.Round(EnergiaFase2, 2) & " = " & ModConstantes.mvarCadenaTraduccion(356), Color.DarkViolet)
                    btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(348)
                    lblPopUpResultado.Text = ModConstantes.mvarCadenaTraduccion(358)
                    lblPopUpResultado.ForeColor = Color.Red
                    lblMensajeExtra.Visible = False
                    ' With Tag 2 and the options panel visible, the next click goes to the
                    ' iterative range adjustment unless closing is chosen.
                    pnlPopUpOpciones.Visible = True
                    rbtCerrar.Checked = False
                    rbtCalcularAlcance.Checked = True
                    btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(348)
                    btnPopUp_PasoSiguiente.Tag = 2
                    pnlPopUp.Visible = True
                    pnlPopUp.BringToFront()
                End If

            ElseIf btnPopUp_PasoSiguiente.Tag = 1 Then
                ' Phase 1 failed. Unless closing is chosen, candelas are recalculated through
                ' btnRitmoAjusteCandelas_Click, and then the whole check starts again through
                ' btnRitmosCalcularFases_Click.
                If rbtCerrar.Checked Then
                    pnlPopUp.Visible = False
                Else
                    'Vamos a calcular ajuste de PWM/Intensidad
                    btnRitmoAjusteCandelas_Click(Nothing, Nothing)
                    btnRitmosCalcularFases_Click(Nothing, Nothing)
                End If
            ElseIf btnPopUp_PasoSiguiente.Tag = 2 Then
                ' The button is disabled while the adjustment runs and is re-enabled only at the
                ' end of the adjust path.
                btnPopUp_PasoSiguiente.Enabled = False
                If rbtCerrar.Checked Then
                    pnlPopUp.Visible = False
                Else
                    lblMensajeExtra.Text = ""
                    lblMensajeExtra.Visible = True
                    pnlPopUpOpciones.Visible = False

                    lblPopUpResultado.Top = pnlPopUpOpciones.Top
                    lblPopUpResultado.Text = ""
                    ' Both arguments are passed as True. A True result counts as verified, exactly
                    ' as a passing energy check does.
                    If ProcesoIterativo_AjusteAlcance_FASES(True, True) Then
                        lblPopUpResultado.Text = ModConstantes.mvarCadenaTraduccion(354)
                        lblPopUpResultado.ForeColor = ModConstantes.COLOR_AZUL_TELSAREX

                        frmMain.tmrGetCursor.Enabled = False
                        mvarRitmoVerficado = True
                        Color_Boton_btnVerificar(ModConstantes.CTE_COLOR_VERDE)
                    Else
                        lblPopUpResultado.Text = ModConstantes.mvarCadenaTraduccion(349)
                        lblPopUpResultado.ForeColor = Color.Red
                    End If
                    ' The summary is rebuilt after the adjustment so that it shows the control
                    ' values as they are now.
                    lblPopUpCadenaConfiguracion.Text = ModConstantes.mvarCadenaTraduccion(344) & ": " & ModConstantes.mvarCadenaTraduccion(35) & " " & nudRitmoAlcanceMillas.Value & ModConstantes.mvarCadenaTraduccion(345) & nudRitmoSeleccionado.Value & "."
                    lblPopUpCadenaConfiguracion.Text &= vbNewLine & vbNewLine & Label8.Text & ": " & nudRitmoHorasPico.Value & ", " & Label3.Text & ": " & nudRitmosLatitud.Value & " " & cmbLatitud.Text
                    lblMensajeExtra.Visible = False
                    pnlPopUpOpciones.Visible = False
                    btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(350)
                    ' Tag 3 with text 350 means the next click takes the first branch and hides
                    ' the panel, whatever the adjustment returned.
                    btnPopUp_PasoSiguiente.Tag = 3
                    pnlPopUp.Visible = True
                    pnlPopUp.BringToFront()
                    btnPopUp_PasoSiguiente.Enabled = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets mvarCancelarCalculos and hides the popup. No stored phase results or Tag values are
    ''' reset here.
    ''' </summary>
    Private Sub BtnPopUpCancelar_Click(sender As Object, e As EventArgs) Handles btnPopUpCancelar.Click
        'Cancelar la carga de datos
        mvarCancelarCalculos = True
        pnlPopUp.Visible = False

    End Sub

    ''' <summary>
    ''' Handles both radio buttons. The button text decides how a click finishes: text 350 makes the
    ''' next click hide the panel before any Tag is checked, and text 348 lets the Tag branch run.
    ''' </summary>
    Private Sub RbtCerrar_CheckedChanged(sender As Object, e As EventArgs) Handles rbtCalcularAlcance.CheckedChanged, rbtCerrar.CheckedChanged
        Try
            ' The event can fire while the form is being set up, before the translation array
            ' exists, so the handler leaves early instead of indexing Nothing.
            If IsNothing(ModConstantes.mvarCadenaTraduccion) Then Exit Sub

            If rbtCerrar.Checked Then
                btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(350)
            Else
                btnPopUp_PasoSiguiente.Text = ModConstantes.mvarCadenaTraduccion(348)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks whether the beacon's maximum intensity can reach the intensity the rhythm needs. It
    ''' returns True with PWM set to the lowest percentage that achieves it, or False after logging
    ''' the largest reachable range. Duty comes straight from GetRitmo.
    ''' </summary>
    Private Function Calculos_FASE_1(ByRef Duty As Double, ByRef PWM As Double) As Boolean
        Try
            Dim SolarPanelId As Integer = f05Configuracion.cmbConfProPanelesSolares.SelectedIndex
            Dim Icandelas As Integer = nudRitmoAlcanceCandelas.Value
            Dim TdestMinSeg As Single = 0
            Dim IncandescenciaMin As Single

            AddLogRitmos(vbNewLine & "    *******    FASE 1   *********" & vbNewLine & vbNewLine, Color.Brown)
            AddLogRitmos("Alcance (MN): " & nudRitmoAlcanceMillas.Value & " ==> ")
            ' The table is indexed by miles - 1. At 0 miles (candelas alone) the table value is 0,
            ' as 0 miles pairs with 0 cd on the page.
            Dim CandelasTabla As Integer = If(nudRitmoAlcanceMillas.Value = 0, 0, ModConstantes.vCandelasEfectivasMin(nudRitmoAlcanceMillas.Value - 1))
            AddLogRitmos("I efectiva (Cd): " & nudRitmoAlcanceCandelas.Value & "  Según tabla de Conversión de Alcance: " & CandelasTabla & vbNewLine & vbNewLine)
            ' A mismatch only logs a warning. The user's nudRitmoAlcanceCandelas value is what the
            ' formula below uses.
            If nudRitmoAlcanceCandelas.Value <> CandelasTabla Then
                AddLogRitmos("EL USUARIO HA ESTABLECIDO SU PROPIO VALOR DE CANDELAS!! NO COINCIDE CON EL MÍNIMO!" & vbNewLine & vbNewLine, Color.DarkBlue)
            End If

            AddLogRitmos("Ritmo elegido: " & nudRitmoSeleccionado.Value & " ==> ")
            ' GetRitmo fills TdestMinSeg and Duty by reference, so Duty is already set even if the
            ' intensity test later fails.
            If Not GetRitmo(nudRitmoSeleccionado.Value, TdestMinSeg, Duty) Then
                If mvarMostrarMsgBox Then MsgBoxOni(ModConstantes.mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                AddLogRitmos(vbNewLine & "Ritmo no encontrado en la tabla o no válido. No es posible continuar" & vbNewLine)

                Return False
            End If
            ' Scales the effective intensity up for the flash length. With 100 cd and a TdestMin
            ' of 0.5, 100 * 0.6 / 0.5 = 120 is needed.
            IncandescenciaMin = Icandelas * (0.1 + TdestMinSeg) / TdestMinSeg
            IncandescenciaMin = Math.Round(IncandescenciaMin, 2)
            AddLogRitmos("TdestMin: " & TdestMinSeg & " ==> ")
            AddLogRitmos("IoNecesaria = Iefectiva * (0.1 + TdestMin) / TdestMin = " & IncandescenciaMin & vbNewLine & vbNewLine)

            ' CInt throws when the divergence text is not numeric, and the Catch turns that into a
            ' False result.
            Dim IncandescenciaCalculada As Integer = GetIoMaxBaliza(SolarPanelId, f05Configuracion.cmbConfProColor.SelectedIndex, CInt(f05Configuracion.cmbConfProDivergencia.Text))

            AddLogRitmos("IoMaxima: " & IncandescenciaCalculada & "  Según tabla de Intensidades de Balizas." & vbNewLine & vbNewLine)
            If IncandescenciaCalculada >= IncandescenciaMin Then
                'Calculamos el PWM a aplicar para obtener la incandecencia mínima (para el modo automático). Tener en cuenta
                'la intensidad especificada por el usuario nudConfProFpwm
                'PWM_min = IoNecesaria * 100 / (IoMax * Fpwm)
                Dim FPWM As Single = ModConstantes.f05Configuracion.nudConfProFpwm.Value
                ' Finds the smallest whole percentage of the maximum that still gives the needed
                ' intensity after the FPWM factor. For example, 120 * 100 / (400 * 1) = 30, and
                ' with FPWM 0.5 the result is 60. Rounding up keeps the output at or above the
                ' need.
                PWM = Math.Ceiling(IncandescenciaMin * 100 / (IncandescenciaCalculada * FPWM))

                ' Ceiling yields 0 only when the needed intensity is 0, so PWM is never below 1.
                If PWM = 0 Then
                    PWM = 1
                End If

                ' The text box receives the value before the minimum clamp below, so the log shows
                ' %PWM unclamped and %PWMmin as final.
                txtPowerPWM.Text = PWM

                'Hay un porcentaje mínimo que lo puede configurar el usuario
                'Esto es para el ajuste de rango automático
                If IsNumeric(ModConstantes.f05Configuracion.lblIoMinPorcentaje.Text) Then
                    If CInt(ModConstantes.f05Configuracion.lblIoMinPorcentaje.Text) > 0 Then
                        If PWM < ModConstantes.f05Configuracion.lblIoMinPorcentaje.Text Then
                            PWM = CInt(ModConstantes.f05Configuracion.lblIoMinPorcentaje.Text)
                        End If
                    End If
                End If

                AddLogRitmos(mvarCadenaTraduccion(314) & vbNewLine & vbNewLine & "IoMaxima = " & IncandescenciaCalculada & " >= " & IncandescenciaMin & " = IoNecesaria" & vbNewLine & vbNewLine)
                AddLogRitmos("IoMaxima * FPWM = " & IncandescenciaCalculada & " x " & FPWM & " = " & IncandescenciaCalculada * FPWM & vbNewLine & vbNewLine)
                AddLogRitmos("%PWM = " & txtPowerPWM.Text & vbNewLine & vbNewLine)
                AddLogRitmos("%PWMmin = " & PWM & vbNewLine & vbNewLine)
                Return True
            Else
                ' Inverts the needed-intensity formula and rounds down. IoMax 100 with a TdestMin
                ' of 0.5 gives 100 * 0.5 / 0.6 = 83.3, so 83.
                Dim IncandecenciaMax As Single = Math.Floor(IncandescenciaCalculada * TdestMinSeg / (TdestMinSeg + 0.1))
                Dim AlcanceMillas As Integer = 0

                ' The first table row whose min-to-max band contains that intensity gives the
                ' range as index + 1. If no band matches, the logged range stays 0.
                For i As Integer = 0 To ModConstantes.vCandelasEfectivasMin.Length - 1
                    If ModConstantes.vCandelasEfectivasMin(i) <= IncandecenciaMax And IncandecenciaMax <= ModConstantes.vCandelasEfectivasMax(i) Then
                        AlcanceMillas = i + 1
                        Exit For
                    End If
                Next

                AddLogRitmos(mvarCadenaTraduccion(315) & vbNewLine & vbNewLine & "IoMaxima = " & IncandescenciaCalculada & " < " & IncandescenciaMin & " = IoNecesaria" & vbNewLine & vbNewLine & "Alcance máximo (MN) = " & AlcanceMillas & vbNewLine & vbNewLine)
                AddLogRitmos("Cálculo IeMaxima" & " = " & "IoMaxima * TdestMin / (TdestMin + 0.1) = " & IncandecenciaMax & " ==> " & AlcanceMillas & " MN" & "    Según tabla de Conversión de Alcance." & vbNewLine & vbNewLine)
                Return False
            End If
        Catch ex As Exception
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Computes the energy the selected solar panel produces from peak hours, total power,
    ''' orientation and Vmmp. The value is returned through EnergiaGeneradaOut, which is left
    ''' untouched on failure.
    ''' </summary>
    Public Function Calculos_FASE_2(ByRef EnergiaGeneradaOut As Double) As Boolean
        Try
            Dim Pt As Double = 0            'Potencia total del sistema, incluye todas las placas
            Dim Orientacion As Double = 0
            Dim Vmmp As Double = 0
            Dim EnergiaGenerada As Single

            'Ojo, en PrevisionRitmos no hay que tener en cuenta la T (latitud) porque la potencia ya viene corregida desde Configuración (el usuario lo establece ahí)

            AddLogRitmos(vbNewLine & "    *******    FASE 2  :  Energía generada     *********" & vbNewLine & vbNewLine, Color.Brown)
            Dim SolarPanelId As Integer = f05Configuracion.cmbConfProPanelesSolares.SelectedIndex
            If GetValores_SegunCuerpo(SolarPanelId, Pt, Orientacion, Vmmp) = False Then
                If mvarMostrarMsgBox Then
                    MsgBoxOni(ModConstantes.mvarCadenaTraduccion(502), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                AddLogRitmos(mvarCadenaTraduccion(502) & vbNewLine & vbNewLine, Color.Brown)
                Return False
            Else
                Dim HorasPicoSol As Double = nudRitmoHorasPico.Value        'Horas pico solar
                ' 0.75 is the efficiency factor. For example, 4 peak hours, power 20, orientation
                ' 0.9 and Vmmp 12 give 4 * 20 * 0.75 * 0.9 / 12 = 4.5.
                EnergiaGenerada = HorasPicoSol * Pt * 0.75 * Orientacion / Vmmp       '0.75 = Rendimiento 

                Dim DescPanel As String
                DescPanel = GetNombrePanel(SolarPanelId)
                AddLogRitmos(" *** Datos básicos ***" & vbNewLine & vbNewLine, Color.DarkBlue)
                AddLogRitmos("Horas pico: " & HorasPicoSol & vbNewLine, Color.Blue)
                AddLogRitmos("Potencia solar: " & Pt & vbNewLine, Color.Blue)
                AddLogRitmos("Orientación: " & Orientacion & vbNewLine, Color.Blue)
                AddLogRitmos("Vmmp: " & Vmmp & vbNewLine & vbNewLine, Color.Blue)

                AddLogRitmos("Egenerada(Ah) = HorasPicoSol * PotenciaTotal * " & 0.75 & " * Orientacion / Vmmp = " & EnergiaGenerada & vbNewLine & vbNewLine)
                ' The value is held in a Single and widened to Double here, so the caller gets
                ' Single precision.
                EnergiaGeneradaOut = EnergiaGenerada
                Return True
            End If
        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            Return False
        End Try
    End Function
End Class
