' Resets the configuration screens of the f05 forms and frmMain to a blank state, restores their
' default text colours, and builds the shared lstCtrlGeneral lookup. Inicializar_Controles and
' Controles_ForeColor_Black take the same SoloPro switch. When it is True, only the
' f05Configuracion fields and the beacon name on f05Informacion are touched; otherwise every grid
' is. Both methods run under On Error Resume Next, so a control that refuses a value is skipped
' and the rest are still processed. CargarListaControlesGeneral fills lstCtrlGeneral from
' GetListaControles for a fixed list of grid names, then adds four entries of its own.
Imports System.Collections.Generic
Imports Syncfusion.WinForms.Input
Imports Syncfusion.WinForms.ListView
Imports Syncfusion.WinForms.ListView.Enums
Imports Syncfusion.WinForms.ListView.Styles

Partial Module ModControles

    ''' <summary>
    ''' Coloca valores por defecto a los controles
    ''' </summary>
    ''' <param name="SoloPro">Si true no cambiar los controles del grid de información</param>
    Public Sub Inicializar_Controles(Optional ByVal SoloPro As Boolean = False)
        ' Any statement that throws is skipped silently, for example a combo with no items
        ' refusing SelectedIndex = 0 or a value outside a control's allowed range, so one bad
        ' control never stops the reset of the others.
        On Error Resume Next

        ' SoloPro = True skips everything down to the End If and resets only the configuration
        ' block below.
        If SoloPro = False Then
            'LIMPIAR GRID INFORMACION
            f05Informacion.txtInfoColor.Text = ""
            f05Informacion.txtInfoAlcanceMN.Text = ""
            f05Informacion.txtInfoAlcanceCd.Text = ""
            f05Informacion.txtInfoRitmo.Text = ""
            f05Informacion.txtInfoDivergencia.Text = ""
            f05Informacion.txtInfoBateriaAh.Text = ""
            f05Informacion.txtInfoVbat.Text = ""
            f05Informacion.txtInfoRefModSolar.Text = ""
            f05Informacion.txtInfoNsBaliza.Text = ""
            f05Informacion.txtInfoPartNumber.Text = ""
            f05Informacion.txtInfoTipoMF05.Text = ""
            f05Informacion.lblInfoSincronizacion.Text = ""
            f05Telemandos.txtTelemandosAlarmas.Text = ""
            f05Informacion.txtInformacionAlarmas.Text = ""

            'LIMPIAR GRID COM
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Then
                f05Comunicacion.chkComBluetoothActivo.Checked = True
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                f05Comunicacion.chkComBluetoothActivo.Checked = False
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then
                f05Comunicacion.chkComBluetoothActivo.Checked = False
            End If
            f05Comunicacion.txtComBluetoothPass.Text = ""
            f05Comunicacion.nudComBluetoothTiempoWakeUp.Value = 0
            f05Comunicacion.nudComBluetoothTiempoSleep.Value = 0
            f05Comunicacion.txtComIrdaPass.Text = ""

            'LIMPIAR GRID FOTOCELULA
            f05Fotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 0
            f05Fotocelula.nudFotoUmbralNoche.Value = 0
            ' Unlike the other thresholds, the day threshold and the photocell delay reset to
            ' non-zero values (5 and 1).
            f05Fotocelula.nudFotoUmbralDia.Value = 5
            f05Fotocelula.nudFotoRetardoFotocelula.Value = 1
            f05Fotocelula.chkFotoHibernacion.Checked = False
            ' Both ends of the hibernation period are set to 1 January of the current year, so
            ' after a reset the range starts and ends on the same day.
            f05Fotocelula.dtpFotoHibernacion_FechaIni.Value = New Date(Now.Year, 1, 1)
            f05Fotocelula.dtpFotoHibernacion_FechaFin.Value = New Date(Now.Year, 1, 1)
            f05Fotocelula.chkFotoRelojAstronomico.Checked = False
            f05Fotocelula.nudFotoOffsetSeguridad.Value = 0

            'LIMPIAR GRID RITMOS
            f05Ritmos.nudRitmoSeleccionado.Value = 0
            f05Ritmos.nudRitmoAlcanceMillas.Value = 0
            f05Ritmos.nudRitmoAlcanceCandelas.Value = 0
            f05Ritmos.nudRitmoHorasPico.Value = 0
            f05Ritmos.nudRitmosLatitud.Value = 0
            f05Ritmos.nudRitmoCeroActivado.Value = 0

            'LIMPIAR GRID POWER
            f05Ritmos.nudPowerAlBat_Atenuacion.Value = 0
            f05Ritmos.chkPowerAlBat_BT.Checked = False
            f05Ritmos.chkPowerAlBat_GPS.Checked = False
            f05Ritmos.chkPowerAlBat_Atenuacion.Checked = False
            f05Ritmos.chkPowerAlTemp_Atenuacion.Checked = False
            f05Ritmos.nudPowerAlarmaTemperatura.Value = 0
            f05Ritmos.nudPowerAlTemp_Atenuacion.Value = 0

            'LIMPIAR GRID GPS
            f05GPS.chkGpsActivarSincro.Checked = False
            f05GPS.cmbGpsZonasHorarias.SelectedIndex = -1
            f05GPS.nudGpsHorarioVeranoMesIni.Value = 0
            f05GPS.nudGpsHorarioVeranoMesFin.Value = 0
            f05GPS.nudGpsOffsetSincronismo.Value = 0
            f05GPS.txtGpsFechaHoraUTC.Text = ""
            f05GPS.txtGpsFechaHoraLocal.Text = ""
            f05GPS.txtGpsOrtoLocal.Text = ""
            f05GPS.txtGpsOcasoLocal.Text = ""
            f05GPS.lblGpsActualmenteEsHorarioVerano.Text = ""
            f05GPS.txtGpsSatelitesEnUso.Text = ""
            f05GPS.txtGpsCalidadGPS.Text = ""
            f05GPS.txtGpsSatelitesDetectados.Text = ""
            f05GPS.txtGpsLatReal.Text = ""
            f05GPS.txtGpsLonReal.Text = ""

            'LIMPIAR GRID TELEMANDOS
            f05Telemandos.txtTestTensionBateria.Text = ""
            f05Telemandos.txtTestFotocelulaLux.Text = ""
            f05Telemandos.txtPWMAplicadoLeds.Text = ""
            f05Telemandos.txtTestPwmEstadoBateria.Text = ""
            f05Telemandos.txtTestEstadoCarga.Text = ""

            'LIMPIAR MAIN 
            frmMain.txtMainModoFotocelula.Text = ""
            frmMain.txtMainGpsActivo.Text = ""
            frmMain.txtMainBluetoothActivado.Text = ""
            frmMain.txtMainPaneles.Text = ""
            frmMain.txtMainDivergencia.Text = ""
            frmMain.txtMainIrdaActivado.Text = ""
            frmMain.txtMainColor.Text = ""
            frmMain.txtMainVbat.Text = ""
            frmMain.picMainColor.Text = ""

            'LIMPIAR GRID ALARMAS
            f05Telemandos.txtTelemandosAlarmas.Text = ""

        End If

        'LIMPIAR GRID CONFIGURACIÓN PRO
        f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = -1
        f05Configuracion.cmbConfProColor.SelectedIndex = -1
        f05Configuracion.cmbConfProDivergencia.SelectedIndex = -1
        f05Configuracion.lblIoMaxima.Text = ""
        ' These GPS timing and quality fields reset to 1 rather than 0.
        f05Configuracion.nudProMinutosSleepGps.Value = 1
        f05Configuracion.nudProMinutosWakeUpGps.Value = 1
        f05Configuracion.nudProMinSatelitesSincroGps.Value = 1
        f05Configuracion.nudProCalidadMinGps.Value = 1
        f05Configuracion.nudProTimeoutEfemerides.Value = 1
        f05Configuracion.nudProIrdaWakeUpMando.Value = 0
        f05Configuracion.nudProTiempoAutoSleep.Value = 0
        f05Configuracion.nudProAlarmaBateriaON.Value = 0
        f05Configuracion.nudProAlarmaBateriaOFF.Value = 0
        f05Configuracion.txtProNsBaliza.Text = ""
        f05Configuracion.txtProPartNumber.Text = ""
        f05Configuracion.lblProPotenciaSolar.Text = ""
        f05Configuracion.lblProOrientacion.Text = ""
        f05Configuracion.lblProVmpp.Text = ""
        f05Configuracion.lblProTensionBaliza.Text = ""
        f05Configuracion.lblProPotenciaLed.Text = ""
        ' This field is filled through its Text property rather than Value: 0.75 is converted by
        ' CStr, which uses the current culture's decimal separator, and the result is passed
        ' through CorreccionDecimal.
        f05Configuracion.nudProFenvejecimiento.Text = CorreccionDecimal(CStr(0.75))
        f05Configuracion.lblProRitmo23Activo.Text = ""
        f05Configuracion.lblProRitmo23Alcance.Text = ""
        f05Configuracion.lblProRitmo23Iefectiva.Text = ""
        ' The beacon name lives on f05Informacion but is cleared in this block, so it is emptied
        ' even when SoloPro is True.
        f05Informacion.txtInfoNombre.Text = ""

    End Sub

    ''' <summary>
    ''' Restores the default text colour of mostly the same fields that Inicializar_Controles
    ''' resets. Checkboxes go back to COLOR_AZUL_TELSAREX rather than black. SoloPro has the same
    ''' meaning as there.
    ''' </summary>
    Public Sub Controles_ForeColor_Black(Optional ByVal SoloPro As Boolean = False)
        ' Errors are skipped as in Inicializar_Controles. A DirectCast that fails because a
        ' combo's ReadOnlyEditorStyle is not a ComboBoxEditorStyleInfo skips only that one line.
        On Error Resume Next

        If SoloPro = False Then
            ' Checkboxes on these grids take the colour constant instead of black; chkRotarDisplay
            ' at the end is the one checkbox set to black.
            f05Comunicacion.chkComBluetoothActivo.ForeColor = COLOR_AZUL_TELSAREX
            f05Comunicacion.txtComBluetoothPass.ForeColor = Color.Black
            f05Comunicacion.nudComBluetoothTiempoWakeUp.ForeColor = Color.Black
            f05Comunicacion.nudComBluetoothTiempoSleep.ForeColor = Color.Black
            f05Comunicacion.txtComIrdaPass.ForeColor = Color.Black

            f05Fotocelula.nudFotoUmbralNoche.ForeColor = Color.Black
            f05Fotocelula.nudFotoUmbralDia.ForeColor = Color.Black
            f05Fotocelula.nudFotoRetardoFotocelula.ForeColor = Color.Black
            f05Fotocelula.chkFotoHibernacion.ForeColor = COLOR_AZUL_TELSAREX
            ' The date pickers expose their text colour through Style rather than a ForeColor
            ' property on the control.
            f05Fotocelula.dtpFotoHibernacion_FechaIni.Style.ForeColor = Color.Black
            f05Fotocelula.dtpFotoHibernacion_FechaFin.Style.ForeColor = Color.Black
            f05Fotocelula.chkFotoRelojAstronomico.ForeColor = COLOR_AZUL_TELSAREX
            f05Fotocelula.nudFotoOffsetSeguridad.ForeColor = Color.Black
            ' nudFotoAtenuacionNocturna, and cmbLatitud further down, get their colour restored
            ' here although Inicializar_Controles never resets their values.
            f05Fotocelula.nudFotoAtenuacionNocturna.ForeColor = Color.Black
            ' For these combos the colour is set on the read-only editor style, cast to
            ' ComboBoxEditorStyleInfo.
            DirectCast(f05Fotocelula.cmbFotoModoFuncionamiento.Style.ReadOnlyEditorStyle, ComboBoxEditorStyleInfo).ForeColor = Color.Black

            f05Ritmos.nudRitmoSeleccionado.ForeColor = Color.Black
            f05Ritmos.nudRitmoAlcanceMillas.ForeColor = Color.Black
            f05Ritmos.nudRitmoAlcanceCandelas.ForeColor = Color.Black
            f05Ritmos.nudRitmoHorasPico.ForeColor = Color.Black
            f05Ritmos.nudRitmosLatitud.ForeColor = Color.Black
            f05Ritmos.nudRitmoCeroActivado.ForeColor = Color.Black
            DirectCast(f05Ritmos.cmbLatitud.Style.ReadOnlyEditorStyle, ComboBoxEditorStyleInfo).ForeColor = Color.Black

            f05Ritmos.nudPowerAlBat_Atenuacion.ForeColor = Color.Black
            f05Ritmos.chkPowerAlBat_BT.ForeColor = COLOR_AZUL_TELSAREX
            f05Ritmos.chkPowerAlBat_GPS.ForeColor = COLOR_AZUL_TELSAREX
            f05Ritmos.chkPowerAlTemp_Atenuacion.ForeColor = COLOR_AZUL_TELSAREX
            f05Ritmos.nudPowerAlarmaTemperatura.ForeColor = Color.Black
            f05Ritmos.nudPowerAlTemp_Atenuacion.ForeColor = Color.Black

            f05GPS.chkGpsActivarSincro.ForeColor = COLOR_AZUL_TELSAREX
            DirectCast(f05GPS.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle, ComboBoxEditorStyleInfo).ForeColor = Color.Black
            f05GPS.nudGpsHorarioVeranoMesIni.ForeColor = Color.Black
            f05GPS.nudGpsHorarioVeranoMesFin.ForeColor = Color.Black
            f05GPS.nudGpsOffsetSincronismo.ForeColor = Color.Black
            f05GPS.txtGpsFechaHoraUTC.ForeColor = Color.Black
            f05GPS.txtGpsFechaHoraLocal.ForeColor = Color.Black
            f05GPS.txtGpsOrtoLocal.ForeColor = Color.Black
            f05GPS.txtGpsOcasoLocal.ForeColor = Color.Black
            f05GPS.lblGpsActualmenteEsHorarioVerano.ForeColor = Color.Black
            f05GPS.txtGpsSatelitesEnUso.ForeColor = Color.Black
            f05GPS.txtGpsCalidadGPS.ForeColor = Color.Black
            f05GPS.txtGpsSatelitesDetectados.ForeColor = Color.Black
            f05GPS.txtGpsLatReal.ForeColor = Color.Black
            f05GPS.txtGpsLonReal.ForeColor = Color.Black

        End If

        ' From here on the lines run whether or not SoloPro is set, matching the configuration
        ' block of Inicializar_Controles.
        DirectCast(f05Configuracion.cmbConfProPanelesSolares.Style.ReadOnlyEditorStyle, ComboBoxEditorStyleInfo).ForeColor = Color.Black
        DirectCast(f05Configuracion.cmbConfProColor.Style.ReadOnlyEditorStyle, ComboBoxEditorStyleInfo).ForeColor = Color.Black
        DirectCast(f05Configuracion.cmbConfProDivergencia.Style.ReadOnlyEditorStyle, ComboBoxEditorStyleInfo).ForeColor = Color.Black
        f05Configuracion.lblIoMaxima.ForeColor = Color.Black
        f05Configuracion.nudProMinutosSleepGps.ForeColor = Color.Black
        f05Configuracion.nudProMinutosWakeUpGps.ForeColor = Color.Black
        f05Configuracion.nudProMinSatelitesSincroGps.ForeColor = Color.Black
        f05Configuracion.nudProCalidadMinGps.ForeColor = Color.Black
        f05Configuracion.nudProTimeoutEfemerides.ForeColor = Color.Black
        f05Configuracion.nudProIrdaWakeUpMando.ForeColor = Color.Black
        f05Configuracion.nudProTiempoAutoSleep.ForeColor = Color.Black
        f05Configuracion.nudProAlarmaBateriaON.ForeColor = Color.Black
        f05Configuracion.nudProAlarmaBateriaOFF.ForeColor = Color.Black
        f05Configuracion.txtProNsBaliza.ForeColor = Color.Black
        f05Configuracion.txtProPartNumber.ForeColor = Color.Black
        f05Configuracion.lblProPotenciaSolar.ForeColor = Color.Black
        f05Configuracion.lblProOrientacion.ForeColor = Color.Black
        f05Configuracion.lblProVmpp.ForeColor = Color.Black
        f05Configuracion.lblProTensionBaliza.ForeColor = Color.Black
        f05Configuracion.lblProPotenciaLed.ForeColor = Color.Black
        f05Configuracion.nudProFenvejecimiento.ForeColor = Color.Black
        ' nudConfProFpwm, nudProOffsetLuxes and chkRotarDisplay are recoloured here but are not
        ' cleared by Inicializar_Controles.
        f05Configuracion.nudConfProFpwm.ForeColor = Color.Black
        f05Configuracion.nudProOffsetLuxes.ForeColor = Color.Black
        f05Configuracion.lblProRitmo23Activo.ForeColor = Color.Black
        f05Configuracion.lblProRitmo23Alcance.ForeColor = Color.Black
        f05Configuracion.lblProRitmo23Iefectiva.ForeColor = Color.Black
        f05Informacion.txtInfoNombre.ForeColor = Color.Black
        f05Configuracion.chkRotarDisplay.ForeColor = Color.Black


    End Sub


    ''' <summary>
    ''' Merges the control lists of every named grid into lstCtrlGeneral, keeping the first value
    ''' for a key that several grids share, then appends the status entries.
    ''' </summary>
    Public Sub CargarListaControlesGeneral()
        Dim nomGrid As String
        Dim i As Integer
        Try

            ' Each name is passed to GetListaControles in this order. When two grids return the
            ' same key, the grid earlier in this list supplies the value.
            Dim Grids = {"Comunicacion",
                         "Fotocelula",
                         "Ritmos",
                         "Power1",
                         "Power2",
                         "Power3",
                         "GPS",
                         "EstGPSp1",
                         "EstGPSp2",
                         "EstGPSp3",
                         "EstGPSp4",
                         "ConfigPro",
                         "Calculos",
                         "Rtm23",
                         "NomBaliza",
                         "VtblRitmos",
                         "vSist",
                         "Test",
                         "Alarmas_Test",
                         "Alarmas_Info"}

            Dim lstControles As New SortedList(Of String, String())
            For Each nomGrid In Grids
                ' GetListaControles returns a SortedList, so Keys(i) and Values(i) at the same
                ' index belong to the same entry, in key order.
                lstControles = GetListaControles(nomGrid)
                For i = 0 To lstControles.Count - 1
                    Try
                        ' The ContainsKey check makes this loop skip keys already present,
                        ' including any left from an earlier call, so running the method twice
                        ' adds nothing new from the grids.
                        If Not lstCtrlGeneral.ContainsKey(lstControles.Keys(i)) Then
                            lstCtrlGeneral.Add(lstControles.Keys(i), lstControles.Values(i))
                        End If
                    Catch ex As Exception
                        ' A failure on one entry is reported with the grid name and index, and the
                        ' loop then continues with the next entry.
                        MsgBoxOni(ex.Message & " " & nomGrid & " " & i, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel)
                    End Try
                Next
            Next

            ' Setting nomGrid tags any error from the four Add calls below as coming from this
            ' stage rather than from the last grid.
            nomGrid = "Estado"
            ' These Add calls do no ContainsKey check. If a key already exists, for example on a
            ' second call of the method, Add throws, the outer Catch reports it and the remaining
            ' entries are not added. The translated captions have every colon removed, so "Modo:"
            ' is stored as "Modo".
            lstCtrlGeneral.Add("lblEmergencia", {mvarCadenaTraduccion(160).Replace(":", "")})
            lstCtrlGeneral.Add("txtMainModoFotocelula", {mvarCadenaTraduccion(cCFR10).Replace(":", "")})
            lstCtrlGeneral.Add("txtMainGpsActivo", {mvarCadenaTraduccion(cCFR09).Replace(":", "")})
            lstCtrlGeneral.Add("txtMainVbat", {"Vbat"})


        Catch ex As Exception
            ' Catches failures from GetListaControles and from the four Add calls. Any such error
            ' ends the method, leaving lstCtrlGeneral with the entries added so far.
            MsgBoxOni(ex.Message & " " & nomGrid & " " & i, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel)
        End Try

    End Sub

End Module
