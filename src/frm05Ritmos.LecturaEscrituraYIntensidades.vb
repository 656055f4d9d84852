Imports Syncfusion.WinForms.Controls
Imports Syncfusion.WinForms.ListView

Partial Public Class frm05Ritmos
    Inherits Form

    Public Sub btnRitmosLeerRitmosPersonalesDeDispositivo_Click(sender As Object, e As EventArgs) Handles btnRitmosRitmosPersonalesLeerDeDispositivo.Click

        Dim EsRitmoPersonal As Boolean

        Try
            If dgvRitmosPersonalesEdicion.Rows.Count > 0 Then
                ' This renumbers the first column from 1 to 6. The edit grid needs at least six
                ' rows; otherwise the exception shows message 457 and the read is not started.
                For i = 0 To 5
                    dgvRitmosPersonalesEdicion(COL_IND, i).Value = i + 1
                Next
            End If

            EsRitmoPersonal = True

            Lectura_Ritmos_DesdeDispositivo_ConHilo(EsRitmoPersonal)

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(457), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    '//Proceso de descarga de ritmos
    Private Sub Escritura_Ritmos_EnDispositivo_ConHilo(Optional VersionIn As String = "")

        Try
            Hilo1 = New Threading.Thread(AddressOf Escritura_Ritmos_EnDispositivo_ConDelegado)
            Hilo1.Start(VersionIn)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Escritura_Ritmos_EnDispositivo_ConDelegado(VersionIn As String)

        Try
            ' The worker thread only posts the work back with BeginInvoke.
            ' Escritura_Ritmos_EnDispositivo therefore always runs on the UI thread, and Hilo1
            ' ends at once without waiting for the transfer.
            If Me.InvokeRequired Then
                Dim MiDelegado As New Delegate_Escritura_Ritmos_EnDispositivo(AddressOf Escritura_Ritmos_EnDispositivo)
                Me.BeginInvoke(MiDelegado, New Object() {VersionIn})
            Else
                Escritura_Ritmos_EnDispositivo(VersionIn)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Escritura_Ritmos_EnDispositivo(Optional VersionIn As String = "")

        Dim EsRitmoPersonal As Boolean
        Dim RutaArchivo As String

        Try
            EsRitmoPersonal = False
            RutaArchivo = ""

            '//Comprobacines de seguridad y petición de confirmación al usuario
            If VersionIn <> "" Then
                '//Estoy downloadando versión de ritmos base

                RutaArchivo = mvarRutaRitmosBase.Replace("VVV", VersionIn)

                ' A missing version file aborts before the confirmation and before any button is
                ' disabled, so this return needs no cleanup.
                If Not IO.File.Exists(RutaArchivo) Then
                    MsgBoxOni(mvarCadenaTraduccion(458), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Return
                End If

                '//Pido la confimación sobre la escritura
                If MsgBoxOni(mvarCadenaTraduccion(459), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Me) = MsgBoxResult.No Then Return

            Else
                '//Estoy downloandado ritmos personales
                EsRitmoPersonal = True

                RutaArchivo = mvarRutaRitmosPersonales

                '//Pido la confimación sobre la escritura
                If MsgBoxOni(mvarCadenaTraduccion(460), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Me) = MsgBoxResult.No Then Return

                '//Hago uan copia de los datos que tengo en pantalla
                Save_RitmosPersonales_FicheroRespaldo()

            End If

            '//Comando
            HabilitarBotones(False)

            '//Mostramos panel
            MostrarPanel_AvisoTablaRitmos(True, "")

            '//Cancelar
            btnCancelarDescargaRitmos.Visible = True

            '//Envio los comandos necesarios
            If EsRitmoPersonal Then

                ' The personal table is sent from the backup file path, which
                ' Save_RitmosPersonales_FicheroRespaldo has just rewritten from the screen.
                If frmMain.EnviarConfiguracion_Baliza(SUBCOMANDO_ESCRITURA.RITMOS_PERSONALES, RutaArchivo) Then
                    '//OK
                    MsgBoxOni(mvarCadenaTraduccion(461), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If

            Else

                ' Command 3 is sent only after command 4 succeeds. If either fails, message 462 is
                ' skipped and no other message is shown.
                If frmMain.EnviarConfiguracion_Baliza(SUBCOMANDO_ESCRITURA.VERSION_TABLA_RITMOS, RutaArchivo) Then
                    If frmMain.EnviarConfiguracion_Baliza(SUBCOMANDO_ESCRITURA.RITMOS, RutaArchivo) Then
                        '//OK
                        MsgBoxOni(mvarCadenaTraduccion(462), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Me)
                    End If
                End If
            End If

            '//Ocultamos el panel 
            MostrarPanel_AvisoTablaRitmos(False, "")

            '//Cursor default
            Me.Cursor = Cursors.Default
            Me.Refresh()

            '//Desconectar
            DesconectarCom()

            '//Habilito botones
            HabilitarBotones(True)

        Catch ex As Exception

            ' Message 464 shows only when Test_DESActivar_Test returns False; message 465 follows
            ' in every case.
            If Not frm05Telemandos.Test_DESActivar_Test() Then _
               MsgBoxOni(mvarCadenaTraduccion(464), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Me)

            '//Desconectar
            DesconectarCom()

            '//Habilito botones
            HabilitarBotones(True)

            '//Ocultamos el panel
            MostrarPanel_AvisoTablaRitmos(False, "")

            'Default
            Me.Cursor = Cursors.Default
            Me.Refresh()

            MsgBoxOni(mvarCadenaTraduccion(465), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

        End Try

    End Sub

    '//Proceso de actualización en lectura de ritmos
    Public Sub Lectura_Ritmos_DesdeDispositivo_ConHilo(EsRitmoPersonal As Boolean)

        Try
            Hilo1 = New Threading.Thread(AddressOf Lectura_Ritmos_DesdeDispositivo_ConDelegado)
            Hilo1.Start(EsRitmoPersonal)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Lectura_Ritmos_DesdeDispositivo_ConDelegado(EsRitmoPersonal As Boolean)

        Try
            ' This is the same hand-off as the write: the read always runs on the UI thread, and
            ' BeginInvoke returns before the read starts.
            If Me.InvokeRequired Then
                Dim MiDelegado As New Delegate_LecturaRitmosDesdeDispositivo(AddressOf Lectura_Ritmos_DesdeDispositivo)
                Me.BeginInvoke(MiDelegado, New Object() {EsRitmoPersonal})
            Else
                Lectura_Ritmos_DesdeDispositivo(EsRitmoPersonal)
            End If
        Catch ex As Exception
        End Try

    End Sub

    '//Leer tabla de ritmos de la baliza
    Public Sub Lectura_Ritmos_DesdeDispositivo(EsRitmoPersonal As Boolean)

        Dim TipoLecturaText As String
        Dim Resultado As Boolean

        Try

            '//Comando
            HabilitarBotones(False)

            '//Modif mayo 2018
            If EsRitmoPersonal Then
                TipoLecturaText = mvarCadenaTraduccion(340)
                ' The status is set to RITMOS_PERSONALES when the read starts. It becomes OK after
                ' the grid is filled, or ERROR_NO_OK on a failed or empty read.
                frmMain.mvarResultadoLecturaRitmosPersonales = ModConstantes.RESULTADO_LECTURA.RITMOS_PERSONALES
            Else
                TipoLecturaText = mvarCadenaTraduccion(339)
            End If

            '//Mostramos panel
            MostrarPanel_AvisoTablaRitmos(True, mvarCadenaTraduccion(341) & " " & TipoLecturaText)

            'Cursor
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()

            '//Cancelar
            btnCancelarDescargaRitmos.Visible = True

            Resultado = False

            ' The backup is written before the read replaces the grid, so the screen contents are
            ' kept if the read goes wrong.
            If EsRitmoPersonal Then
                '//Generar un fichero para casos de error en actualización
                Save_RitmosPersonales_FicheroRespaldo()

                '//Envio los comandos necesarios
                mvarTablaRitmos_LeidaDeDispositivo = ModConstantes.mvarCadenaCabeceraRitmos

                ' The buffer was seeded with the header before command 6. That is the same prefix
                ' MontarTexto_FicheroRitmosPersonales writes, so MiArray(1) below is the line
                ' after the header.
                Resultado = frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.RITMOS_PERSONALES, 1000, 10)

                Dim MiArray() As String
                Dim CamposPrimeraLinea() As String

                MiArray = Split(mvarTablaRitmos_LeidaDeDispositivo, vbCrLf)

                If MiArray.Length > 2 Then
                    CamposPrimeraLinea = Split(MiArray(1), vbTab)

                    ' A first field of 65535 marks the read as invalid, so the method ends at the
                    ' early return with ERROR_NO_OK. The comparison converts the field to a
                    ' number, so a non-numeric field throws and lands in the Catch.
                    If CamposPrimeraLinea.Length > 1 Then
                        '//Ritmo anómalo sin valider significativa
                        If CamposPrimeraLinea(0) = 65535 Then
                            MsgBoxOni(mvarCadenaTraduccion(466), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                            Resultado = False
                        End If
                    End If
                End If
            Else
                '//Envio los comandos necesarios 
                mvarTablaRitmos_LeidaDeDispositivo = ""

                ' Command 8 is sent first, and its reply becomes the first line of the table. The
                ' exact reply "255" followed by CRLF stops the read with message 467.
                If frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.VERSION_TABLA_RITMOS, 3000, 10) Then
                    If mvarTablaRitmos_LeidaDeDispositivo <> ("255" & vbCrLf) Then
                        '//En el caso de leer todos los gtm no cambio la cabecera
                        mvarTablaRitmos_LeidaDeDispositivo = mvarTablaRitmos_LeidaDeDispositivo & mvarCadenaCabeceraRitmos
                        Resultado = frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.RITMOS, 1000, 10)
                    Else
                        MsgBoxOni(mvarCadenaTraduccion(467), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                        Resultado = False
                    End If
                Else
                    MsgBoxOni(mvarCadenaTraduccion(468), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If

            '//Cursor
            Me.Cursor = Cursors.Default
            Me.Refresh()

            '//Ocultamos panel pulsaciones
            MostrarPanel_AvisoTablaRitmos(False, "")

            ' Every failed read ends here, base reads included, and sets the personal-read result
            ' to ERROR_NO_OK.
            If Not Resultado Then
                '//Desconectamos
                DesconectarCom()
                '//Habilito botones
                HabilitarBotones(True)

                frmMain.mvarResultadoLecturaRitmosPersonales = ModConstantes.RESULTADO_LECTURA.ERROR_NO_OK

                Return
            End If

            '//Cargo los ritmos en pantalla para su edición
            Select Case mvarTablaRitmos_LeidaDeDispositivo
                ' An empty table is reported with message 481 and counts as a failed read.
                Case Is <> ""

                    If EsRitmoPersonal Then
                        '//Relleno los ritmos en pantalla
                        If Not RellenarGrid_Ritmos_ConRevision(EsRitmoPersonal, mvarTablaRitmos_LeidaDeDispositivo, True) Then
                            MsgBoxOni(mvarCadenaTraduccion(469), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                        End If

                        '//Modif mayo 2018
                        frmMain.mvarResultadoLecturaRitmosPersonales = ModConstantes.RESULTADO_LECTURA.OK

                        '//Si tengo visible la zona de edición de ritmos los relleno con lo que tengo me acabo de descargar
                        If pnlRitmosEdicion.Visible Then
                            '//Primero pasamos todo el visualizador a la zona de ediciones
                            ActualizarRitmosPersonales_VisualToEdicion()
                        End If
                    Else
                        '//Ritmos base

                        '//Toca grabar los ritmos en un fichero
                        Dim MiArray() As String = Split(mvarTablaRitmos_LeidaDeDispositivo, vbCrLf)

                        '//Miro la versión de ritmos base de los datos que estoy cargando. 
                        '//Debe ser un PIC y tener el formato aaa
                        Dim VersionRitmos As String = MiArray(0)
                        ' The key must match the keys of lstVersiones exactly: text 260, a space,
                        ' then the version padded on the left to 4 characters. Example: "12"
                        ' becomes text 260 & " " & "  12". A version longer than 4 characters is
                        ' not padded.
                        Dim VersionRitmosConFormato As String = ""

                        '//Se compruba que sea númerico
                        If IsNumeric(VersionRitmos) Then

                            '//Comprobaciones
                            VersionRitmosConFormato = mvarCadenaTraduccion(260) & " " & VersionRitmos.ToString.PadLeft(4, " ")

                            ' The read table is saved when its version is above
                            ' mvarMaxVersionRitmos or has no entry in lstVersiones, and an
                            ' existing file with that name is overwritten. A known version equal
                            ' to the maximum is neither saved nor warned about.
                            If CDbl(VersionRitmos) > mvarMaxVersionRitmos Or Not lstVersiones.ContainsKey(VersionRitmosConFormato) Then
                                '//Tengo que grabar el archivo

                                If CDbl(VersionRitmos) > mvarMaxVersionRitmos Then
                                    MsgBoxOni(mvarCadenaTraduccion(470) & VersionRitmos & mvarCadenaTraduccion(471) & mvarMaxVersionRitmos & vbCrLf & vbCrLf & mvarCadenaTraduccion(472) _
                                              , MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Me)
                                Else
                                    MsgBoxOni(mvarCadenaTraduccion(470) & VersionRitmos & mvarCadenaTraduccion(474) & vbCrLf & vbCrLf & mvarCadenaTraduccion(475) _
                                                 , MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Me)
                                End If

                                Dim RutaFichRitmos As String = mvarRutaRitmosBase.Replace("VVV", VersionRitmos)

                                '//Guardo 
                                My.Computer.FileSystem.WriteAllText(RutaFichRitmos, mvarTablaRitmos_LeidaDeDispositivo, False)

                                If IO.File.Exists(RutaFichRitmos) Then
                                    '//Actualizo el combo de versiones
                                    RecargarCombo_VersionesTablasRitmos_Disponibles()
                                    MsgBoxOni(mvarCadenaTraduccion(476), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                Else
                                    MsgBoxOni(mvarCadenaTraduccion(477), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                                End If

                            ElseIf CDbl(VersionRitmos) < mvarMaxVersionRitmos Then
                                '/Aviso 
                                MsgBoxOni(mvarCadenaTraduccion(470) & VersionRitmos & mvarCadenaTraduccion(479) & mvarMaxVersionRitmos _
                                              , MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                            End If

                            ' Only a version found in lstVersiones is put on screen; otherwise the
                            ' grids keep their previous contents.
                            If lstVersiones.ContainsKey(VersionRitmosConFormato) Then
                                '//La versión existe
                                cmbRitmoVersionTabla.Text = VersionRitmosConFormato

                                '//Cargo los niveles de ritmos base en la tabla de ritmos base
                                If cmbRitmoVersionTabla.Text <> "" Then
                                    ' VersionRitmos is replaced by the value stored under the key,
                                    ' and that value is what RellenarGridRitmos_ConFormateo
                                    ' receives.
                                    VersionRitmos = lstVersiones.Item(cmbRitmoVersionTabla.Text)
                                End If

                                '//Relleno la tabla que tengo en pantalla
                                RellenarGridRitmos_ConFormateo(VersionRitmos, mvarRutaRitmosPersonales)

                                '//Relleno los ritmos en pantalla
                                If Not RellenarGrid_Ritmos_ConRevision(EsRitmoPersonal, mvarTablaRitmos_LeidaDeDispositivo, True) Then
                                    MsgBoxOni(mvarCadenaTraduccion(480), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                                End If
                            End If
                        End If
                    End If
                Case Else
                    MsgBoxOni(mvarCadenaTraduccion(481), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)

                    frmMain.mvarResultadoLecturaRitmosPersonales = ModConstantes.RESULTADO_LECTURA.ERROR_NO_OK
            End Select

            '//Cierro el puerto
            DesconectarCom()

            '//Habilita botones
            HabilitarBotones(True)

            btnCancelarDescargaRitmos.Visible = False

        Catch ex As Exception

            btnCancelarDescargaRitmos.Visible = False

            If EsRitmoPersonal Then
                frmMain.mvarResultadoLecturaRitmosPersonales = ModConstantes.RESULTADO_LECTURA.ERROR_NO_OK
            End If

            '//Desconectamos
            DesconectarCom()
            '//Habilito botones
            HabilitarBotones(True)

            '//Ocultamos panel pulsaciones
            MostrarPanel_AvisoTablaRitmos(False, "")

            'Cursor
            Me.Cursor = Cursors.Default
            Me.Refresh()

        End Try

    End Sub

    '//Guardar fichero de ritmos personales
    Private Sub BtnRitmosGuardarTablaRitmosPersonales_Click(sender As Object, e As EventArgs) Handles btnRitmosRitmosPersonalesGuardarEnFichero.Click
        Dim Texto As String
        Dim RutaFichero As String
        Dim LibroDialog As SaveFileDialog

        Try
            LibroDialog = New SaveFileDialog()
            LibroDialog.Filter = "rtm files (*.rtm)|*.rtm|all files (*.*)|*.*"

            '//Caja de dialogo
            If LibroDialog.ShowDialog() = DialogResult.OK Then
                '//Sacar fichero con los niveles de ritmos personalizados

                '//Miramos la ruta 
                RutaFichero = LibroDialog.FileName

                '//Escribe en el visual
                mvarModificacionEnRitmosPersonales_AvisoAlUsuario = False
                ' The file text is built from dgvRitmos, so the edit grid has to be copied into it
                ' first.
                ActualizarRitmosPersonales_EdicionToVisual()

                '//Sacarlo a una fichero
                Texto = MontarTexto_FicheroRitmosPersonales()

                dgvRitmos.Refresh()
                dgvRitmos.CurrentCell = Nothing

                ' MontarTexto_FicheroRitmosPersonales returns "" on any exception. In that case
                ' neither file is written and the pending-change flag stays set. Otherwise the
                ' same text goes to the chosen file and to the backup path.
                If Texto <> "" Then

                    '//Ya no hay modificaciones pendientes
                    mvarModificacionEnRitmosPersonales = False

                    '//Grabo el archivo en el formato original
                    My.Computer.FileSystem.WriteAllText(RutaFichero, Texto, False)

                    '//Grabo el archivo respaldo de ritmos personales
                    My.Computer.FileSystem.WriteAllText(ModConstantes.mvarRutaRitmosPersonales, Texto, False)

                    '//Aviso
                    MsgBoxOni(mvarCadenaTraduccion(482), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(483), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' This copies the edit grid into dgvRitmos and writes it to mvarRutaRitmosPersonales. It is
    ''' called before every personal read and write, so the last screen contents survive them.
    ''' </summary>
    Public Sub Save_RitmosPersonales_FicheroRespaldo()
        Dim Texto As String

        Try
            '//Escribe en el visual
            ActualizarRitmosPersonales_EdicionToVisual()

            '//Sacarlo a una fichero
            Texto = MontarTexto_FicheroRitmosPersonales()

            dgvRitmos.Refresh()
            dgvRitmos.CurrentCell = Nothing

            ' The text is empty when building it failed, and equals the bare header only when
            ' dgvRitmos has no columns; then the backup is left as it was.
            If Texto <> "" AndAlso Texto <> mvarCadenaCabeceraRitmos Then

                '//Ya no hay modificaciones pendientes
                mvarModificacionEnRitmosPersonales = False

                '//Grabo el archivo respaldo
                My.Computer.FileSystem.WriteAllText(mvarRutaRitmosPersonales, Texto, False)
            End If
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(484), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    '//Monta tabla ritmos personales
    Private Function MontarTexto_FicheroRitmosPersonales() As String
        Dim MiCadena As String
        Dim i As Integer
        Dim j As Integer

        Try
            '//Montar cadena
            MiCadena = mvarCadenaCabeceraRitmos

            ' The loop always covers exactly six rows. dgvRitmos must have at least six, or the
            ' exception makes the function return "".
            For i = 0 To 5
                For j = 0 To dgvRitmos.Columns.Count - 1
                    MiCadena = MiCadena & dgvRitmos(j, i).Value & vbTab '//Tabulador
                    dgvRitmos(j, i).Style.ForeColor = COLOR_AZUL_TELSAREX
                    ' The edit grid may lack a cell that dgvRitmos has; recolouring it is then
                    ' skipped without stopping the text.
                    Try
                        dgvRitmosPersonalesEdicion(j, i).Style.ForeColor = COLOR_AZUL_TELSAREX
                    Catch ex As Exception
                    End Try
                Next
                ' This drops the row's trailing tab before the line break. Example: cells 1, 500,
                ' 500 give "1", tab, "500", tab, "500", then CRLF.
                If dgvRitmos.Columns.Count > 0 Then MiCadena = Mid(MiCadena, 1, MiCadena.Length - 1) & vbCrLf
            Next

            Return MiCadena
        Catch ex As Exception
            Return ""
        End Try

    End Function

    '//Devuelve la intensidad de un ioMax en función de Tipo panel, Color, Coef divergencia
    Public Function GetIoMaxBaliza(PanelIn As Integer, ColorIn As Integer, DivIn As Integer) As Integer
        ' The result is the intensity from field 7 of the first matching row. It is 0 when no row
        ' matches, and -1 when the table is missing or the lookup throws.
        Dim IoMax As Integer
        Dim LineaArrayStr() As String
        Dim TamPanelIn As String
        Dim ColorIn_str As String
        Dim HayPatron As Boolean

        Try

            '//Compruebo si queda algo en la tabla
            If IsNothing(mvarTablaIntensidadesBaliza) OrElse mvarTablaIntensidadesBaliza.Length = 0 Then
                ' The message is suppressed while mvarModoLecturaBaliza is set; -1 is returned
                ' either way.
                If Not mvarModoLecturaBaliza Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return -1
            End If

            '//Inicializo variables
            IoMax = 0
            ReDim LineaArrayStr(-1)

            TamPanelIn = GetNombrePanel(PanelIn)
            ' An undefined ColorIn gives Nothing, which VB compares equal only to an empty field.
            ColorIn_str = [Enum].GetName(GetType(COLOR_DESTELLADOR), ColorIn)

            HayPatron = False

            '//Filtro los que me interesan de la tabla todos los elementos de la tabla con la misma versión, tamaño panel y COLOR_DESTELLADOR
            For i = 1 To mvarTablaIntensidadesBaliza.Length - 1

                If mvarTablaIntensidadesBaliza(i) <> "" Then

                    ' Row 0 is skipped. Fields used: 0 colour name, 3 divergence, 5 panel name, 7
                    ' IoMax, 9 IoMin. A non-empty row with too few fields throws, and the whole
                    ' lookup returns -1.
                    LineaArrayStr = Split(mvarTablaIntensidadesBaliza(i), vbTab)

                    '//Filtros para encontrar la línea buscada
                    If LineaArrayStr(COLS_TABLA_INTENSIDADES.TAM_PANEL) = TamPanelIn _
                     And LineaArrayStr(COLS_TABLA_INTENSIDADES.COLOR) = ColorIn_str _
                     And CorreccionDecimal(LineaArrayStr(COLS_TABLA_INTENSIDADES.DIV_PROGRAMA)) = CorreccionDecimal(DivIn) Then

                        '//Intensidad
                        IoMax = CorreccionDecimal(LineaArrayStr(COLS_TABLA_INTENSIDADES.I_MAX))

                        HayPatron = True

                        Exit For

                    End If

                End If

            Next

            '//Cargo los log
            AddLogRitmos(vbCrLf & vbCrLf & " *** Datos básicos ***" & vbCrLf & vbCrLf, Color.DarkBlue)
            AddLogRitmos("Tamaño panel: " & TamPanelIn & vbCrLf, Color.Blue)
            AddLogRitmos("Divergencia: " & DivIn & vbCrLf, Color.Blue)
            AddLogRitmos("Color: " & ColorIn_str & vbCrLf, Color.Blue)

            If Not HayPatron Then
                AddLogRitmos("COMBINACIÓN NO ENCONTRADA EN TABLA" & vbCrLf & vbCrLf, Color.Red)
                ' mvarMostrarMsgBox only controls the message; the miss is always logged.
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(485), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If

            '//Devuelvo la intensidad
            Return IoMax

        Catch ex As Exception
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return -1
        End Try

    End Function

    '//Devuelve la intensidad de un ioMin en función de Tipo panel, Color, Coef divergencia
    Public Function GetIoMinBaliza(PanelIn As Integer, ColorIn As Integer, DivIn As Integer) As Integer

        ' This is the same lookup as GetIoMaxBaliza, but it reads field 9 and logs the basic data
        ' only on a miss.
        Dim IoMin As Integer
        Dim LineaArrayStr() As String
        Dim TamPanelIn As String
        Dim ColorIn_str As String

        Dim HayPatron As Boolean

        Try

            '//Compruebo si queda algo en la tabla
            If IsNothing(mvarTablaIntensidadesBaliza) OrElse mvarTablaIntensidadesBaliza.Length = 0 Then
                If Not mvarModoLecturaBaliza Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return -1
            End If

            '//Inicializo variables
            IoMin = 0
            ' An empty array stays in place when the table has only row 0, and the function then
            ' returns 0 as a miss.
            ReDim LineaArrayStr(-1)

            TamPanelIn = GetNombrePanel(PanelIn)
            ColorIn_str = [Enum].GetName(GetType(COLOR_DESTELLADOR), ColorIn)

            HayPatron = False

            '//Filtro los que me interesan de la tabla todos los elementos de la tabla con la misma versión, tamaño panel y COLOR_DESTELLADOR
            For i = 1 To mvarTablaIntensidadesBaliza.Length - 1

                If mvarTablaIntensidadesBaliza(i) <> "" Then

                    LineaArrayStr = Split(mvarTablaIntensidadesBaliza(i), vbTab)

                    '//Filtros para encontrar la línea buscada
                    If LineaArrayStr(COLS_TABLA_INTENSIDADES.TAM_PANEL) = TamPanelIn _
                     And LineaArrayStr(COLS_TABLA_INTENSIDADES.COLOR) = ColorIn_str _
                     And CorreccionDecimal(LineaArrayStr(COLS_TABLA_INTENSIDADES.DIV_PROGRAMA)) = CorreccionDecimal(DivIn) Then

                        '//Intensidad
                        IoMin = CorreccionDecimal(LineaArrayStr(COLS_TABLA_INTENSIDADES.I_MIN))

                        HayPatron = True

                        Exit For

                    End If

                End If

            Next

            If Not HayPatron Then
                '//Cargo los log
                AddLogRitmos(vbCrLf & vbCrLf & " *** Datos básicos ***" & vbCrLf & vbCrLf, Color.DarkBlue)
                AddLogRitmos("Tamaño panel: " & TamPanelIn & vbCrLf, Color.Blue)
                AddLogRitmos("Divergencia: " & DivIn & vbCrLf, Color.Blue)
                AddLogRitmos("Color: " & ColorIn_str & vbCrLf, Color.Blue)
                AddLogRitmos("COMBINACIÓN NO ENCONTRADA EN TABLA" & vbCrLf & vbCrLf, Color.Red)
                ' The miss is logged whether or not the message is shown.
                If mvarMostrarMsgBox Then
                    MsgBoxOni(mvarCadenaTraduccion(485), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If

            '//Devuelvo la intensidad
            Return IoMin
        Catch ex As Exception
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return -1
        End Try

    End Function

End Class
