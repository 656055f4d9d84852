' Validates the beacon configuration on this form, writes it to the beacon, and copies the current
' selections to the other forms. Before a write, ComprobarCampos checks that the required combos
' are filled and the maximum output current is non-zero. It also reads the flasher type register
' from the connected beacon to confirm it matches the combo. The write button handler runs that
' check, asks for confirmation and hands the sending to frmMain, using the shared
' mvarEjecutandoseAccion flag to block re-entry. The panel, LED hardware and serial number change
' handlers copy the selections to the information, rhythm, photocell and main forms.
Option Explicit On

Imports elnevo.ModPublicEstructuras
Imports elnevo.ModConstantes
Imports elnevo.ModEnum
Imports System.Security.Cryptography
Imports Syncfusion.WinForms.CodeControls
Imports Syncfusion.WinForms
Imports Syncfusion.WinForms.Themes
Imports Syncfusion.Windows.Forms.Tools
Imports System.IO.Ports
Imports System.Net.WebRequestMethods
Imports Syncfusion.Windows.Forms

Partial Public Class frm05Configuracion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every local check passes and the beacon reply does not contradict the
    ''' selected flasher type. Each failure shows its own translated message and returns False, and
    ''' any exception is shown and also yields False.
    ''' </summary>
    Public Function ComprobarCampos() As Boolean

        Try
            ' Limpiamos en la variable la versión firmware
            mvarFirmwareBaliza = ""
            ' The firmware variable is emptied right before the WHO frame is sent, so the variable
            ' can only hold a version that arrives after this point.
            frmMain.EnviarTrama_WHO()

            ' RotarDisplay sólo funciona en las versiones MF07-XL
            If mvarTipoBaliza = TiposBaliza.MF07C Or mvarTipoBaliza = TiposBaliza.MF08 Then
                ' Rotating the display is switched off for MF07C and MF08, so a leftover tick from
                ' another beacon type is never written.
                f05Configuracion.chkRotarDisplay.Checked = False
            End If

            ' Campo obligatorio
            If cmbConfProTipoDestellador.SelectedIndex = -1 Then
                If mvarTipoBaliza = TiposBaliza.MF07C Then
                    ' The MF08 and MF09 branches reuse message 625 with "MF07" replaced by their
                    ' own model name. Any other beacon type shows no message but still fails the
                    ' check.
                    MsgBoxOni(mvarCadenaTraduccion(625), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                ElseIf mvarTipoBaliza = TiposBaliza.MF08 Then
                    MsgBoxOni(mvarCadenaTraduccion(625).Replace("MF07", "MF08"), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                ElseIf mvarTipoBaliza = TiposBaliza.MF09 Then
                    MsgBoxOni(mvarCadenaTraduccion(625).Replace("MF07", "MF09"), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            ' Campo obligatorio
            If cmbConfProPanelesSolares.SelectedIndex = -1 Then
                MsgBoxOni(mvarCadenaTraduccion(399), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Return False
            End If

            ' Campo obligatorio
            If cmbConfProColor.SelectedIndex = -1 Then
                MsgBoxOni(mvarCadenaTraduccion(400), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Return False
            End If

            ' Campo obligatorio
            If cmbConfProDivergencia.SelectedIndex = -1 Then
                MsgBoxOni(mvarCadenaTraduccion(401), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Return False
            End If

            ' The label text is converted to a number for the comparison. A label reading "0" or
            ' "0.0" fails here, and text that cannot be converted throws and ends in the Catch
            ' below.
            If lblIoMaxima.Text = 0.0 Then
                MsgBoxOni(mvarCadenaTraduccion(402), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Return False
            End If

            ' Campo obligatorio
            If cmbConfProTipoDestellador.SelectedIndex = -1 Then
                If mvarTipoBaliza = TiposBaliza.MF07C Then
                    MsgBoxOni(mvarCadenaTraduccion(625), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                ElseIf mvarTipoBaliza = TiposBaliza.MF08 Then
                    MsgBoxOni(mvarCadenaTraduccion(625).Replace("MF07", "MF08"), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                ElseIf mvarTipoBaliza = TiposBaliza.MF09 Then
                    MsgBoxOni(mvarCadenaTraduccion(625).Replace("MF07", "MF09"), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            ' Comprobaremos el Tipo de Tablas Solares de la Baliza en 'HW.ANTES.Modificado
            ' ya que por cambiar los Paneles Solares, no nos cambia el Tipo de Tablas, a no ser que coincidan a la vez el panel y los leds
            Dim bolRespuesta As Boolean
            Dim mvarTramaDevuelta As String
            Dim mvarTrama As Byte()
            Dim UnDatoOBytes As Byte()
            mvarTramaDevuelta = ""
            ' Builds a read request for a single register, TipoTablas, of the HW table. The beacon
            ' value is checked here because the comment above says a panel change alone does not
            ' change the stored table type.
            mvarTrama = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, ModConstantes.TABLAS.HW, REGISTROS_HW.TipoTablas, 1)
            UnDatoOBytes = EnviarTrama_EsperarRespuesta(mvarTrama, mvarTramaDevuelta, 1000, 2)
            ' The port is closed as soon as the reply arrives. Later calls that need the beacon
            ' must open it again.
            DesconectarCom()

            ' When the reply is not accepted as valid, the function returns False without a
            ' message of its own.
            bolRespuesta = ProcesadoComun_RespuestaValorada(mvarTramaDevuelta)

            If bolRespuesta = True Then
                ' Los demás datos que no vayan bien, que lo compruebe el micro
                If Not (IsNothing(UnDatoOBytes)) Then

                    ' Only a 14-byte reply is examined: byte 10 flags whether a value is present
                    ' and byte 11 holds it. Any other length, a missing reply or an empty flag
                    ' passes the check, and the beacon firmware is left to reject bad data.
                    If UnDatoOBytes.Length = 14 Then
                        If UnDatoOBytes(10) = 1 Then ' Hay Dato
                            Dim mvarDatoActual As Byte = UnDatoOBytes(11)
                            ' Both the beacon value and the combo index are turned into the
                            ' letters A, B or C for indexes 0 to 2, and anything else becomes
                            ' "NINGUNO". These letters are only used to build the message text.
                            Dim tipoDestelladorBaliza As String = IIf(mvarDatoActual = 0, "A", IIf(mvarDatoActual = 1, "B", IIf(mvarDatoActual = 2, "C", "NINGUNO")))
                            Dim tipoDestelladorCombo As String = IIf(cmbConfProTipoDestellador.SelectedIndex = 0, "A", IIf(cmbConfProTipoDestellador.SelectedIndex = 1, "B", IIf(cmbConfProTipoDestellador.SelectedIndex = 2, "C", "NINGUNO")))

                            ' The raw byte is compared with the combo index, not with the letters.
                            ' For example, a beacon value of 1 with index 2 selected shows "B"
                            ' against "C" and returns False. Two values above 2 that differ also
                            ' fail, even though both read "NINGUNO".
                            If mvarDatoActual <> cmbConfProTipoDestellador.SelectedIndex Then
                                MsgBoxOni(
                                    mvarCadenaTraduccion(755) & " " & tipoDestelladorBaliza & "." & vbCrLf & vbCrLf & " " & mvarCadenaTraduccion(756) & " " & tipoDestelladorBaliza & " " & mvarCadenaTraduccion(757) & " " & tipoDestelladorCombo & ". " & vbCrLf & vbCrLf & mvarCadenaTraduccion(758),
                                    MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                                Return False
                            End If

                        End If

                    End If
                End If
            Else
                Return False
            End If

            Return True

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Copies the divergence, colour, panel reference and battery capacity to the rhythm,
    ''' information and main forms. It does nothing until panel, divergence and colour are all
    ''' selected, so no form shows a partial set.
    ''' </summary>
    Private Sub Actualizar_CamposExternos_Informativos()
        Try
            If cmbConfProPanelesSolares.SelectedIndex = -1 Or cmbConfProDivergencia.SelectedIndex = -1 Or cmbConfProColor.SelectedIndex = -1 Then
                Exit Sub
            End If

            f05Ritmos.txtRitmoInfoDivergencia.Text = cmbConfProDivergencia.SelectedItem & "º"
            frmMain.txtMainDivergencia.Text = cmbConfProDivergencia.SelectedItem & "º"
            f05Informacion.txtInfoDivergencia.Text = cmbConfProDivergencia.SelectedItem & "º"

            ' The same colour index drives three picture box and label pairs, so all three forms
            ' always show the same colour.
            Actualizar_ImagenColor(f05Ritmos.picRitmoColor, f05Ritmos.txtRitmoInfoColor, cmbConfProColor.SelectedIndex)
            Actualizar_ImagenColor(frmMain.picMainColor, frmMain.txtMainColor, cmbConfProColor.SelectedIndex)
            Actualizar_ImagenColor(f05Informacion.picInfoColor, f05Informacion.txtInfoColor, cmbConfProColor.SelectedIndex)

            Dim UnNombre As String
            UnNombre = GetNombrePanel(cmbConfProPanelesSolares.SelectedIndex)
            frmMain.txtMainPaneles.Text = cmbConfProPanelesSolares.SelectedItem
            f05Informacion.txtInfoRefModSolar.Text = cmbConfProPanelesSolares.SelectedItem

            ' An MF07C beacon with the MBL120 panel has no battery figure, so "-" is shown instead
            ' of asking f05Ritmos for one.
            If mvarTipoBaliza = TiposBaliza.MF07C AndAlso cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF07.MBL120 Then
                f05Ritmos.txtPowerBateriaAh.Text = "-"
                f05Informacion.txtInfoBateriaAh.Text = "-"
            Else
                f05Ritmos.txtPowerBateriaAh.Text = f05Ritmos.GetBateriaAh(cmbConfProPanelesSolares.SelectedIndex) & " Ah"
                ' The rhythm form is filled first and its text is copied here, so both forms show
                ' the same " Ah" string.
                f05Informacion.txtInfoBateriaAh.Text = f05Ritmos.txtPowerBateriaAh.Text
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Sets a 40x40 thumbnail and the translated colour name for the given colour index. An index
    ''' that matches no case leaves both controls unchanged. The function has no Return on the
    ''' normal path, so it always returns Nothing, and errors are dropped without a message.
    ''' </summary>
    Public Function Actualizar_ImagenColor(ByRef PicBoxIn As PictureBox, ByRef LabelIn As Control, Index As Integer) As Object
        Try
            Select Case Index
                Case COLOR_DESTELLADOR.BLANCO
                    PicBoxIn.Image = My.Resources.icoLuzBlanca.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                    LabelIn.Text = mvarCadenaTraduccion(Registro.f07_Blanca)
                Case COLOR_DESTELLADOR.VERDE
                    PicBoxIn.Image = My.Resources.icoLuzVerde.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                    LabelIn.Text = mvarCadenaTraduccion(Registro.f07_Verde)
                Case COLOR_DESTELLADOR.ROJO
                    PicBoxIn.Image = My.Resources.icoLuzRoja.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                    LabelIn.Text = mvarCadenaTraduccion(Registro.f07_Roja)
                Case COLOR_DESTELLADOR.AMBAR
                    PicBoxIn.Image = My.Resources.icoLuzAmbar.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                    LabelIn.Text = mvarCadenaTraduccion(Registro.f07_Amarilla)
                Case COLOR_DESTELLADOR.AZUL
                    PicBoxIn.Image = My.Resources.icoLuzAzul.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                    LabelIn.Text = mvarCadenaTraduccion(Registro.f07_Azul)
            End Select
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Chooses the beacon picture and model label from the panel, divergence and colour combos. It
    ''' clears both first, so any pairing that is not listed below leaves them blank rather than
    ''' showing the previous beacon.
    ''' </summary>
    Public Sub Actualizar_ImagenDestellador()
        Try
            If cmbConfProPanelesSolares.SelectedIndex = -1 Or cmbConfProDivergencia.SelectedIndex = -1 Then
                Exit Sub
            End If

            f05Informacion.picImagenBaliza.Image = Nothing
            f05Informacion.lblInfoModelo.Text = ""


            ' MF08 and MF09 share one image set chosen only by colour, with blue using the white
            ' image. The model label is fixed and the panel and divergence combos are ignored.
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                Select Case cmbConfProColor.SelectedIndex
                    Case COLOR_DESTELLADOR.BLANCO, COLOR_DESTELLADOR.AZUL : f05Informacion.picImagenBaliza.Image = My.Resources.MF08_XS_BLANCO
                    Case COLOR_DESTELLADOR.VERDE : f05Informacion.picImagenBaliza.Image = My.Resources.MF08_XS_VERDE
                    Case COLOR_DESTELLADOR.ROJO : f05Informacion.picImagenBaliza.Image = My.Resources.MF08_XS_ROJO
                    Case COLOR_DESTELLADOR.AMBAR : f05Informacion.picImagenBaliza.Image = My.Resources.MF08_XS_AMARILLO
                End Select
                f05Informacion.lblInfoModelo.Text = "MCL360XS"
                Exit Sub
            End If

            ' En el caso de ser la Baliza efectivamente MF07 XL o XL+
            If cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF07.MCL100 Then
                ' Only certain divergence indexes have a picture for each panel. For example,
                ' MCL100 with divergence index 0 leaves the picture empty.
                Select Case cmbConfProDivergencia.SelectedIndex
                    Case 2
                        f05Informacion.picImagenBaliza.Image = My.Resources.MCL100_15
                        f05Informacion.lblInfoModelo.Text = "MCL100"
                End Select
            ElseIf cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF07.MCL120 Then
                Select Case cmbConfProDivergencia.SelectedIndex
                    Case 1
                        f05Informacion.picImagenBaliza.Image = My.Resources.MCL120_12
                        f05Informacion.lblInfoModelo.Text = "MCL120"
                End Select
            ElseIf cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF07.MCL180 Then
                Select Case cmbConfProDivergencia.SelectedIndex
                    Case 0
                        f05Informacion.picImagenBaliza.Image = My.Resources.MCL180_5
                        f05Informacion.lblInfoModelo.Text = "MCL180"
                    Case 1
                        f05Informacion.picImagenBaliza.Image = My.Resources.MCL180_12
                        f05Informacion.lblInfoModelo.Text = "MCL180"
                End Select
            ElseIf cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF07.MBL120 Then
                Select Case cmbConfProDivergencia.SelectedIndex
                    Case 0
                        f05Informacion.picImagenBaliza.Image = My.Resources.MBL120_5
                        f05Informacion.lblInfoModelo.Text = "MBL120"
                    Case 1
                        f05Informacion.picImagenBaliza.Image = My.Resources.MBL120_12
                        f05Informacion.lblInfoModelo.Text = "MBL120"
                End Select
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the configuration to the beacon after validation and a yes/no confirmation. Every
    ''' exit path resets the busy flag, button colours, cursor and button state and closes the port.
    ''' </summary>
    Private Sub BtnConfigProEscribirBaliza_Click(sender As Object, e As EventArgs) Handles btnConfigProEscribirBaliza.Click

        Try

            ' The shared busy flag turns a second click into a no-op while any action is running.
            ' It is cleared on each exit path below, and a path that left it set would block every
            ' later action.
            If mvarEjecutandoseAccion = True Then Exit Sub
            mvarEjecutandoseAccion = True

            btnConfigProEscribirBaliza.BackColor = COLOR_AZUL_TELSAREX
            btnConfigProEscribirBaliza.ForeColor = Color.White

            If ComprobarCampos() Then

                If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                    ' For MF08 and MF09 the panel combo is forced to MCL360XS and locked. Setting
                    ' SelectedIndex fires the panel change handler, which refreshes all dependent
                    ' fields before the values are recalculated.
                    f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF08.MCL360XS
                    f05Configuracion.cmbConfProPanelesSolares.Enabled = False
                End If

                ' The values are recalculated before the confirmation prompt, so a cancelled write
                ' still leaves them recalculated.
                Actualiar_Valores_Calculos_AntesDeGrabarBaliza()

                If MsgBoxOni(mvarCadenaTraduccion(405), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.No Then
                    btnConfigProEscribirBaliza.BackColor = Color.White
                    btnConfigProEscribirBaliza.ForeColor = COLOR_AZUL_TELSAREX
                    mvarEjecutandoseAccion = False
                    Exit Sub
                End If

                HabilitarBotones(False)
                ' All buttons are disabled except this one, which stays enabled while the busy
                ' flag blocks a second run.
                btnConfigProEscribirBaliza.Enabled = True
                Me.Cursor = Cursors.WaitCursor

                ' Controls return to black text and the success message appears only when frmMain
                ' reports that the send worked.
                If frmMain.EnviarConfiguracion_Baliza(TipoLLamadaEnviarConfiguracion_Baliza.FormularioAcual, "") Then
                    Controles_ForeColor_Black(True)
                    MsgBoxOni(mvarCadenaTraduccion(406), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If


                ' The modified flag and its icon are cleared after any send attempt, including one
                ' where the send reported failure.
                mvarFormularioModificado = False
                Me.icoEditedForm.Visible = False

            End If

            lblSubiendoArchivos.Visible = False
            mvarEjecutandoseAccion = False
            btnConfigProEscribirBaliza.BackColor = Color.White
            btnConfigProEscribirBaliza.ForeColor = COLOR_AZUL_TELSAREX
            HabilitarBotones(True)
            Me.Cursor = Cursors.Default
            DesconectarCom()

            ' The external fields are refreshed after every run, including a failed validation, so
            ' the other forms match the combos.
            Actualizar_CamposExternos_Informativos()
        Catch ex As Exception
            lblSubiendoArchivos.Visible = False
            mvarEjecutandoseAccion = False
            btnConfigProEscribirBaliza.BackColor = Color.White
            btnConfigProEscribirBaliza.ForeColor = COLOR_AZUL_TELSAREX
            HabilitarBotones(True)
            Me.Cursor = Cursors.Default
            DesconectarCom()
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' Copies the serial number to the information form. The three form checks skip the copy while
    ''' those forms do not exist yet, for example when the text is set during start-up.
    ''' </summary>
    Private Sub TxtInfoNumRefSMS_TextChanged(sender As Object, e As EventArgs) Handles txtProNsBaliza.TextChanged
        Try
            If IsNothing(f05Configuracion) Then Exit Sub
            If IsNothing(f05Informacion) Then Exit Sub
            If IsNothing(f05Ritmos) Then Exit Sub

            f05Informacion.txtInfoNsBaliza.Text = txtProNsBaliza.Text
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    Private Sub CmbConfProHwLed_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConfProHwLed.SelectedIndexChanged

        Try
            If IsNothing(f05Configuracion) Then Exit Sub

            ' The data path is the container folder plus the selected LED hardware name and a
            ' trailing backslash. It has to be set before the tables are reloaded on the next
            ' line, because they are read for this hardware.
            mvarRutaDatos = mvarRutaDatosContenedor & cmbConfProHwLed.Text & "\"
            f05Ritmos.Actualizar_Tablas_Calculos_Segun_HwLed()

            'Buscamos Valor Máximo de Intensidad de Salida de la Baliza
            If (Not (cmbConfProPanelesSolares.SelectedIndex = -1) And Not (cmbConfProColor.SelectedIndex = -1) And Not (cmbConfProDivergencia.Text = "")) Then
                ' The maximum current is looked up only when panel and colour are selected and the
                ' divergence text is not empty. The divergence text is converted to an integer, so
                ' non-numeric text throws and ends in the Catch.
                lblIoMaxima.Text = f05Ritmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, CInt(cmbConfProDivergencia.Text))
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
    ''' Handles a panel change and updates everything that depends on the panel. The flasher type,
    ''' divergence and picture are set first, because the current lookup below reads the combos
    ''' those calls may change.
    ''' </summary>
    Private Sub CmbConfProPanelesSolares_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConfProPanelesSolares.SelectedIndexChanged
        Try
            Dim RefPaneles As String

            If IsNothing(f05Configuracion) Then Exit Sub

            RefPaneles = GetNombrePanel(cmbConfProPanelesSolares.SelectedIndex)

            frmMain.txtMainPaneles.Text = RefPaneles
            f05Informacion.txtInfoRefModSolar.Text = RefPaneles

            Actualizar_NombreDestellador()
            Actualizar_Divergencia()
            Actualizar_ImagenDestellador()


            'Buscamos Valor Máximo de Intensidad de Salida de la Baliza
            If (Not (cmbConfProPanelesSolares.SelectedIndex = -1) And Not (cmbConfProColor.SelectedIndex = -1) And Not (cmbConfProDivergencia.Text = "")) Then
                lblIoMaxima.Text = f05Ritmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, CInt(cmbConfProDivergencia.Text))
                RellenarPorcentajeIoMinima()
                f05Ritmos.btnRitmosFiltrarDestellos.Visible = True
            End If

            ' Every panel change resets the photocell settings to their defaults.
            MostrarOcultar_Modo24H()

            Actualizar_Info_Ritmo23()

            Actualizar_CamposExternos_Informativos()
            Actulizar_ValoresInformativos_Calculos()
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Always resets the photocell form the same way: the panel moves to (44,44), mode index 0 is
    ''' selected, and night attenuation is set to 0 and hidden along with two labels. Any error is
    ''' dropped without a message.
    ''' </summary>
    Public Sub MostrarOcultar_Modo24H()
        Try
            f05Fotocelula.pnlFotoVisible.Location = New Point(44, 44)
            f05Fotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 0
            f05Fotocelula.nudFotoAtenuacionNocturna.Value = 0

            f05Fotocelula.Label7.Visible = False
            f05Fotocelula.Label10.Visible = False
            f05Fotocelula.nudFotoAtenuacionNocturna.Value = 0
            f05Fotocelula.nudFotoAtenuacionNocturna.Visible = False


        Catch ex As Exception
        End Try
    End Sub

    Private Sub Actualizar_NombreDestellador()
        Try
            ' Length counts every element of the two-dimensional table, so half of it is the row
            ' count when the table has two columns. The first row whose beacon column equals the
            ' panel text chooses the flasher. If no row matches, the flasher combo keeps its
            ' value.
            For i = 0 To (RELACION_BALIZA_DESTELLADOR.Length / 2) - 1
                'Buscamos la coincidencia
                If (RELACION_BALIZA_DESTELLADOR(i, COL_BALIZA) = cmbConfProPanelesSolares.Text) Then
                    'Una vez que encontramos la coincidencia, nos quedamos con el destellador
                    ' cuyos leds pertenecen a la baliza
                    cmbConfProTipoDestellador.SelectedItem = RELACION_BALIZA_DESTELLADOR(i, COL_DESTELLADOR)

                    ' For an MF07C flasher the lux offset is set to 0 and locked. For any other
                    ' flasher it becomes editable again and keeps its current value.
                    If cmbConfProTipoDestellador.SelectedItem = "MF07C" Then

                        nudProOffsetLuxes.Value = 0
                        nudProOffsetLuxes.Enabled = False
                    Else

                        nudProOffsetLuxes.Enabled = True
                    End If

                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

End Class
