' Filters the beacon's flash rhythms by the selected effective intensity, works back from a chosen
' rhythm to the highest intensity the luminaire can reach, and computes daily energy use, writing
' each step to a colored log. The filter button hides rows whose minimum flash time fails the
' IoMax / Ie test, and a row click copies that rhythm's index into nudRitmoSeleccionado. The
' adjustment button then solves the same test for Ie. Calculos_FASE_3 adds the LED cycle
' consumption to the constant consumption from GetPotenciaConsumoContinuoDiario, which reads a
' tab-separated consumption table through ExtraerConsumoTabla. All of these read the panel, color
' and divergence choices on f05Configuracion, signal failure with False or -1, and log through
' AddLogRitmos, which logs nothing in advanced mode.
Imports elnevo.ModComun
Imports elnevo.ModConstantes

Partial Public Class frm05Ritmos
    Inherits System.Windows.Forms.Form

#Region "GUI   VARIABLES  DECLARATIONS"

#End Region

    ''' <summary>
    ''' Runs its checks in a fixed order, and the first one that fails shows its message and stops.
    ''' It then keeps visible only the rhythms whose minimum flash time lets the luminaire reach the
    ''' requested effective intensity, and logs the criterion.
    ''' </summary>
    Private Sub BtnRitmosFiltrarDestellos_Click(sender As Object, e As EventArgs) Handles btnRitmosFiltrarDestellos.Click
        Try
            ' A table version must be chosen before anything else; empty text stops with message
            ' 492.
            If (Me.cmbRitmoVersionTabla.Text = "") Then
                ' Sin versión no se puede seleccionar tabla de ritmos
                MsgBoxOni(mvarCadenaTraduccion(492), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            ' The filter runs if either range field is non-zero, but only the candela value is
            ' used below.
            If (Me.nudRitmoAlcanceMillas.Value = 0 And Me.nudRitmoAlcanceCandelas.Value = 0) Then
                ' Sin valor de alcance no se puede filtrar por destellos
                MsgBoxOni(mvarCadenaTraduccion(491), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            ' In basic mode, a missing panel, color or divergence choice gives one combined
            ' message, so only the other modes can reach the separate checks below with a value
            ' missing.
            If (mvarModoUsuario = MODO_USUARIO.BASICO And (f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = -1 Or f05Configuracion.cmbConfProColor.SelectedIndex = -1 Or f05Configuracion.cmbConfProDivergencia.Text = "")) Then
                MsgBoxOni(mvarCadenaTraduccion(494), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            If (f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = -1) Then
                MsgBoxOni(mvarCadenaTraduccion(495), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            If (f05Configuracion.cmbConfProColor.SelectedIndex = -1) Then
                MsgBoxOni(mvarCadenaTraduccion(496), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            If (f05Configuracion.cmbConfProDivergencia.Text = "") Then
                MsgBoxOni(mvarCadenaTraduccion(497), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            ' Límite para alcance de baliza
            Me.nudRitmoSeleccionado.Value = 0

            ' Obtener Índice de tabla según modo Basico/Avanzado ---------------------
            Dim IoMax As Integer = GetIoMaxBaliza(f05Configuracion.cmbConfProPanelesSolares.SelectedIndex, f05Configuracion.cmbConfProColor.SelectedIndex, f05Configuracion.cmbConfProDivergencia.Text)
            ' The selected rhythm was cleared just above, so the adjustment button needs a new
            ' pick from the filtered rows. IoMax / Ie is evaluated as a Double ratio: for example,
            ' IoMax 100 and Ie 80 give 1.25.
            Dim Ie As Integer = Me.nudRitmoAlcanceCandelas.Value

            ' Proporción entre la intensidad máxima emitida por la luz LED y la intensidad efectiva
            Dim ProporcionIntensidadTdestMinMax As Double = IoMax / Ie

            AddLogRitmos(vbCrLf & vbCrLf & " *** Filtrar ritmos ***" & vbCrLf & vbCrLf, Color.Brown)
            AddLogRitmos("RITMOS PERMITIDOS serán todos aquellos cuyo TdestMin cumpla:" & vbCrLf & vbCrLf &
                         vbTab & "(TdestMin + 0.1) / TdestMin) <= (IoMaxima/Iefectiva) = " & Math.Round(ProporcionIntensidadTdestMinMax, 4) & vbCrLf & vbCrLf)
            AddLogRitmos("IoMaxima = " & IoMax & " Según tabla de Intensidades de balizas" & vbCrLf)
            AddLogRitmos("Iefectiva = " & Ie & " Cd" & vbCrLf & vbCrLf)

            Dim ritmoTDestMin As Double = 0


            ' Recorrer Tabla de Ritmos y ocultar los que no cumplan criterio
            For i = 0 To Me.dgvRitmos.RowCount - 1

                ' Incrementar destellos activos -----------------------------------
                ritmoTDestMin = CorreccionDecimal(Me.dgvRitmos.Item("cTdest", i).Value)

                ' A row stays visible when (T + 0.1) / T does not exceed the ratio, which means T
                ' >= 0.1 / (ratio - 1). With ratio 1.25 the limit is 0.4: T = 0.5 gives 1.2 and is
                ' shown, while T = 0.3 gives 1.333 and is hidden.
                If (((ritmoTDestMin + 0.1) / ritmoTDestMin) <= ProporcionIntensidadTdestMinMax) Then
                    ' Mostrar en dgvRitmos
                    FormatearTablaRitmos(i, True)
                Else
                    ' Ocultar en dgvRitmos
                    FormatearTablaRitmos(i, False)
                End If

            Next i

            ' Mostrar botón de visualizar todos los ritmos
            Me.btnRitmosMostrarTodosRitmos.Visible = True

            ' Redraws the grid so the shown and hidden rows update at once.
            Me.dgvRitmos.Refresh()

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the COL_IND value of the current row into the selected rhythm field, unless that cell
    ''' has the disabled background color. dgvRitmos_Click below does the same, so a click on any
    ''' part of a row also selects it.
    ''' </summary>
    Private Sub DgvRitmos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvRitmos.CellContentClick
        Try
            If Not IsNothing(dgvRitmos.CurrentRow) Then
                If Not dgvRitmos.Item(COL_IND, dgvRitmos.CurrentRow.Index).Style.BackColor = COLOR_INHABILITADO_FONDO Then
                    ' Obtener valor del raw seleccionado y actualizar el nudRitmoSeleccionado
                    Me.nudRitmoSeleccionado.Value = dgvRitmos.Item(COL_IND, dgvRitmos.CurrentRow.Index).Value
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same selection rule as the cell content click, for clicks that do not land on cell
    ''' content.
    ''' </summary>
    Private Sub dgvRitmos_Click(sender As Object, e As EventArgs) Handles dgvRitmos.Click
        Try
            If Not IsNothing(dgvRitmos.CurrentRow) Then
                If Not dgvRitmos.Item(COL_IND, dgvRitmos.CurrentRow.Index).Style.BackColor = COLOR_INHABILITADO_FONDO Then
                    ' Obtener valor del raw seleccionado y actualizar el nudRitmoSeleccionado
                    Me.nudRitmoSeleccionado.Value = dgvRitmos.Item(COL_IND, dgvRitmos.CurrentRow.Index).Value
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Inverse of the filter: for the selected rhythm, it computes the largest effective intensity
    ''' the luminaire can deliver and writes it into the candela field. It needs a range, a table
    ''' version and a selected rhythm, checked in that order, and then passes the same configuration
    ''' checks as the filter.
    ''' </summary>
    Private Sub btnRitmoAjusteCandelas_Click(sender As Object, e As EventArgs) Handles btnRitmoAjusteAlcance.Click
        Try
            If Me.nudRitmoAlcanceMillas.Value = 0 And Me.nudRitmoAlcanceCandelas.Value = 0 Then
                ' Sin valor de alcance no se puede ajustar alcance de baliza
                MsgBoxOni(mvarCadenaTraduccion(491), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            If (Me.cmbRitmoVersionTabla.Text = "") Then
                ' Sin versión no se puede seleccionar tabla de ritmos
                MsgBoxOni(mvarCadenaTraduccion(492), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            ' Zero means no row has been picked since the last filter, because the filter resets
            ' this field to 0.
            If Me.nudRitmoSeleccionado.Value = 0 Then
                ' Sin valor de Ritmo Seleccionado no se puede calcular nuevo alcance
                MsgBoxOni(mvarCadenaTraduccion(493), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            If (mvarModoUsuario = MODO_USUARIO.BASICO And (f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = -1 Or f05Configuracion.cmbConfProColor.SelectedIndex = -1 Or f05Configuracion.cmbConfProDivergencia.Text = "")) Then
                MsgBoxOni(mvarCadenaTraduccion(494), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            If (f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = -1) Then
                MsgBoxOni(mvarCadenaTraduccion(495), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            If (f05Configuracion.cmbConfProColor.SelectedIndex = -1) Then
                MsgBoxOni(mvarCadenaTraduccion(496), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            If (f05Configuracion.cmbConfProDivergencia.Text = "") Then
                MsgBoxOni(mvarCadenaTraduccion(497), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            ' Obtener Índice de tabla según modo Basico/Avanzado ---------------------
            Dim IoMax As Integer = GetIoMaxBaliza(f05Configuracion.cmbConfProPanelesSolares.SelectedIndex, f05Configuracion.cmbConfProColor.SelectedIndex, f05Configuracion.cmbConfProDivergencia.Text)
            Dim TdestMinIn As Single = 0
            Dim Ritmo As Single = 0
            ' GetRitmo fills TdestMinIn and Ritmo by reference from the selected index; a False
            ' result stops with message 507.
            If Not GetRitmo(Me.nudRitmoSeleccionado.Value, TdestMinIn, Ritmo) Then
                MsgBoxOni(mvarCadenaTraduccion(507), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            ' Solves (T + 0.1) / T <= IoMax / Ie for Ie and rounds down, so the result still
            ' passes the filter test. With IoMax 100 and T 0.4 this gives 100 * 0.4 / 0.5 = 80;
            ' with T 0.3 it gives 75.
            Dim Ie = Math.Floor(IoMax * TdestMinIn / (TdestMinIn + 0.1))

            Me.nudRitmoAlcanceCandelas.Value = Ie
            ' Both range fields turn red to flag the candela value this calculation has just
            ' written.
            Me.nudRitmoAlcanceCandelas.ForeColor = Color.Red
            Me.nudRitmoAlcanceMillas.ForeColor = Color.Red

            AddLogRitmos(vbCrLf & " *** Cálculo del Alcance máximo con Ritmo y Baliza actuales  *** " & vbCrLf & vbCrLf, Color.Brown)
            ' The miles value is read after the candela field has been set, so the log shows
            ' whatever the miles control holds at that moment.
            AddLogRitmos("IeMaxima = IoMaxima * TdestMin / (TdestMin + 0.1) = " & Ie & "Cd" & " ==> " &
                         "Alcance = " & Me.nudRitmoAlcanceMillas.Value & " (" & lblAuxMN.Text & ") " &
                         "Según tabla de ajuste de alcances." & vbCrLf & vbCrLf)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

#Region "ENERGÍA diaria consumida y EXCEDENTES energéticos"


    ''' <summary>
    ''' Computes the daily consumption in Ah, shown in the log as Econsumida(Ah), as the LED cycle
    ''' consumption plus the constant consumption. EnergiaConsumidaOut is set and True returned only
    ''' when every step succeeds. Any failure returns False and leaves the output untouched, and
    ''' messages appear only when mvarMostrarMsgBox is set.
    ''' </summary>
    Public Function Calculos_FASE_3(DutyIn As Double, PWMIn As Double, ByRef EnergiaConsumidaOut As Double) As Boolean
        Try
            ' FASE 3) Calcular la Energía consumida diaria -------------------------------------------------------

            AddLogRitmos(vbCrLf & "    *******    FASE 3  :  Energía consumida    *********" & vbCrLf & vbCrLf, Color.Brown)

            Dim PanelEleccionIndex As Integer = f05Configuracion.cmbConfProPanelesSolares.SelectedIndex
            Dim ColorEleccionIndex As Integer = f05Configuracion.cmbConfProColor.SelectedIndex
            ' CInt throws on a non-numeric divergence text, which ends in the Catch below with a
            ' False result.
            Dim Divergencia As Integer = CInt(f05Configuracion.cmbConfProDivergencia.Text)

            ' Obtener Potencia Led -----------------------------------------------------------------------------------
            Dim potenciaLED As String = GetPotenciaLED(PanelEleccionIndex, ColorEleccionIndex, Divergencia)

            ' Obtener Horas Noche  y Tensión Baliza-----------------------------------------------------------------------

            Dim HorasNoche As Single = GetHorasNoche(f05Ritmos.nudRitmosLatitud.Value)

            Dim TensionBaliza As Single = GetTensionBaliza(PanelEleccionIndex)

            ' -1 is the failure value returned by these getters, and zero night hours cannot form
            ' a cycle. potenciaLED is a String, so comparing it with -1 goes through VB's numeric
            ' conversion.
            If HorasNoche = 0 Or potenciaLED = -1 Or TensionBaliza = -1 Then
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(503), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                ' No se pudieron obtener datos de configuración
                Return False
            End If

            ' POR CADA TIPO DE CONSUMO, OBTENER EL CICLO DE ENERGÍA CONSUMIDA -------------------------------

            ' A) Ciclo de los Leds
            Dim Calculo_ConsumoLeds_Diario As Single = CDbl(potenciaLED) * PWMIn * 0.01 * DutyIn * 0.01 * HorasNoche / TensionBaliza


            ' B) Ciclo de consumo constante diario
            Dim Calculo_ConsumoContinuo_Diario As Single = GetPotenciaConsumoContinuoDiario()
            ' The constant consumption uses -1 as its own failure value, and this path shows
            ' message 504.
            If Calculo_ConsumoContinuo_Diario = -1 Then
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(504), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Return False
            End If

            ' ENERGÍA CONSUMIDA DIARIA ****************************************************************************************************************************************

            ' Econsumida = Energía consumida por cada ciclo de luz
            Dim Econsumida As Single = Calculo_ConsumoLeds_Diario + Calculo_ConsumoContinuo_Diario

            Dim NombrePanel As String = GetNombrePanel(PanelEleccionIndex)

            AddLogRitmos(" *** Datos básicos ***" & vbCrLf & vbCrLf, Color.DarkBlue)
            AddLogRitmos("potenciaLED: " & potenciaLED & vbCrLf, Color.Blue)
            AddLogRitmos("PWM: " & PWMIn & vbCrLf, Color.Blue)
            AddLogRitmos("Duty: " & DutyIn & vbCrLf, Color.Blue)
            AddLogRitmos("HorasNoche: " & HorasNoche & vbCrLf, Color.Blue)
            AddLogRitmos("TensionBaliza: " & TensionBaliza & vbCrLf & vbCrLf, Color.Blue)

            ' PWM and Duty are percentages, hence the two 0.01 factors. For example, 10 for
            ' potenciaLED, PWM 50, Duty 20, 12 night hours and 12 V give 10 * 0.5 * 0.2 * 12 / 12
            ' = 1.0.
            AddLogRitmos("Calculo_ConsumoLeds_Diario = ((potenciaLED * PWMIn * 0.01) * DutyIn * 0.01) * HorasNoche / TensionBaliza = " &
                                 Calculo_ConsumoLeds_Diario & vbCrLf & vbCrLf, Color.Black)

            AddLogRitmos("Calculo_ConsumoContinuo_Diario = " & Calculo_ConsumoContinuo_Diario & vbCrLf & vbCrLf, Color.Black)

            AddLogRitmos("Econsumida(Ah) = " & Econsumida & vbCrLf)

            ' The output is assigned only here, after all steps have succeeded.
            EnergiaConsumidaOut = Econsumida

            Return True

        Catch ex As Exception
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the constant daily consumption: the day and night base loads plus any enabled GPS
    ''' sync and Bluetooth loads. Each term is the table value / 1000 * hours / beacon voltage, and
    ''' any failure returns -1.
    ''' </summary>
    Private Function GetPotenciaConsumoContinuoDiario() As Double
        Try
            ' The table must already be loaded in memory. Without it a message shows, unless the
            ' beacon-reading mode is on, and -1 is returned.
            If IsNothing(mvarTablaConsumosConstantes) OrElse mvarTablaConsumosConstantes.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Return -1
            End If

            ' Leyenda
            AddLogRitmos(" *** Datos básicos del cálculo del consumo constante diario  ***" & vbCrLf & vbCrLf, Color.Brown)

            ' CÁLCULO CONSUMOS CONSTANTES DIARIOS -------------------------------------------------------------------------------

            ' A) Consumos constantes diarios ------------------------------------------------------------------------------------
            ' HorasNoche
            Dim HorasNoche As Double = GetHorasNoche(f05Ritmos.nudRitmosLatitud.Value)

            ' Obtener TensionBaliza
            Dim TensionBaliza As Double = GetTensionBaliza(f05Configuracion.cmbConfProPanelesSolares.SelectedIndex)
            If TensionBaliza = -1 Then
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(505), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Return -1
            End If

            ' Adquirir Consumos desde tabla Consumos Constantes
            mvarTablaConsumosConstantes = System.IO.File.ReadAllLines(mvarRutaDatos & mvarFileNameTabla_Consumos, System.Text.Encoding.UTF8)

            ' The table has just been read again from mvarRutaDatos plus the table file name, so
            ' the rows below come from the file on disk, not from the copy checked above.
            Dim constante As Double = 0
            Dim consumoDiaConstante As Double = 0
            Dim consumoNocheConstante As Double = 0

            ' Como HorasNoche es la variable de seguridad para todos los consumos ciclicos
            ' Verificar primero que no sea 0. !!!!!!!!!!!!!
            If HorasNoche = 0 Then
                ' Zero night hours returns -1 without a message, and the caller treats this as a
                ' failure.
                Return -1
            End If

            If HorasNoche = 0 Then
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(506), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Else
                AddLogRitmos(vbCrLf & "TIPO DE CONSUMO: " & mvarTablaConsumosConstantes(1) & vbCrLf, Color.Green)
                AddLogRitmos("Horas día: " & 24 - HorasNoche & vbCrLf, Color.Black)
                AddLogRitmos("Tensión baliza: " & TensionBaliza & vbCrLf, Color.Black)
                ' Row 1 holds the daytime load, with its value in the second tab-separated field
                ' divided by 1000 and applied over 24 - HorasNoche hours. With a value of 120, 14
                ' night hours and 12 V: (10 * 0.12) / 12 = 0.1.
                constante = Split(mvarTablaConsumosConstantes(1), vbTab)(1) / 1000
                consumoDiaConstante = ((24 - HorasNoche) * constante) / TensionBaliza
                AddLogRitmos("Consumo día = (24 - HorasNoche) * Consumo / TensionBaliza = " & consumoDiaConstante & vbCrLf, Color.Blue)

                AddLogRitmos(vbCrLf & "TIPO DE CONSUMO: " & mvarTablaConsumosConstantes(2) & vbCrLf, Color.Green)
                AddLogRitmos("Horas noche: " & HorasNoche & vbCrLf, Color.Black)
                AddLogRitmos("Tensión baliza: " & TensionBaliza & vbCrLf, Color.Black)
                ' Row 2 holds the night load, applied over HorasNoche hours; with the same
                ' numbers, 14 * 0.12 / 12 = 0.14.
                constante = Split(mvarTablaConsumosConstantes(2), vbTab)(1) / 1000
                consumoNocheConstante = (HorasNoche * constante) / TensionBaliza
                AddLogRitmos("Consumo noche = HorasNoche * Consumo / TensionBaliza = " & consumoNocheConstante & vbCrLf & vbCrLf, Color.Blue)
            End If

            ' Recorrer tabla de consumos extra para ir sumando según Switches que estén activos
            Dim SumaOtrosConsumos As Double = 0
            ' Each optional load overwrites ConsumoExtra, and only SumaOtrosConsumos keeps the
            ' running total.
            Dim ConsumoExtra As Double = 0


            ' Sincronización: si SyncExterno se activa por GPS, hay consumos derivados del GPS
            If f05GPS.chkGpsActivarSincro.Checked Then
                ' The GPS sync load counts only during the night hours.
                ConsumoExtra = (ExtraerConsumoTabla("SYNC") / 1000) * HorasNoche / TensionBaliza
                SumaOtrosConsumos += ConsumoExtra

                AddLogRitmos("Consumo Sync = HorasNoche * Consumo / TensionBaliza = " & ConsumoExtra & vbCrLf, Color.Blue)
            End If

            ' Si existe consumo de Bluetooth
            If f05Comunicacion.chkComBluetoothActivo.Checked Then
                ' The Bluetooth load counts over all 24 hours; for example, a table value of 30 at
                ' 12 V gives 0.03 * 24 / 12 = 0.06.
                ConsumoExtra = (ExtraerConsumoTabla("BT") / 1000) * 24 / TensionBaliza
                SumaOtrosConsumos += ConsumoExtra

                AddLogRitmos("Consumo Bluetooth = 24 * Consumo / TensionBaliza = " & ConsumoExtra & vbCrLf, Color.Blue)
            End If

            If SumaOtrosConsumos > 0 Then
                AddLogRitmos("------------------------------------------------------------------------------------------------" & vbCrLf, Color.Green)
                AddLogRitmos("SumaOtrosConsumos [GPS, BT] = " & SumaOtrosConsumos & vbCrLf, Color.Blue)
            End If

            ' Adds the day, night and optional loads in the same units as the LED term in
            ' Calculos_FASE_3.
            Return consumoDiaConstante + consumoNocheConstante + SumaOtrosConsumos

        Catch ex As Exception
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Finds the row whose first tab-separated field equals the upper-cased key and returns its
    ''' second field as a number. The match is case-sensitive against the table text. A non-numeric
    ''' value, an exception or no matching row all give 0; when no row matches, the 0 is the
    ''' function's default return value.
    ''' </summary>
    Private Function ExtraerConsumoTabla(CampoIn As String) As Double
        Try
            Dim valor As String = 0
            For i = 0 To mvarTablaConsumosConstantes.Count - 1
                If CampoIn.ToUpper = Split(mvarTablaConsumosConstantes(i), vbTab)(0) Then
                    valor = Split(mvarTablaConsumosConstantes(i), vbTab)(1)
                    If IsNumeric(valor) Then
                        Return CDbl(valor)
                    Else
                        Return 0.0
                    End If
                End If
            Next

        Catch ex As Exception
            Return 0.0
        End Try

    End Function

#End Region

#Region "BItácora y LOG"

#Region "USUARIO  KEYPRESS EVENTS *** Ficha MODIFICACIONES ***"


    ''' <summary>
    ''' Clears the whole log and is wired to two buttons.
    ''' </summary>
    Private Sub BtnRitmosBorrarLog_Click(sender As Object, e As EventArgs) Handles btnRitmosBorrarLog.Click, IconButton14.Click
        Me.rtxtLogRitmos.Text = ""
    End Sub


    Public Sub AddLogRitmos(ByVal TextoIn As String)

        ' Logs the text in black by default.
        AddLogRitmos(TextoIn, Color.Black)
    End Sub

    ''' <summary>
    ''' Appends text to the rhythm log, colors only the appended part, then scrolls to the end. In
    ''' advanced mode it returns at once, so nothing is logged there.
    ''' </summary>
    Public Sub AddLogRitmos(ByVal TextoIn As String, ColorIn As Color)
        ' EN FUNCION DEL MODO DE USUARIO: NO MOSTRAR MENSAJE BÁSICO EN AVANZADO
        Try

            If mvarModoUsuario = MODO_USUARIO.AVANZADO Then Exit Sub

            rtxtLogRitmos.AppendText(TextoIn)

            ' Calcular número de saltos de linea que contiene el TextoIn -----------------------------------------
            Dim sCadenas() As String
            Dim NumLineas As Integer

            sCadenas = Split(TextoIn, vbCrLf)
            ' The number of pieces minus one equals the number of CRLF pairs in the text.
            NumLineas = sCadenas.Length - 1

            'Then change its color.
            Dim Posicion As Integer = Math.Max((rtxtLogRitmos.Text.Length - TextoIn.Length + NumLineas), 0)
            ' RichTextBox stores each CRLF as a single newline, so the appended text is NumLineas
            ' characters shorter than TextoIn, and adding NumLineas back finds its start. For
            ' example, a 50-character log plus "ab" & vbCrLf & "cd" & vbCrLf (8 characters, 2
            ' pairs) grows to 56, and 56 - 8 + 2 = 50. Math.Max keeps the start from going
            ' negative.
            rtxtLogRitmos.Select(Posicion, TextoIn.Length + 1)
            rtxtLogRitmos.SelectionColor = ColorIn

            Try
                ' Errors while moving the caret or scrolling are swallowed, so they never reach
                ' the outer message box.
                rtxtLogRitmos.SelectionStart = Len(rtxtLogRitmos.Text)
                rtxtLogRitmos.ScrollToCaret()

            Catch ez As Exception

            End Try

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub


#End Region

#End Region


End Class
