' Switches the main form between a basic user mode and extended modes, and saves or loads the
' device configuration as a text file or writes it to the device over a serial port. Changing the
' mode saves it through MySettings, shows or hides the advanced controls on f05Telemandos,
' f05Ritmos and f05Configuracion, and then refreshes the Bluetooth grid columns. Saving collects
' each tab's text through RecopilarDatosForm_FILE and puts a device-type header line in front of
' it. ImportarFichero removes and checks that header before passing the rest to
' Rellenar_Controles. During an import the shared flags mvarPermitirCambioDeColorControles and
' mvarModificandoUsuario are held False and set back to True afterwards.
Partial Public Class frmMain
    Inherits Form


#Region "VARIABLES GLOBALES"
#End Region


#Region "CLICK"


    ''' <summary>
    ''' Double-clicking the logo toggles the user mode. From basic mode it asks for a password; a
    ''' match saves the extended mode and shows the PRO controls, and anything else returns with
    ''' nothing changed. From either extended mode it drops back to basic and hides the same
    ''' controls. The steps after the If block run after both accepted branches, but not after a
    ''' rejected password.
    ''' </summary>
    Private Sub picLogoTELSAREX_Click(sender As Object, e As EventArgs) Handles picLogoTelsarex.DoubleClick

        Try

            If mvarModoUsuario = MODO_USUARIO.BASICO Then
                Dim MyPass As String = InputBox("Pass:", "smartcom360")
                ' A cancelled InputBox returns an empty string, which fails this comparison and
                ' reaches the Return below.
                If MyPass = "3666" Then
                    mvarModoUsuario = MODO_USUARIO.TELSAREX
                    ' The new mode is saved through MySettings.Save before any control is touched.
                    MySettings.TipoUsuario = mvarModoUsuario
                    MySettings.Save()
                    Habilitar_Configuracion_PRO()

                Else Return
                End If

            ElseIf (mvarModoUsuario = MODO_USUARIO.TELSAREX) Or (mvarModoUsuario = MODO_USUARIO.TELLELIO) Then 'Pasar a modo opciones usuario normal 
                mvarModoUsuario = MODO_USUARIO.BASICO
                MySettings.TipoUsuario = mvarModoUsuario
                MySettings.Save()

                f05Telemandos.btnTelemandoBorrarMemoriaDispositivo.Visible = False
                f05Telemandos.btnTelemandoCrearRespaldo.Visible = False
                f05Configuracion.Visible = False
                f05Ritmos.tabRitmosLog.TabVisible = False  'Ocultar LOG
                f05Ritmos.pnlRitmosPRO.Visible = False

                ' The layout is only rearranged while the configuration button is visible, so
                ' switching to basic a second time does not move the port panel again. The port
                ' panel takes the button's slot, which Habilitar_Configuracion_PRO reverses by
                ' placing the panel back below the button.
                If btnConfiguracion.Visible Then

                    'Cambios fondo panel
                    pnlPuerto.Top = btnConfiguracion.Top
                    pnlPuerto.BringToFront()
                    btnConfiguracion.Visible = False
                    ' The background panel ends one pixel below the port panel. For example, a
                    ' port panel at Top 40 with Height 60 gives a background height of 101.
                    pnlFondoBotonesMain.Height = (pnlPuerto.Top + pnlPuerto.Height) + 1
                    PosicionarPanelBluetoothMain()
                End If


                f05Ritmos.txtPowerPWM.Visible = False
                f05Ritmos.Label18.Visible = False
                f05Telemandos.btnTeleTestOpticoConfig.Visible = False  'Ocultar configurar TestOptico
                f05Telemandos.btnTeleTestOpticoPorcentaje.Visible = False
                f05Telemandos.lblTelePWMtest.Visible = False
                f05Telemandos.nudTelePWMtest.Visible = False
                f05Telemandos.btnTelemandoTempoVerboso.Visible = False
                f05Telemandos.btnPruebaRitmos.Visible = False 'Ocultar Prueba Ritmos

                f05Ritmos.Label24.Visible = False
                f05Ritmos.nudRitmoCeroActivado.Visible = False

                Dim ListaEliminarRitmos As New List(Of String)
                ListaEliminarRitmos.Add(mvarCadenaTraduccion(265))
                ListaEliminarRitmos.Add(mvarCadenaTraduccion(266))
                ListaEliminarRitmos.Add(mvarCadenaTraduccion(267))
                ListaEliminarRitmos.Add(mvarCadenaTraduccion(268))
                ListaEliminarRitmos.Add(mvarCadenaTraduccion(269))

                ' If the grid has no cTdest column, this access fails; the inner Try keeps that
                ' failure from aborting the rest of the mode switch.
                Try
                    f05Ritmos.dgvRitmos.Columns("cTdest").Visible = False
                Catch ex As Exception
                    'errores
                End Try

            End If

            'F05Telemandos
            f05Telemandos.btnTelemandoBorrarMemoriaDispositivo.Visible = False
            f05Telemandos.btnTelemandoCrearRespaldo.Visible = False
            f05Telemandos.btnTelemandoRecuperarRespaldo.Visible = False 'MODO USUARIO

            ' The Bluetooth checkbox is also shown when the paInt setting holds the literal xyz,
            ' whatever the mode.
            If MySettings.paInt = "xyz" Then chkMainBluetooth.Visible = True

            ' Runs after either branch, so the MAC column follows the mode that was just set.
            ActualizarColumnasGridBluetooth()

        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the cMAC column only in MODO_USUARIO.TELSAREX. TELLELIO gets the same hidden column as
    ''' basic mode. Any failure, such as a missing column, is swallowed.
    ''' </summary>
    Private Sub ActualizarColumnasGridBluetooth()
        Try
            If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                dgvDispBT.Columns("cMAC").Visible = True
            Else
                dgvDispBT.Columns("cMAC").Visible = False
            End If

        Catch ex As Exception
            'error
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the basic-mode branch of the logo handler: it shows the controls that branch hides
    ''' and moves the port panel back below the configuration button. A failure partway through is
    ''' reported through MsgBoxOni, and the controls already changed keep their new state.
    ''' </summary>
    Private Sub Habilitar_Configuracion_PRO()

        Try
            chkMainBluetooth.Visible = True
            btnConfiguracion.Visible = True

            'Cambios fondo panel
            pnlPuerto.Top = btnConfiguracion.Top + btnConfiguracion.Height + 1
            ' Example: with the button at Top 10 and Height 30, the port panel moves to 41; with a
            ' panel height of 60, the background becomes 102.
            pnlFondoBotonesMain.Height = (pnlPuerto.Top + pnlPuerto.Height) + 1
            PosicionarPanelBluetoothMain()

            f05Telemandos.btnTelemandoBorrarMemoriaDispositivo.Visible = True
            f05Telemandos.btnTelemandoCrearRespaldo.Visible = True
            f05Configuracion.Visible = True
            btnConfiguracion.Visible = True
            f05Ritmos.tabRitmosLog.TabVisible = True 'Mostra LOG
            f05Ritmos.pnlRitmosPRO.Visible = True

            f05Ritmos.txtPowerPWM.Visible = True  'MODO PRO
            f05Ritmos.Label18.Visible = True
            f05Telemandos.btnTeleTestOpticoConfig.Visible = True
            f05Telemandos.btnTeleTestOpticoPorcentaje.Visible = True
            f05Telemandos.lblTelePWMtest.Visible = True
            f05Telemandos.nudTelePWMtest.Visible = True
            f05Telemandos.btnTelemandoTempoVerboso.Visible = True

            f05Ritmos.Label24.Visible = True
            f05Ritmos.nudRitmoCeroActivado.Visible = True

            Try
                f05Ritmos.dgvRitmos.Columns("cTdest").Visible = True
            Catch ex As Exception
                'error
            End Try

        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Saves every tab's settings to a file after RevisionPreviaDeDatos has passed, so invalid data
    ''' never opens a dialog. The extension is the reply frame header with each # removed, in lower
    ''' case.
    ''' </summary>
    Private Sub BtnGuardarFichero_Click(sender As Object, e As EventArgs) Handles btnEscribirFichero.Click

        Try

            Dim DatosTxt As String = ""

            If Not RevisionPreviaDeDatos(True, CTE_TAB.TODOS) Then Exit Sub

            Dim saveFileDialog1 As New SaveFileDialog()
            Dim RutaFichero As String = ""

            ' For a header such as #ABC#, the extension is abc and the filter reads abc files
            ' (*.abc)|*.abc.
            Dim ExtensionFichero As String = LCase(mvarCabeceraTramaRespuesta.Replace("#", ""))
            saveFileDialog1.Filter = ExtensionFichero & " files (*." & ExtensionFichero & ")|*." & ExtensionFichero

            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                RutaFichero = saveFileDialog1.FileName()

                ' An empty path returned here cancels the save without a message.
                RutaFichero = ModComun.RevisarExtensiones_AlGuardar_Ficheros(RutaFichero, "." & ExtensionFichero)
                If RutaFichero = "" Then Exit Sub

                ' The device type is then put first as its own line, ending in the TIPO_BALIZA@#@
                ' marker. ImportarFichero splits on that exact marker plus CRLF, so the two
                ' methods must use the same text.
                DatosTxt = RecopiarDatos_TodasTabs()  'Recopilar todos los datos

                'AÑADIMOS DATOS TIPO_BALIZA AL INICIO DEL FICHERO PARA SABER SI SE PUEDE IMPORTAR
                DatosTxt = mvarTipoBaliza & "TIPO_BALIZA@#@" & vbCrLf & DatosTxt

                Cursor = Cursors.Default
                ' The header alone makes DatosTxt non-empty, so this test passes even when no tab
                ' produced any text.
                If DatosTxt <> "" Then
                    ' Passing False for append makes WriteAllText replace an existing file instead
                    ' of adding to it.
                    My.Computer.FileSystem.WriteAllText(RutaFichero, DatosTxt, False)
                    MsgBoxOni(mvarCadenaTraduccion(414), vbInformation, vbOKCancel, "", Nothing)   'Guardado con éxito
                End If
            End If

        Catch ex As Exception
            ' The exception text is appended to the translated save-error message.
            MsgBoxOni(mvarCadenaTraduccion(415) & ex.Message, vbCritical, vbOKCancel, "", Nothing)   'Error al Guardar
        End Try

    End Sub

    ''' <summary>
    ''' Builds the file body. RecopilarDatosForm_FILE is called once per section with a section name
    ''' and the string meant to receive that section's text. The results are then joined in a fixed
    ''' order, which becomes the section order in the saved file.
    ''' </summary>
    Private Function RecopiarDatos_TodasTabs() As String
        Try

            'Recopilar datos en TAB1 'COMUNICACION
            Dim DatosTxt_TAB1_COMUNICACION As String = ""
            Dim DatosTxt_TAB1_FOTOCELULA As String = ""
            Dim DatosTxt_TAB1_BLUETOOTH As String = ""
            Dim DatosTxt_TAB2_GPS As String = ""
            Dim DatosTxt_TAB2_ESTGPS As String = ""
            Dim DatosTxt_TAB5_FREQ As String = ""
            Dim DatosTxt_TAB6_POWER1 As String = ""
            Dim DatosTxt_TAB6_POWER2 As String = ""
            Dim DatosTxt_TAB6_POWER3 As String = ""
            Dim DatosTxt_TAB7_LOG As String = ""
            Dim DatosTxt_TAB7_NOMBRE_BALIZA As String = ""
            Dim DatosTxt_TAB8_TELEMADOS As String = ""
            Dim DatosTxt_TAB9_DEPURACION1 As String = ""
            Dim DatosTxt_TAB9_DEPURACION2 As String = ""

            RecopilarDatosForm_FILE("Comunicacion", DatosTxt_TAB1_COMUNICACION)
            RecopilarDatosForm_FILE("Fotocelula", DatosTxt_TAB1_FOTOCELULA)
            RecopilarDatosForm_FILE("GPS", DatosTxt_TAB2_GPS)
            RecopilarDatosForm_FILE("EstGPSp3", DatosTxt_TAB2_GPS)
            RecopilarDatosForm_FILE("Ritmos", DatosTxt_TAB5_FREQ)
            RecopilarDatosForm_FILE("Power1", DatosTxt_TAB6_POWER1)
            RecopilarDatosForm_FILE("Power2", DatosTxt_TAB6_POWER2)
            RecopilarDatosForm_FILE("Power3", DatosTxt_TAB6_POWER3)
            RecopilarDatosForm_FILE("NomBaliza", DatosTxt_TAB7_NOMBRE_BALIZA)

            Refresh()

            ' The sections appear in the file in the order they are joined here, not the order of
            ' the calls above.
            Return DatosTxt_TAB1_COMUNICACION & DatosTxt_TAB1_FOTOCELULA & DatosTxt_TAB2_GPS & DatosTxt_TAB5_FREQ & DatosTxt_TAB6_POWER1 & DatosTxt_TAB6_POWER2 & DatosTxt_TAB6_POWER3 & DatosTxt_TAB7_NOMBRE_BALIZA & DatosTxt_TAB1_BLUETOOTH & DatosTxt_TAB2_ESTGPS & DatosTxt_TAB7_LOG & DatosTxt_TAB8_TELEMADOS & DatosTxt_TAB9_DEPURACION1 & DatosTxt_TAB9_DEPURACION2

        Catch ex As Exception
            ' Any failure while collecting is passed to the caller instead of returning partial data.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns every control nested under the given one, at any depth, but not the starting control
    ''' itself. The descendants of each child come before the direct children. A control with no
    ''' children gives an empty sequence.
    ''' </summary>
    Public Function GetAll(ByVal control As Control) As IEnumerable(Of Control)
        Dim controls = control.Controls.Cast(Of Control)()
        Return controls.SelectMany(Function(ctrl) GetAll(ctrl)).Concat(controls)
    End Function

    ''' <summary>
    ''' Opens a dialog filtered to the same header-based extension used when saving, with an All
    ''' files fallback, and passes the chosen path to ImportarFichero.
    ''' </summary>
    Private Sub BtnAbrirFichero_Click(sender As Object, e As EventArgs) Handles btnLeerFichero.Click

        Try
            Dim openFileDialog1 As New OpenFileDialog()
            Dim RutaFichero As String = ""

            'Lanzamos ventana de seleccción de fichero de ritmos
            Dim ExtensionFichero As String = LCase(mvarCabeceraTramaRespuesta.Replace("#", ""))
            openFileDialog1.InitialDirectory = "c:\\"
            openFileDialog1.Filter = ExtensionFichero & " files (*." & ExtensionFichero & ")|*." & ExtensionFichero & "|All files (*.*)|*.*"
            openFileDialog1.FilterIndex = 1
            ' RestoreDirectory sets the process's current directory back to its old value once the
            ' dialog closes.
            openFileDialog1.RestoreDirectory = True

            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                RutaFichero = openFileDialog1.FileName()

                ImportarFichero(RutaFichero)

            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Has the same signature as ImportarFichero, so that method can queue itself onto the UI
    ''' thread.
    ''' </summary>
    Public Delegate Sub Delegate_ImportarFichero(ByVal RutaFichero As String)
    ''' <summary>
    ''' Can be called from any thread. Off the UI thread it queues itself with BeginInvoke and
    ''' returns at once, so the caller sees neither the result nor any error. On the UI thread it
    ''' reads the file as UTF-8, handles the optional device-type header and fills the controls. A
    ''' path that does not exist is ignored with no message.
    ''' </summary>
    Public Sub ImportarFichero(ByVal RutaFichero As String)

        Try
            ' The panel's InvokeRequired tells whether this call is off the thread that owns the
            ' form's controls.
            If pnlContenedorFormularios.InvokeRequired Then
                Dim MyDelegate As New Delegate_ImportarFichero(AddressOf ImportarFichero)
                Me.BeginInvoke(MyDelegate, New Object() {RutaFichero})
            Else

                Try

                    If (IO.File.Exists(RutaFichero)) Then


                        'No Actualizar los combos ni ningun color del menu carg todo de golpe
                        mvarPermitirCambioDeColorControles = False
                        ' Both flags stay False while the controls are filled, so the whole file
                        ' loads in one pass without the per-control colour and user-edit handling.
                        mvarModificandoUsuario = False

                        Dim Contenido As String = IO.File.ReadAllText(RutaFichero, System.Text.Encoding.UTF8)

                        '-------------------------------------------------------------------------------------------------------------------
                        'REVISAMOS SI ES DE UNA TESTO360 O MF08 PARA AVISAR DE QUE NO ES COMPATIBLE ..... (SE PERDERAN DATOS).....ETC

                        Dim arrContenidoTipoBaliza As String() = Strings.Split(Contenido, "TIPO_BALIZA@#@" & vbCrLf)
                        ' Split returns exactly two parts only when the marker appears once;
                        ' otherwise the whole text is used as the body and no type check is made.
                        ' Example: 3TIPO_BALIZA@#@ followed by CRLF and the body splits into 3 and
                        ' the body.
                        If arrContenidoTipoBaliza.Length = 2 Then
                            Dim TipoBaliza As String = arrContenidoTipoBaliza(0)

                            If IsNumeric(TipoBaliza) Then
                                ' When the file's type differs from the current device type, the
                                ' user is asked whether to go on; answering No restores both flags
                                ' before leaving.
                                If TipoBaliza <> mvarTipoBaliza Then

                                    If MsgBoxOni(mvarCadenaTraduccion(626) & " " & TipoBalizaToStr(TipoBaliza) & " " & mvarCadenaTraduccion(621), vbQuestion, vbYesNo, "", Nothing) = MsgBoxResult.No Then
                                        mvarPermitirCambioDeColorControles = True
                                        mvarModificandoUsuario = True
                                        Exit Sub
                                    End If
                                End If

                            End If

                            ' The header is removed whenever the split gave two parts, even if its
                            ' prefix was not numeric and no type check ran.
                            Contenido = arrContenidoTipoBaliza(1)


                        End If
                        '-------------------------------------------------------------------------------------------------------------------


                        'Si no contiene el layout maestro
                        If InStr(Contenido, "cmbConfProPanelesSolares") = 0 Then

                            ' Content that contains the name cmbConfProPanelesSolares is refused
                            ' with the format error. Anything else goes to Rellenar_Controles,
                            ' whose True or False result picks the success or the format message.
                            If Rellenar_Controles(Contenido, "") Then
                                MsgBoxOni(mvarCadenaTraduccion(416), vbInformation, vbOKCancel, "", Nothing)  'Archivo abierto con éxito
                            Else
                                MsgBoxOni(mvarCadenaTraduccion(569), vbExclamation, vbOKCancel, "", Nothing) 'Error al intentar importar el fichero, no contiene el formato adecuado
                            End If

                        Else
                            MsgBoxOni(mvarCadenaTraduccion(569), vbExclamation, vbOKCancel, "", Nothing) 'Error al intentar importar el fichero, no contiene el formato adecuado
                        End If

                    End If

                    'Volvemos a actualizar los combos ni ningun color del menu carg todo de golpe
                    mvarPermitirCambioDeColorControles = True
                    ' Both flags are set back to True after any completed import, and also when
                    ' the file did not exist.
                    mvarModificandoUsuario = True

                Catch ex As Exception
                    ' Set back here as well, so a failed import does not leave colour changes and
                    ' user edits switched off.
                    mvarPermitirCambioDeColorControles = True
                    mvarModificandoUsuario = True
                    MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
                End Try
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Turns a device-type value into a short label. A value that matches no case leaves the
    ''' Select, and the function then returns Nothing.
    ''' </summary>
    Private Function TipoBalizaToStr(ByVal TipoBalizaIn As Integer) As String
        Try
            Select Case TipoBalizaIn
                Case TIPO_BALIZA.MF08
                    Return "MF08"
                Case TIPO_BALIZA.MF07
                    Return "MF07"
                Case TIPO_BALIZA.TEXTO360
                    Return "B360"
                Case TIPO_BALIZA.MF09
                    Return "MF09"
            End Select
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Writes the configuration to the device only after a series of checks: a port name containing
    ''' COM, all three f05Configuracion combos selected, user confirmation, a passing
    ''' ProcesoIterativo_AjusteAlcance_FASES and RevisionPreviaDeDatos. Each rejection after the
    ''' first two stops the write timer, turns the buttons back on and resets the cursor.
    ''' </summary>
    Private Sub BtnEscribirBaliza_Click(sender As Object, e As EventArgs) Handles btnEscribirBaliza.Click
        Try
            ' InStr returns 0 when COM does not appear, for example when nothing is selected.
            If InStr(cmbListaPuertos.Text, "COM") = 0 Then
                MsgBoxOni(mvarCadenaTraduccion(417), vbExclamation, vbOKCancel, "", Nothing)  'Debe Seleccionar un puerto COM válido para poder conectar con la Baliza
                Exit Sub
            End If

            'Revision fin Configuracion
            If f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = -1 _
                Or f05Configuracion.cmbConfProDivergencia.SelectedIndex = -1 _
                Or f05Configuracion.cmbConfProColor.SelectedIndex = -1 Then

                ' Basic users and extended users get different messages for the same missing
                ' selection.
                If mvarModoUsuario = MODO_USUARIO.BASICO Then
                    MsgBoxOni(mvarCadenaTraduccion(418), vbInformation, vbOKCancel, "", Nothing)  'Debe de configurar los datos referentes a la baliza (Panel solares, divergencia, color)
                Else
                    MsgBoxOni(mvarCadenaTraduccion(419), vbInformation, vbOKCancel, "", Nothing)  'Debe de configurar los datos referentes a la baliza (Panel solares, divergencia, color)
                End If

                Exit Sub
            End If

            'Confirmacion reseteo total
            If MsgBoxOni(mvarCadenaTraduccion(420), vbQuestion, vbYesNo, "", Nothing) = MsgBoxResult.No Then
                ActivarBaliza_Escritura(False)  'Para el timer
                ModComun.HabilitarBotones(True)
                Cursor = Cursors.Default
                Exit Sub
            End If

            'REVISAR ACELERACIONES RITMOS CORRECTAMENTE
            If Not f05Ritmos.ProcesoIterativo_AjusteAlcance_FASES(False, True) Then

                ' A failed rhythm check turns the verify button red and opens the rhythms view, so
                ' the user lands on the problem.
                MsgBoxOni(mvarCadenaTraduccion(421), vbExclamation, vbOKCancel, "", Nothing)
                ActivarBaliza_Escritura(False)  'Para el timer
                ModComun.HabilitarBotones(True)
                Cursor = Cursors.Default
                f05Ritmos.btnRitmosVerificar.BackColor = Color.Red
                f05Ritmos.btnRitmosVerificar.Style.Border.Color = Color.Red
                btnRitmos_Click(btnRitmos, Nothing)   'Ir a ritmos sin parpadear el boton
                Exit Sub
            End If


            If Not RevisionPreviaDeDatos(False, CTE_TAB.TODOS) Then
                ActivarBaliza_Escritura(False)  'Para el timer
                ModComun.HabilitarBotones(True)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' The wait cursor, write timer and button lock are only engaged once every check has
            ' passed; the code below releases them after both success and failure.
            Cursor = Cursors.WaitCursor
            ActivarBaliza_Escritura(True)
            ModComun.HabilitarBotones(False)

            'SI TODO OK
            If EnviarConfiguracion_Baliza(SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, "") Then

                ' Adds 100 to the progress bar. A failed send shows no message here, because
                ' EnviarConfiguracion_Baliza reports its own communication errors.
                progBarMain.Value = progBarMain.Value + 100
                MsgBoxOni(mvarCadenaTraduccion(422), vbInformation, vbOKCancel, "", Nothing)  'Se ha configurado correctamente el equipo
            Else
                'Error   (No hay capturado error por que ya se ha capurado cuando se intenta la comunicación)
            End If

            ' This cleanup runs whether the send succeeded or not, and ends with the serial port
            ' disconnected.
            Controles_ForeColor_Black(False)
            ModComun.HabilitarBotones(True)
            ActivarBaliza_Escritura(False)  'Para el timer
            ModComunicaciones.DesconectarCom()
            Cursor = Cursors.Default

        Catch ex As Exception
            ' Any exception releases the same resources as the normal path, shows the
            ' configuration error and disconnects the port.
            Cursor = Cursors.Default
            ActivarBaliza_Escritura(False)
            ModComun.HabilitarBotones(True)
            MsgBoxOni(mvarCadenaTraduccion(423), vbCritical, vbOKCancel, "", Nothing)  'Error al intentar configurar el equipo
            ModComunicaciones.DesconectarCom()
        End Try
    End Sub


#End Region


End Class
