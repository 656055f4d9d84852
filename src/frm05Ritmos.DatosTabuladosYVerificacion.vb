' Looks up beacon sizing values in tab-separated text tables held as string arrays (LED
' intensities, bodies per solar panel, power banks, latitude to night hours) and in the rhythm
' grid, and runs the verification that lowers the range until the beacon is energetically viable.
' Every table lookup skips row 0, splits each non-empty row on tabs, reads columns by enum index
' and returns the first matching row. ProcesoIterativo_AjusteAlcance_FASES checks the inputs
' first, then runs Calculos_FASE_1, 2 and 3 in a loop. Each pass lowers nudRitmoAlcanceCandelas
' until the generated energy reaches the required threshold. mvarMostrarMsgBox is cleared while
' the loop runs, so the lookups that test it raise no message boxes. mvarRitmoVerficado keeps the
' outcome that the verify button's colour uses.
Imports mcrControlLibrary
Imports FontAwesome.Sharp


Partial Public Class frm05Ritmos
    Inherits System.Windows.Forms.Form

#Region "Variables"
    '***************   CONTROL DE DATOS TABULADOS   ***************************

    '***********************************************************************
#End Region

#Region "Propiedades"

#End Region

#Region "Métodos  "
    ''' <summary>
    '''   Devuelve la potencia del LED según la combinación de color / angulo /divergencia /panel solar
    ''' </summary>
    ''' <param name="PanelIn"></param>
    ''' <param name="ColorIn"></param>
    ''' <param name="DivIn"></param>
    ''' <returns></returns>
    Public Function GetPotenciaLED(ByVal PanelIn As Integer, ByVal ColorIn As Integer, ByVal DivIn As Integer) As Double
        Try
            ' A missing or empty table returns -1, so callers can tell it apart from an unmatched
            ' combination, which returns 0. The warning is suppressed when mvarModoLecturaBaliza
            ' is set.
            If IsNothing(mvarTablaIntensidadesBaliza) OrElse mvarTablaIntensidadesBaliza.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                Return -1
            End If
            Dim wPotencia As Double = 0.0

            Dim wContenidoLinea() As String = {}
            Dim wPanel As String = GetNombrePanel(PanelIn)
            ' Table rows store the colour by its enum member name, so the integer is turned into
            ' that name before comparing.
            Dim wColor As String = [Enum].GetName(GetType(COLOR_DESTELLADOR), ColorIn)

            Dim wCombinacionEncontrada As Boolean = False

            ' The loop starts at 1, so row 0 is never matched. Blank rows are skipped.
            For wIndex As Integer = 1 To mvarTablaIntensidadesBaliza.Length - 1
                If mvarTablaIntensidadesBaliza(wIndex) <> "" Then
                    ' Columns are addressed through COLS_TABLA_INTENSIDADES. A row with too few
                    ' fields throws, and the Catch below turns that into -1.
                    wContenidoLinea = Split(mvarTablaIntensidadesBaliza(wIndex), vbTab)

                    ' VB's And does not short-circuit, so all three comparisons run on every row.
                    ' The divergence cell and DivIn both go through CorreccionDecimal, so text and
                    ' integer are compared in the same form.
                    If wContenidoLinea(COLS_TABLA_INTENSIDADES.TAM_PANEL) = wPanel And
                      wContenidoLinea(COLS_TABLA_INTENSIDADES.COLOR) = wColor And
                      CorreccionDecimal(wContenidoLinea(COLS_TABLA_INTENSIDADES.DIV_PROGRAMA)) = CorreccionDecimal(DivIn) Then

                        ' Only the first row matching panel, colour and divergence is used; later
                        ' duplicates are ignored.
                        wPotencia = CorreccionDecimal(wContenidoLinea(COLS_TABLA_INTENSIDADES.POTENCIA_MAX))
                        wCombinacionEncontrada = True
                        Exit For
                    End If
                End If
            Next

            ' The basic data is logged whether or not a row matched.
            AddLogRitmos(vbCrLf & vbCrLf & " *** Datos básicos ***" & vbCrLf & vbCrLf, Color.DarkBlue)
            AddLogRitmos("Tamaño panel: " & wPanel & vbCrLf, Color.Blue)
            AddLogRitmos("Color: " & wColor & vbCrLf, Color.Blue)

            ' When no row matches, wPotencia keeps its initial 0.0 and that value is returned
            ' after the warning.
            If wCombinacionEncontrada = False Then
                AddLogRitmos("COMBINACIÓN NO ENCONTRADA EN TABLA" & vbCrLf & vbCrLf, Color.Red)
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(485), MsgBoxStyle.Exclamation)
            End If

            Return wPotencia

        Catch ex As Exception
            ' Any exception, such as a short row or an unparsable cell, yields -1.
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            Return -1
        End Try
    End Function
    ''' <summary>
    '''   Devuelve la cantidad de Ah de las baterias del cajon separado
    ''' </summary>
    ''' <returns></returns>
    Public Function GetBateriaAh(ByVal PanelIn As Integer) As Double
        Try
            ' Same -1 convention as GetPotenciaLED when the body table is absent.
            If IsNothing(mvarTablaCuerpos) OrElse mvarTablaCuerpos.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                Return -1
            End If

            Dim wContenidoLinea() As String
            Dim wPanel As String = GetNombrePanel(PanelIn)

            ' Matching is by panel name only, and the first matching row wins. The battery Ah is
            ' taken from that row.
            For wIndex As Integer = 1 To mvarTablaCuerpos.Length - 1
                If mvarTablaCuerpos(wIndex) <> "" Then
                    wContenidoLinea = Split(mvarTablaCuerpos(wIndex), vbTab)

                    If wContenidoLinea(COLS_TABLA_CUERPOS.TAM_PANEL) = wPanel Then
                        Return CorreccionDecimal(wContenidoLinea(COLS_TABLA_CUERPOS.BATERIA))
                    End If
                End If
            Next

            ' Unlike GetPotenciaLED, an unmatched panel returns -1, and the panel name is appended
            ' to the warning.
            If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(486) & "  [" & wPanel & "]", MsgBoxStyle.Exclamation)
            Return -1

        Catch ex As Exception
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            Return -1
        End Try
    End Function
    ''' <summary>
    '''   Devuelve la tension del panel solar referenciado en la tabla de cuerpos
    ''' </summary>
    ''' <returns></returns>
    Public Function GetTensionBaliza(ByVal PanelIn As Integer) As Double
        Try
            ' Uses the same body table and matching rule as GetBateriaAh, but reads the system
            ' voltage column.
            If IsNothing(mvarTablaCuerpos) OrElse mvarTablaCuerpos.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                Return -1
            End If

            Dim wContenidoLinea() As String
            Dim wPanel As String = GetNombrePanel(PanelIn)

            For wIndex As Integer = 1 To mvarTablaCuerpos.Length - 1
                If mvarTablaCuerpos(wIndex) <> "" Then
                    wContenidoLinea = Split(mvarTablaCuerpos(wIndex), vbTab)

                    If wContenidoLinea(COLS_TABLA_CUERPOS.TAM_PANEL) = wPanel Then
                        Return CorreccionDecimal(wContenidoLinea(COLS_TABLA_CUERPOS.TENSION_SISTEMA))
                    End If
                End If
            Next

            If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(486) & "  [" & wPanel & "]", MsgBoxStyle.Exclamation)
            Return -1

        Catch ex As Exception
            ' This handler shows the error regardless of mvarMostrarMsgBox.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            Return -1
        End Try
    End Function
    ''' <summary>
    '''   A partir del panel solar devuelve, la potencia solar, la orientacion y el voltaje de Maxima Potencia
    ''' </summary>
    ''' <param name="PanelIn"></param>
    ''' <param name="PotenciaSolarOut"></param>
    ''' <param name="OrientacionOut"></param>
    ''' <param name="VmppOut"></param>
    ''' <returns></returns>
    Public Function GetValores_SegunCuerpo(ByVal PanelIn As Integer,
                                           ByRef PotenciaSolarOut As Double,
                                           ByRef OrientacionOut As Double,
                                           ByRef VmppOut As Double) As Boolean

        Try
            ' Returns False without touching the ByRef outputs, so they keep whatever the caller
            ' passed in.
            If IsNothing(mvarTablaCuerpos) OrElse mvarTablaCuerpos.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                Return False
            End If

            Dim wContenidoLinea() As String
            Dim wPanel As String = GetNombrePanel(PanelIn)


            For wIndex As Integer = 1 To mvarTablaCuerpos.Length - 1
                If mvarTablaCuerpos(wIndex) <> "" Then
                    wContenidoLinea = Split(mvarTablaCuerpos(wIndex), vbTab)

                    ' All three outputs are written together from the first row whose panel name
                    ' matches.
                    If wContenidoLinea(COLS_TABLA_CUERPOS.TAM_PANEL) = wPanel Then
                        PotenciaSolarOut = CorreccionDecimal(wContenidoLinea(COLS_TABLA_CUERPOS.POTENCIA_SOLAR))
                        OrientacionOut = CorreccionDecimal(wContenidoLinea(COLS_TABLA_CUERPOS.ORIENTACION))
                        VmppOut = CorreccionDecimal(wContenidoLinea(COLS_TABLA_CUERPOS.TENSION_MPPV))

                        Return True
                    End If
                End If
            Next

            ' An unmatched panel returns False without any message.
            Return False

        Catch ex As Exception
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try

    End Function

    ''' <summary>
    '''   Devuelve la potencia de la Power bank
    ''' </summary>
    ''' <param name="TipoPowarBankIn"></param>
    ''' <returns></returns>
    Private Function GetPotenciaPowerBank(ByVal TipoPowarBankIn As Integer) As Double
        Try
            ' -1 and NINGUNO both mean no power bank, and return 0 before the table is consulted.
            If TipoPowarBankIn = -1 Then Return 0.0
            If TipoPowarBankIn = TAM_POWER_BANK.NINGUNO Then Return 0.0

            ' A missing table, an unmatched type and an exception all return 0.0. Callers
            ' therefore see "no extra power" rather than an error value.
            If IsNothing(mvarTablaPowerBanks) OrElse mvarTablaPowerBanks.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                Return 0.0
            End If

            Dim wContenidoLinea() As String
            Dim wTamPowerBank As String = [Enum].GetName(GetType(TAM_POWER_BANK), TipoPowarBankIn)
            ' -1 is the "not found" sentinel. A table cell whose value is exactly -1 would be
            ' treated as not found and give 0.0.
            Dim wPotenciaBank As Double = -1

            For wIndex As Integer = 1 To mvarTablaPowerBanks.Length - 1
                If mvarTablaPowerBanks(wIndex) <> "" Then
                    wContenidoLinea = Split(mvarTablaPowerBanks(wIndex), vbTab)

                    ' The type integer is converted to its TAM_POWER_BANK member name, because the
                    ' table's first key column stores names.
                    If wContenidoLinea(COLS_TABLA_POWER_BANKS.TAM_POWER_BANK) = wTamPowerBank Then
                        wPotenciaBank = CorreccionDecimal(wContenidoLinea(COLS_TABLA_POWER_BANKS.POTENCIA_ADICIONAL))
                        AddLogRitmos("Power Bank seleccionada: " & wTamPowerBank & " => Potencia: " & wPotenciaBank & vbCrLf & vbCrLf, Color.Blue)
                        Exit For
                    End If

                End If
            Next

            If wPotenciaBank = -1 Then
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(487), MsgBoxStyle.Exclamation)

                Return 0.0
            End If

            Return wPotenciaBank

        Catch ex As Exception
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            Return 0.0
        End Try

    End Function
    ''' <summary>
    ''' Devuelve el valor de horas de noche según sea la latitud
    ''' </summary>
    ''' <param name="LatitudIn"></param>
    ''' <returns></returns>
    Private Function GetHorasNoche(ByVal LatitudIn As Integer) As Double
        Try
            ' A missing latitude table yields 0 night hours, not -1.
            If IsNothing(mvarTablaLatitudHorasNoche) OrElse mvarTablaLatitudHorasNoche.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                Return 0.0
            End If

            Dim wContenidoLinea() As String
            Dim wHorasNoche As Double = -1

            For wIndex As Integer = 1 To mvarTablaLatitudHorasNoche.Length - 1
                If mvarTablaLatitudHorasNoche(wIndex) <> "" Then
                    wContenidoLinea = Split(mvarTablaLatitudHorasNoche(wIndex), vbTab)

                    ' Column 0 and column 1 are inclusive lower and upper latitude bounds; column
                    ' 2 holds the hours. For example, a row "30 40 12" matches a latitude of both
                    ' 30 and 40. With overlapping ranges, the earlier row wins. The bounds are
                    ' parsed with CDbl, but the hours are parsed with CorreccionDecimal.
                    If CDbl(wContenidoLinea(0)) <= LatitudIn And LatitudIn <= CDbl(wContenidoLinea(1)) Then

                        wHorasNoche = CorreccionDecimal(wContenidoLinea(2))
                        AddLogRitmos("Latitud: " & LatitudIn & " => Horas noche: " & wHorasNoche & vbCrLf & vbCrLf, Color.Blue)

                        Return wHorasNoche
                    End If
                End If
            Next

            ' A latitude outside every range warns and returns 0.0.
            If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(488), MsgBoxStyle.Exclamation)
            Return 0.0

        Catch ex As Exception
            ' Exceptions show a translated message instead of ex.Message, and also return 0.0.
            If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(489), MsgBoxStyle.Exclamation)
            Return 0.0
        End Try

    End Function
    ''' <summary>
    '''   Devuelve el Tdes_min según el ritmo
    ''' </summary>
    ''' <param name="NumRitmoIn"></param>
    ''' <returns></returns>
    Private Function GetRitmo(ByVal NumRitmoIn As Integer, ByRef TdesMinOut As Single, ByRef DutyOut As Single) As Boolean
        Try
            ' The matching row is the one whose cInd cell equals nudRitmoSeleccionado.Value.
            For wIndex As Integer = 0 To dgvRitmos.RowCount - 1

                If nudRitmoSeleccionado.Value = dgvRitmos("cInd", wIndex).Value Then
                    TdesMinOut = CorreccionDecimal(dgvRitmos("cTdest", wIndex).Value)

                    ' The duty cell holds text such as "45%". The percent sign is stripped before
                    ' conversion, so DutyOut becomes 45.
                    DutyOut = CorreccionDecimal(dgvRitmos("cDuty", wIndex).Value.replace("%", ""))

                    ' A duty of exactly 100 is accepted; anything above it rejects the rhythm.
                    ' TdesMinOut and DutyOut already hold the parsed values when False is returned
                    ' here.
                    If DutyOut > 100 Then 'SI PASAMOS DE UN 100 DE PWM YA NO SI DE ACEPTA
                        Return False
                    Else
                        'VERIFICAMOS QUE EL ANCHO TOTAL DE LOS DESTELLOS NO PASE DE 20ms
                        For wIndexCol As Integer = 5 To 27

                            ' Every numeric cell in columns 5 to 27 must be 20 or less.
                            ' Non-numeric or empty cells are ignored. A single value of 20.5
                            ' rejects the rhythm.
                            If IsNumeric(dgvRitmos(wIndexCol, wIndex).Value) AndAlso CorreccionDecimal(dgvRitmos(wIndexCol, wIndex).Value) > 20 Then
                                Return False
                            End If
                        Next

                        'EL RITMO CUMPLE CON LAS CONDICIONES DE TIEMPO
                        AddLogRitmos(dgvRitmos("cNombre", wIndex).Value & " = ")

                        ' Columns are read in pairs, (5,6), (7,8) and so on up to (27,28). The
                        ' first of each pair is logged, followed by the second in parentheses. A
                        ' pair is skipped when its first cell is empty.
                        For wIndexColFases As Integer = 5 To 27 Step 2
                            If dgvRitmos(wIndexColFases, wIndex).Value <> "" Then
                                AddLogRitmos(dgvRitmos(wIndexColFases, wIndex).Value)
                                AddLogRitmos(" (" & dgvRitmos(wIndexColFases + 1, wIndex).Value & ") ")
                            End If
                        Next

                        AddLogRitmos(vbCrLf & "Duty = " & DutyOut & vbCrLf)

                        Return True
                    End If

                End If

            Next

            ' When no row matches, both outputs are zeroed before False is returned.
            TdesMinOut = 0
            DutyOut = 0

            Return False


        Catch ex As Exception
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function


