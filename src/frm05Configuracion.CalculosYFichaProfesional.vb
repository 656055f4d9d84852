' Keeps the professional-configuration part of frm05Configuracion consistent. When the panel,
' colour or divergence selection changes, it recalculates the values derived from them and copies
' the selection onto f05Ritmos, frmMain and f05Informacion. Every calculation first requires all
' three selections: both combos must have an index and cmbConfProDivergencia must have text. The
' file also saves and loads "_pro" configuration files and keeps the decimal key consistent in
' numeric fields. mvarPermitirCambioDeColorControles and mvarModificandoUsuario are switched off
' while a file fills the controls. mvarEjecutandoseAccion stops the log-reset command from
' starting twice.
Imports System.IO
Imports System.Text
Imports System.Drawing.Imaging

Partial Public Class frm05Configuracion
    Inherits Form

#Region "Ritmos"

    ''' <summary>
    ''' Collects, as a comma-delimited set, the distinct DIV_PROGRAMA values of the
    ''' mvarTablaIntensidadesBaliza rows whose TAM_PANEL equals the panel combo's text. Combo items
    ''' absent from that set go into the four-slot DivRojaCasos, and the combo then selects the
    ''' first value that was found. Example: rows for the current panel with 10 and 20, and items
    ''' {10,20,30}, give ",10,20,", DivRojaCasos {30,0,0,0}, and the "10" entry selected. With no
    ''' matching row, Mid gets length -1 and throws, so the catch leaves the selection unchanged.
    ''' </summary>
    Private Sub Actualizar_Divergencia()
        Try

            ' The leading comma lets each value be searched as ",value,", so "1" never matches
            ' inside ",10,".
            Dim strDistintos As String = ","
            Dim aDistintos() As String = Nothing
            Dim i As Integer = 0
            Dim lstItems = New List(Of String)
            lstItems = cmbConfProDivergencia.DataSource
            If IsNothing(mvarTablaIntensidadesBaliza) Then Exit Sub
            For Each f As String In lstItems
                For h As Integer = 0 To mvarTablaIntensidadesBaliza.Length - 1
                    If mvarTablaIntensidadesBaliza(h) <> "" Then
                        aDistintos = Split(mvarTablaIntensidadesBaliza(h), vbTab)
                        If aDistintos(COLS_TABLA_INTENSIDADES.TAM_PANEL) = cmbConfProPanelesSolares.Text AndAlso InStr(strDistintos, "," & aDistintos(COLS_TABLA_INTENSIDADES.DIV_PROGRAMA) & ",") = 0 Then
                            strDistintos = strDistintos & aDistintos(COLS_TABLA_INTENSIDADES.DIV_PROGRAMA) & ","
                        End If
                    End If
                Next
            Next
            ' DivRojaCasos is reset on every call; unused slots stay 0 and i counts the filled
            ' slots.
            DivRojaCasos = {0, 0, 0, 0}
            For j As Integer = 0 To lstItems.Count - 1
                If InStr(strDistintos, "," & lstItems(j) & ",") = 0 Then
                    DivRojaCasos(i) = lstItems(j)
                    i = i + 1
                End If
            Next
            ' Starting at position 2 with length Length-2 strips the leading and trailing comma,
            ' so ",10,20," becomes "10,20" before it is split.
            strDistintos = Mid(strDistintos, 2, strDistintos.Length - 2)
            aDistintos = Split(strDistintos, ",")
            cmbConfProDivergencia.SelectedIndex = lstItems.IndexOf(aDistintos(0))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows the chosen colour on three forms and, once all three selections exist, refreshes
    ''' lblIoMaxima and the values that depend on it. lblIoMaxima must be set before
    ''' RellenarPorcentajeIoMinima and Actualizar_Info_Ritmo23 run, because both read its text. The
    ''' flasher image is redrawn here only for MF08 and MF09.
    ''' </summary>
    Private Sub CmbConfProColor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConfProColor.SelectedIndexChanged
        Try
            ' Events raised while f05Configuracion is Nothing are ignored, so no other form is
            ' touched before that reference exists.
            If IsNothing(f05Configuracion) Then Exit Sub
            Actualizar_ImagenColor(f05Ritmos.picRitmoColor, f05Ritmos.txtRitmoInfoColor, cmbConfProColor.SelectedIndex)
            Actualizar_ImagenColor(frmMain.picMainColor, frmMain.txtMainColor, cmbConfProColor.SelectedIndex)
            Actualizar_ImagenColor(f05Informacion.picInfoColor, f05Informacion.txtInfoColor, cmbConfProColor.SelectedIndex)
            If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And cmbConfProDivergencia.Text <> "" Then
                lblIoMaxima.Text = f05Ritmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, cmbConfProDivergencia.Text)
                RellenarPorcentajeIoMinima()
                f05Ritmos.btnRitmosFiltrarDestellos.Visible = True
                If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then Actualizar_ImagenDestellador()
            End If
            Actualizar_Info_Ritmo23()
            Actualizar_CamposExternos_Informativos()
            Actulizar_ValoresInformativos_Calculos()
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same recalculation chain as the colour handler. It also shows the divergence with a
    ''' degree sign on three forms and redraws the flasher image for every baliza type.
    ''' </summary>
    Private Sub CmbConfProDivergencia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConfProDivergencia.SelectedIndexChanged
        Try
            If IsNothing(f05Configuracion) Then Exit Sub
            ' An empty divergence means nothing can be calculated, so the handler returns before
            ' touching the other forms.
            If cmbConfProDivergencia.Text = "" Then Exit Sub
            f05Ritmos.txtRitmoInfoDivergencia.Text = cmbConfProDivergencia.SelectedItem & "º"
            frmMain.txtMainDivergencia.Text = cmbConfProDivergencia.SelectedItem & "º"
            f05Informacion.txtInfoDivergencia.Text = cmbConfProDivergencia.SelectedItem & "º"

            Actualizar_ImagenDestellador()

            If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And cmbConfProDivergencia.Text <> "" Then
                lblIoMaxima.Text = f05Ritmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, cmbConfProDivergencia.Text)
                RellenarPorcentajeIoMinima()
                f05Ritmos.btnRitmosFiltrarDestellos.Visible = True
            End If
            Actualizar_Info_Ritmo23()
            Actualizar_CamposExternos_Informativos()
            Actulizar_ValoresInformativos_Calculos()
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the minimum intensity as a rounded percentage of lblIoMaxima. Example: a maximum of
    ''' 200 and a GetIoMinBaliza result of 50 give 50*100/200 = 25. Math.Round rounds halves to
    ''' even, so 12.5 shows as 12.
    ''' </summary>
    Private Sub RellenarPorcentajeIoMinima()
        Try
            If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And cmbConfProDivergencia.Text <> "" Then
                Dim i As Double = 0
                ' A non-numeric or zero maximum skips the division and leaves the label at 0.
                If IsNumeric(lblIoMaxima.Text) AndAlso CInt(lblIoMaxima.Text) > 0 Then
                    i = (f05Ritmos.GetIoMinBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, cmbConfProDivergencia.Text) * 100) / CInt(lblIoMaxima.Text)
                    i = Math.Round(i)
                End If
                lblIoMinPorcentaje.Text = i
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the recalculation chain of the combo handlers, then sets nudProFenvejecimiento's
    ''' text to 0.75 on every call.
    ''' </summary>
    Private Sub Actualiar_Valores_Calculos_AntesDeGrabarBaliza()
        Try
            If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And cmbConfProDivergencia.Text <> "" Then
                lblIoMaxima.Text = f05Ritmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, cmbConfProDivergencia.Text)
                RellenarPorcentajeIoMinima()
                f05Ritmos.btnRitmosFiltrarDestellos.Visible = True
            End If
            Actualizar_Info_Ritmo23()
            Actualizar_CamposExternos_Informativos()
            Actulizar_ValoresInformativos_Calculos()
            nudProFenvejecimiento.Text = 0.75
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the solar, orientation, Vmpp, LED-power and voltage labels from f05Ritmos for the
    ''' current selections. Without a full selection it blanks these labels and lblIoMaxima, and
    ''' refreshes each one so it repaints at once. Errors are swallowed, so a failure leaves the
    ''' labels as they were.
    ''' </summary>
    Public Sub Actulizar_ValoresInformativos_Calculos()
        Try
            If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And cmbConfProDivergencia.Text <> "" Then
                ' Assigning Nothing to a Double gives 0.
                Dim potSolar As Double = Nothing
                Dim ori As Double = Nothing
                Dim vmmp As Double = Nothing
                Dim aux As Integer = -1
                Dim out As Integer = 0
                Dim win As Integer = 0

                aux = cmbConfProPanelesSolares.SelectedIndex
                out = cmbConfProColor.SelectedIndex
                ' The divergence text is converted implicitly to Integer; non-numeric text throws
                ' and falls into the silent catch.
                win = f05Configuracion.cmbConfProDivergencia.Text

                ' The three values are shown only when this call returns True; otherwise the
                ' labels keep their previous text.
                If f05Ritmos.GetValores_SegunCuerpo(aux, potSolar, ori, vmmp) Then
                    lblProPotenciaSolar.Text = potSolar
                    lblProOrientacion.Text = ori
                    lblProVmpp.Text = vmmp
                End If
                lblProPotenciaLed.Text = f05Ritmos.GetPotenciaLED(aux, out, win)
                lblProTensionBaliza.Text = f05Ritmos.GetTensionBaliza(cmbConfProPanelesSolares.SelectedIndex)
            Else
                lblIoMaxima.Text = ""
                lblProPotenciaSolar.Text = ""
                lblProOrientacion.Text = ""
                lblProVmpp.Text = ""
                lblProTensionBaliza.Text = ""
                lblProPotenciaLed.Text = ""
                lblIoMaxima.Refresh()
                lblProPotenciaSolar.Refresh()
                lblProOrientacion.Refresh()
                lblProVmpp.Refresh()
                lblProTensionBaliza.Refresh()
                lblProPotenciaLed.Refresh()

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the tooltip of picRitmo23Info. It turns lblIoMaxima into effective candelas and finds
    ''' the first band in vCandelasEfectivasMin/Max that contains that value. The band number plus
    ''' one is shown as the MN case; when no band matches, translation 774 is shown instead.
    ''' </summary>
    Private Sub Actualizar_Info_Ritmo23()
        Try
            ' The final AndAlso makes CInt run only when the preceding And checks, including
            ' IsNumeric, are all true, so non-numeric text never reaches the conversion.
            If (cmbConfProPanelesSolares.SelectedIndex <> -1) And (cmbConfProColor.SelectedIndex <> -1) And
                (cmbConfProDivergencia.Text <> "") And (IsNumeric(lblIoMaxima.Text)) AndAlso (CInt(lblIoMaxima.Text) > 0) Then
                ' Dividing by 1.2 and assigning to Integer rounds the result. For example, 300
                ' gives 250 and 100 gives 83.
                Dim CandelasEfectivas As Integer = lblIoMaxima.Text / 1.2
                Dim casoMN As Integer = 0
                For i = 0 To vCandelasEfectivasMin.Length - 1
                    If vCandelasEfectivasMin(i) <= CandelasEfectivas And CandelasEfectivas <= vCandelasEfectivasMax(i) Then
                        casoMN = i + 1
                        Exit For
                    End If
                Next
                If casoMN > 0 Then
                    AddNewToolTip(picRitmo23Info, mvarCadenaTraduccion(767) & vbCrLf & mvarCadenaTraduccion(773) & " " & casoMN & " MN (" & CandelasEfectivas & " Cd). " & mvarCadenaTraduccion(769))
                    frmMain.PosicionarCursor(picRitmo23Info)
                Else
                    AddNewToolTip(picRitmo23Info, mvarCadenaTraduccion(774))
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