#Region "Eventos"

    ''' <summary>
    ''' Handles the Verify button. With the options pop-up open, it only hides the violet notice and
    ''' recalculates the phases.
    ''' </summary>
    Private Sub btnRitmosCalcularFases_Click(sender As Object, e As EventArgs) Handles btnRitmosVerificar.Click
        Try

            If pnlPopUpOpciones.Visible Then 'CLICK PARA EL NUEVO ICONO *** FLECHA VERDE  ***
                'POR SI SE TUTORIZABA
                f05Ritmos.MostrarPanel_AvisoTablaRitmos_VIOLETA(False)

                Calculo_FASES()

            Else
                btnPopUp_PasoSiguiente.Enabled = True

                ' Without the pop-up, a single non-iterative check runs first. On failure, the
                ' phases are recalculated and the button turns green or red from
                ' mvarRitmoVerficado. On success, the button turns green and an information
                ' message is shown.
                If Not ProcesoIterativo_AjusteAlcance_FASES(False, False) Then
                    f05Ritmos.MostrarPanel_AvisoTablaRitmos_VIOLETA(False)
                    Calculo_FASES()

                    If mvarRitmoVerficado Then
                        Color_Boton_btnVerificar(CTE_COLOR_VERDE)
                    Else
                        Color_Boton_btnVerificar(CTE_COLOR_ROJO)
                    End If
                Else
                    Color_Boton_btnVerificar(CTE_COLOR_VERDE)
                    MsgBoxOni(mvarCadenaTraduccion(346), MsgBoxStyle.Information)
                End If
            End If

        Catch ex As Exception
            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    '''   Proceso iterativo para encontrar un alcance valido donde la baliza sea viable
    ''' </summary>
    ''' <returns></returns>
    Public Function ProcesoIterativo_AjusteAlcance_FASES(ByVal EsProcesoIterativo As Boolean, ByVal ShowMsgBox As Boolean) As Boolean
        ' wPrimeraIteracion is cleared only when the first success occurs, so it really marks "no
        ' success yet", not the loop's first pass.
        Dim wPrimeraIteracion As Boolean = True
        Dim wBajandoPorDecenas As Boolean = False

        Try
            mvarCancelarCalculos = False
            ' Messages are silenced for the whole run. Each exit path below restores the flag,
            ' except the zero-range return inside the loop.
            mvarMostrarMsgBox = False
            Dim wDutyFases As Double = 0
            Dim wPWMFases As Double = 0

            ' Inputs are validated before any phase runs. On failure, messages are re-enabled and
            ' False is returned without logging.
            If Not VerificarDatosPreviosParaCalculoFases(ShowMsgBox) Then
                mvarMostrarMsgBox = True
                Return False
            End If

            mvarFasesDuty = 0.0
            mvarFasesPWM = 0.0
            Dim wRitmoVerificado As Boolean = False

            AddLogRitmos(vbCrLf & "    *******    PROCESO ITERATIVO PARA EL CÁLCULO DEL ALCANCE VÁLIDO   *********" & vbCrLf & vbCrLf, Color.Brown)

            ' The loop ends on verification or when the candela range reaches 0, which leads to
            ' the final False.
            While wRitmoVerificado = False And
                   nudRitmoAlcanceCandelas.Value > 0

                ' mvarCancelarCalculos is reset on entry. It can become True during DoEvents at
                ' the end of each pass, and the run then stops at the next check.
                If mvarCancelarCalculos = True Then
                    mvarMostrarMsgBox = True
                    Return False
                End If

                AddLogRitmos(vbCrLf & "    *******    ALCANCE (MN) = " & nudRitmoAlcanceMillas.Value & "   *********" & vbCrLf & vbCrLf, Color.Brown)

                ' A Phase 1 failure ends the whole process with False; the range is not lowered.
                If Calculos_FASE_1(wDutyFases, wPWMFases) Then

                    'CONTROLAREMOS SI SE TRATA DE UN MF07 TIPO C PARA SALIR INMEDIATAMENTE DESPUES DE VERIFICAR QUE EL PASO 1 SE HACE DE FORMA VALIDA
                    If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 AndAlso f05Configuracion.cmbConfProTipoDestellador.SelectedIndex = 2 Then
                        AddLogRitmos("FASE 1 OK + MF07 TIPO C  => HEMOS TERMINADO OK.", Color.DarkViolet)

                        mvarMostrarMsgBox = True
                        mvarRitmoVerficado = True

                        Return True
                    End If

                    Dim wTldt As Double = 0.0
                    Dim wCOND_VERIFICAR_Tldt As Double = 0.0

                    ' The Phase 1 duty and PWM are published to the shared fields before Phases 2
                    ' and 3 run.
                    mvarFasesDuty = wDutyFases
                    mvarFasesPWM = wPWMFases

                    ' Both phases are always evaluated. Phase 3 receives the Phase 1 duty and PWM
                    ' and produces the threshold that wTldt is checked against.
                    Dim wSeProcesoFase2 As Boolean = Calculos_FASE_2(wTldt)
                    Dim wSeProcesoFase3 As Boolean = Calculos_FASE_3(wDutyFases, wPWMFases, wCOND_VERIFICAR_Tldt)

                    If wSeProcesoFase2 = False Or wSeProcesoFase3 = False Then
                        mvarMostrarMsgBox = True
                        Return False
                    End If


                    ' Success means the generated energy wTldt is at least the threshold from
                    ' Phase 3.
                    If wSeProcesoFase2 = True And wSeProcesoFase3 = True And wTldt >= wCOND_VERIFICAR_Tldt Then 'HEMOS CONSEGUIDO QUE LA ENERGIA GENERADA SEA SUFICIENTE

                        ' In a single check, the first success ends the process without adjusting
                        ' the range.
                        If EsProcesoIterativo = False Then
                            AddLogRitmos("Se puede proceder a grabar la baliza." & vbCrLf & vbCrLf &
                                         "(Energía generada = " & Math.Round(wTldt, 2) & " >= " &
                                         Math.Round(wCOND_VERIFICAR_Tldt, 2) & " = " & mvarCadenaTraduccion(356) & vbCrLf, Color.DarkViolet)

                            mvarMostrarMsgBox = True
                            mvarRitmoVerficado = True

                            Return True
                        End If

                        ' On the first success in iterative mode, the range is raised by 9 and
                        ' stepping switches to units. The search then walks back down one candela
                        ' at a time. For example, 100 fails, 90 succeeds, and the range becomes
                        ' 99; then 98, 97 and so on until one passes, with 90 already known to
                        ' pass.
                        If wPrimeraIteracion = True And wBajandoPorDecenas = False Then
                            wPrimeraIteracion = False

                            'PARA DEJAR MARGEN EN EL MF07 TIPO A
                            nudRitmoAlcanceCandelas.Value += 9
                            wBajandoPorDecenas = True
                        Else
                            ' Any later success, or a success after single-unit stepping has
                            ' begun, is final.
                            AddLogRitmos("Se puede proceder a grabar la baliza." & vbCrLf & vbCrLf &
                                         "(Energía generada = " & Math.Round(wTldt, 2) & " >= " &
                                         Math.Round(wCOND_VERIFICAR_Tldt, 2) & " = " & mvarCadenaTraduccion(356) & vbCrLf, Color.DarkViolet)

                            mvarMostrarMsgBox = True
                            mvarRitmoVerficado = True

                            Return True
                        End If

                    Else 'NO LLEGO LA ENLERGIA GENERADA
                        AddLogRitmos("Se realiza otro paso bajando el ALCANCE!!" & vbCrLf & vbCrLf &
                                     "(Energía generada = " & Math.Round(wTldt, 2) & " < " &
                                     Math.Round(wCOND_VERIFICAR_Tldt, 2) & " = " & mvarCadenaTraduccion(356), Color.DarkViolet)


                        ' In a single check, insufficient energy fails immediately with no range
                        ' change.
                        If EsProcesoIterativo = False Then
                            mvarMostrarMsgBox = True
                            Return False
                        End If

                        'DISMINUIREMOS DE 1 EN 1 PARA AJUSTAR EL DECIMAL FINAL DE LA BALIZA PARA VIABLIZARLA
                        If nudRitmoAlcanceCandelas.Value <= 10 Then
                            wBajandoPorDecenas = True

                            ' Reaching 0 ends with False, so the range never goes negative.
                            If nudRitmoAlcanceCandelas.Value <= 0 Then
                                Return False 'PARA QUE NO LLEGUE A SER NEGATIVO
                            End If

                        End If

                        If wBajandoPorDecenas Then
                            nudRitmoAlcanceCandelas.Value -= 1
                        Else
                            nudRitmoAlcanceCandelas.Value -= 10
                        End If

                        ' The extra message shows the range in nautical miles and in candelas
                        ' after each reduction.
                        lblMensajeExtra.Text = mvarCadenaTraduccion(342) & ": " & nudRitmoAlcanceMillas.Value & ",  " & mvarCadenaTraduccion(343) & "= " & nudRitmoAlcanceCandelas.Value

                    End If
                Else
                    mvarMostrarMsgBox = True
                    Return False
                End If

                ' Lets the UI repaint and handle a cancel request between passes.
                Application.DoEvents()
            End While


            ' Reached when the candela range drops to 0 without verifying.
            mvarMostrarMsgBox = True
            Return False

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            mvarMostrarMsgBox = True
            Return False
        End Try

    End Function
#End Region


#End Region
End Class