#End Region

#Region "Check ALL KeyDown"
    ''' <summary>
    ''' While one of the three decimal-capable fields has focus and the decimal separator is ",", a
    ''' numeric-pad decimal or period key is suppressed and "," is sent instead. The field therefore
    ''' always receives the separator that this culture parses.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If IsNothing(f05Configuracion) Then Exit Sub
            If IsNothing(f05Ritmos) Then Exit Sub
            If (nudProCalidadMinGps.Focused Or nudProAlarmaBateriaON.Focused Or nudProAlarmaBateriaOFF.Focused) And (e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod) And mvarNumberDecimalSeparator = "," Then
                e.Handled = True
                e.SuppressKeyPress = True
                SendKeys.Send(",")
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Consola"

    ''' <summary>
    ''' Checks open forms by Name so that only one frmConsola is shown at a time.
    ''' </summary>
    Private Sub btnShowConsola_Click(sender As Object, e As EventArgs) Handles btnShowConsola.Click
        For Each frm As Form In My.Application.OpenForms
            If frm.Name = "frmConsola" Then
                Exit Sub
            End If
        Next
        frmConsola.Show()
    End Sub

#End Region

#Region "Pestaña - Profesional"
    ''' <summary>
    ''' Sends the NOTA_PRO write subcommand. Message 422 appears only when the send returns True.
    ''' Buttons, colours, cursor and the COM connection are restored either way. On an exception,
    ''' message 423 is shown after the buttons are enabled and before disconnecting.
    ''' </summary>
    Private Sub BtnConfGrabarNota_Click(sender As Object, e As EventArgs)
        Try
            Cursor = Cursors.WaitCursor
            HabilitarBotones(False)
            If frmMain.EnviarConfiguracion_Baliza(SUBCOMANDO_ESCRITURA.NOTA_PRO, "") Then
                MsgBoxOni(mvarCadenaTraduccion(422), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            Controles_ForeColor_Black(False)
            HabilitarBotones(True)
            DesconectarCom()
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            HabilitarBotones(True)
            MsgBoxOni(mvarCadenaTraduccion(423), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            DesconectarCom()
        End Try
    End Sub

    Private Sub BtnEscribirFichero_Click(sender As Object, e As EventArgs) Handles btnEscribirFicheroPro.Click
        Try
            Dim dat As String = ""
            Dim SaveFileDialog1 As New SaveFileDialog()
            Dim CadenaNombreArchivo As String = ""
            ' The file extension comes from mvarCabeceraTramaRespuesta without "#", in lower case.
            ' A header "#ABC" gives files of type "*.abc_pro".
            Dim extension As String = LCase(mvarCabeceraTramaRespuesta.Replace("#", ""))

            SaveFileDialog1.Filter = "pro " & extension & " Files (*." & extension & "_pro)|*." & extension & "_pro"
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                CadenaNombreArchivo = SaveFileDialog1.FileName
                ' An empty result from RevisarExtensiones_AlGuardar_Ficheros cancels the save.
                CadenaNombreArchivo = RevisarExtensiones_AlGuardar_Ficheros(CadenaNombreArchivo, "." & extension & "_pro")
                If CadenaNombreArchivo = "" Then Exit Sub
                ' dat is read after this call; when it is empty, no file is written and no
                ' confirmation appears.
                RecopilarDatosForm_FILE("ConfigPro", dat)
                Cursor = Cursors.Default
                If dat <> "" Then
                    ' The last argument False overwrites any existing file instead of appending to
                    ' it.
                    My.Computer.FileSystem.WriteAllText(CadenaNombreArchivo, dat, False)
                    MsgBoxOni(mvarCadenaTraduccion(414), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(415) & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Loads a "_pro" file into the controls. Message 416 or 569 reports whether Rellenar_Controles
    ''' returned True.
    ''' </summary>
    Private Sub BtnLeerFichero_Click(sender As Object, e As EventArgs) Handles btnLeerFicheroPro.Click
        Try
            Dim OpenFileDialog1 As New OpenFileDialog()
            Dim archivoSeleccionado As String = ""
            Dim cargadoArch As String = ""
            Dim extension As String = LCase(mvarCabeceraTramaRespuesta.Replace("#", ""))

            OpenFileDialog1.InitialDirectory = "c:\\"
            OpenFileDialog1.Filter = "pro " & extension & " Files (*." & extension & "_pro)|*." & extension & "_pro"
            OpenFileDialog1.FilterIndex = 2
            OpenFileDialog1.RestoreDirectory = True
            If (OpenFileDialog1.ShowDialog = DialogResult.OK) Then
                archivoSeleccionado = OpenFileDialog1.FileName
                cargadoArch = ""
                ' A missing file leaves cargadoArch empty, and that empty text is still passed to
                ' Rellenar_Controles.
                If File.Exists(archivoSeleccionado) Then cargadoArch = File.ReadAllText(archivoSeleccionado, Encoding.UTF8)
                ' Both flags are off while the file fills the controls, so those programmatic
                ' changes are not taken as user edits. They are switched back on in the normal
                ' path and in the catch.
                mvarPermitirCambioDeColorControles = False
                mvarModificandoUsuario = False
                If Rellenar_Controles(cargadoArch, "") Then
                    MsgBoxOni(mvarCadenaTraduccion(416), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Else
                    MsgBoxOni(mvarCadenaTraduccion(569), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                mvarPermitirCambioDeColorControles = True
                mvarModificandoUsuario = True
            End If
        Catch ex As Exception
            mvarPermitirCambioDeColorControles = True
            mvarModificandoUsuario = True
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Chains the three voltages: nudProVboost is the upper limit of nudProVflotacion, and
    ''' nudProVflotacion is the upper limit of nudProVrecarga. Lowering a NumericUpDown's Maximum
    ''' below its Value pulls the Value down to it. Example: with Vflotacion at 14, setting Vboost
    ''' to 13 moves Vflotacion to 13, and its handler then caps Vrecarga at 13. A zero value
    ''' disables the next field.
    ''' </summary>
    Private Sub NudProVboost_ValueChanged(sender As Object, e As EventArgs) Handles nudProVboost.ValueChanged
        Try
            nudProVflotacion.Maximum = nudProVboost.Value
            If nudProVboost.Value > 0 Then
                nudProVflotacion.Enabled = True
            Else
                nudProVflotacion.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Caps nudProVrecarga at the float value; a zero float value leaves nudProVrecarga disabled.
    ''' </summary>
    Private Sub NudProVflotacion_ValueChanged(sender As Object, e As EventArgs) Handles nudProVflotacion.ValueChanged
        Try
            nudProVrecarga.Maximum = nudProVflotacion.Value
            nudProVrecarga.Enabled = True
            If nudProVflotacion.Value > 0 Then
                nudProVrecarga.Enabled = True
            Else
                nudProVrecarga.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    'En muchos, no tiene efecto el cambio de tipo de baliza.
    Private Sub cmbConfProTipoMF05_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConfProTipoDestellador.SelectedIndexChanged
        ' Copies the flasher type to f05Informacion. For MF07 with the third entry selected, it
        ' hides the peak-hours and latitude controls and their labels on f05Ritmos; any other case
        ' shows them.
        Try
            f05Informacion.txtInfoTipoMF05.Text = cmbConfProTipoDestellador.Text
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 AndAlso cmbConfProTipoDestellador.SelectedIndex = 2 Then
                f05Ritmos.nudRitmoHorasPico.Visible = False
                f05Ritmos.nudRitmosLatitud.Visible = False
                f05Ritmos.cmbLatitud.Visible = False
                f05Ritmos.Label8.Visible = False
                f05Ritmos.Label3.Visible = False
            Else
                f05Ritmos.nudRitmoHorasPico.Visible = True
                f05Ritmos.nudRitmosLatitud.Visible = True
                f05Ritmos.cmbLatitud.Visible = True
                f05Ritmos.Label8.Visible = True
                f05Ritmos.Label3.Visible = True
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub lblProRitmo23Activo_TextChanged(sender As Object, e As EventArgs) Handles lblProRitmo23Activo.TextChanged
        Try
            ' The text is compared with the number 1 through implicit conversion; non-numeric text
            ' throws and the silent catch leaves the warning icon as it was.
            If lblProRitmo23Activo.Text = 1 Then
                f05Ritmos.picRitmoAviso.Visible = True
            Else
                f05Ritmos.picRitmoAviso.Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Botones"
    ''' <summary>
    ''' In the six decimal fields, a typed mvarSimboloDecimalMalo is turned into
    ''' mvarSimboloDecimalBueno before the control sees it.
    ''' </summary>
    Private Sub Controles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudProAlarmaBateriaON.KeyPress, nudProAlarmaBateriaOFF.KeyPress, nudProVrecarga.KeyPress, nudProVboost.KeyPress, nudProVflotacion.KeyPress, nudProCalidadMinGps.KeyPress
        If IsNothing(f05Configuracion) Then Exit Sub
        If e.KeyChar = mvarSimboloDecimalMalo Then
            e.KeyChar = mvarSimboloDecimalBueno
        End If
    End Sub
    ''' <summary>
    ''' These fields take whole numbers, so both decimal symbols are discarded.
    ''' </summary>
    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudProTiempoAbsorcionBateria.KeyPress, nudProIrdaWakeUpMando.KeyPress, nudProTimeoutEfemerides.KeyPress, nudProFactorA.KeyPress, nudProFactorB.KeyPress, nudProFactorC.KeyPress, nudProTiempoAutoSleep.KeyPress, nudProMinutosWakeUpGps.KeyPress, nudProMinutosSleepGps.KeyPress, nudProMinSatelitesSincroGps.KeyPress
        If IsNothing(f05Configuracion) Then Exit Sub
        If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then e.Handled = True
    End Sub

#End Region

#Region "FOOTER"

    ''' <summary>
    ''' Resets the MF09 logs after a Yes/No confirmation. While the command runs, the button colours
    ''' are inverted and mvarEjecutandoseAccion blocks a second click. Both the normal path and the
    ''' catch release that flag, restore the colours, enable the buttons and disconnect the COM
    ''' port.
    ''' </summary>
    Private Sub btnMF09_InicializarLog_Click(sender As Object, e As EventArgs) Handles btnMF09_InicializarLog.Click
        Try
            If mvarEjecutandoseAccion = True Then Exit Sub
            mvarEjecutandoseAccion = True
            btnMF09_InicializarLog.BackColor = COLOR_AZUL_TELSAREX
            btnMF09_InicializarLog.ForeColor = Color.White
            If MsgBoxOni("Si inicializa los contadores no podrá descargar la información. ¿Continuar? ", MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.No Then
                btnMF09_InicializarLog.BackColor = Color.White
                btnMF09_InicializarLog.ForeColor = COLOR_AZUL_TELSAREX
                mvarEjecutandoseAccion = False
                Exit Sub
            End If
            HabilitarBotones(False)
            Cursor = Cursors.WaitCursor
            If frmMain.EnviarConfiguracion_Baliza(SUBCOMANDO_ESCRITURA.INICIALIZAR_LOGS_MF09, "") Then MsgBoxOni("Log inicializado correctamente.", MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)

            ' The form is marked unmodified and the edit icon hidden even when the send returns
            ' False.
            mvarFormularioModificado = False
            icoEditedForm.Visible = False
            lblSubiendoArchivos.Visible = False
            mvarEjecutandoseAccion = False
            btnMF09_InicializarLog.BackColor = Color.White
            btnMF09_InicializarLog.ForeColor = COLOR_AZUL_TELSAREX
            HabilitarBotones(True)
            Cursor = Cursors.Default
            DesconectarCom()
        Catch ex As Exception
            mvarEjecutandoseAccion = False
            btnMF09_InicializarLog.BackColor = Color.White
            btnMF09_InicializarLog.ForeColor = COLOR_AZUL_TELSAREX
            HabilitarBotones(True)
            Cursor = Cursors.Default
            DesconectarCom()
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
#End Region

#End Region


End Class
