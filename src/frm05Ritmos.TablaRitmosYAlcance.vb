Option Strict Off
Option Explicit On

Partial Public Class frm05Ritmos
    Inherits System.Windows.Forms.Form

    'Para controlar que compare cuando haya modificaciones I366'

    Private Sub FormatearTablaRitmos(Optional ByRef RowIndexIn As Integer = -1, Optional ByVal Habilitar As Boolean = False)

        Try
            'Actualizar los ritmos en la tabla  T215
            dgvRitmos.ReadOnly = True
            Me.Cursor = Cursors.WaitCursor

            ' With the default -1, every cell gets the normal column colours. With a row index,
            ' only that row is painted, either enabled or greyed. The column colour mapping is
            ' repeated in both branches, so any change must be made in both.
            If RowIndexIn = -1 Then
                For intColIdx = 0 To dgvRitmos.ColumnCount - 1
                    For intRowIdx = 0 To dgvRitmos.RowCount - 1
                        dgvRitmos(intColIdx, intRowIdx).Style.ForeColor = (COLOR_AZUL_TELSAREX)
                        dgvRitmos(intColIdx, intRowIdx).Style.SelectionForeColor = Color.White
                        dgvRitmos(intColIdx, intRowIdx).Style.SelectionBackColor = (COLOR_AZUL_TELSAREX)

                        'tema colores
                        Select Case dgvRitmos.Columns(intColIdx).Name
                            Case "cNombre"
                                dgvRitmos(intColIdx, intRowIdx).Style.BackColor = Color.FromArgb(183, 222, 232)

                            Case "cT"
                                dgvRitmos(intColIdx, intRowIdx).Style.BackColor = Color.FromArgb(183, 222, 232)

                            Case "cDuty"
                                dgvRitmos(intColIdx, intRowIdx).Style.BackColor = Color.FromArgb(253, 233, 217)

                            Case "cTdest"
                                dgvRitmos(intColIdx, intRowIdx).Style.BackColor = Color.FromArgb(253, 233, 217)

                            Case Else
                                ' Every column whose name starts with "cO" gets the grey
                                ' background.
                                If Mid(dgvRitmos.Columns(intColIdx).Name, 1, 2) = "cO" Then
                                    dgvRitmos(intColIdx, intRowIdx).Style.BackColor = Color.FromArgb(217, 217, 217)
                                Else
                                    dgvRitmos(intColIdx, intRowIdx).Style.BackColor = Color.FromArgb(255, 255, 255)
                                End If
                        End Select
                    Next
                Next
                dgvRitmos.Refresh()

            Else
                'Formatear filas segun estado Habilitado / Inhablitado
                Dim currentRow As New DataGridViewRow
                currentRow = dgvRitmos.Rows(RowIndexIn)
                If Habilitar = True Then
                    For intColIdx = 0 To dgvRitmos.ColumnCount - 1
                        currentRow.Cells(intColIdx).Style.ForeColor = (COLOR_AZUL_TELSAREX)
                        currentRow.Cells(intColIdx).Style.SelectionForeColor = Color.White
                        currentRow.Cells(intColIdx).Style.SelectionBackColor = (COLOR_AZUL_TELSAREX)

                        'tema colores
                        Select Case dgvRitmos.Columns(intColIdx).Name
                            Case "cNombre"
                                currentRow.Cells(intColIdx).Style.BackColor = Color.FromArgb(183, 222, 232)

                            Case "cT"
                                currentRow.Cells(intColIdx).Style.BackColor = Color.FromArgb(183, 222, 232)

                            Case "cDuty"
                                currentRow.Cells(intColIdx).Style.BackColor = Color.FromArgb(253, 233, 217)

                            Case "cTdest"
                                currentRow.Cells(intColIdx).Style.BackColor = Color.FromArgb(253, 233, 217)

                            Case Else
                                If Mid(dgvRitmos.Columns(intColIdx).Name, 1, 2) = "cO" Then
                                    currentRow.Cells(intColIdx).Style.BackColor = Color.FromArgb(217, 217, 217)
                                Else
                                    currentRow.Cells(intColIdx).Style.BackColor = Color.FromArgb(255, 255, 255)
                                End If
                        End Select
                    Next
                Else
                    For intColIdx = 0 To dgvRitmos.ColumnCount - 1
                        currentRow.Cells(intColIdx).Style.ForeColor = COLOR_INHABILITADO_TEXTO
                        currentRow.Cells(intColIdx).Style.BackColor = COLOR_INHABILITADO_FONDO
                        currentRow.Cells(intColIdx).Style.SelectionForeColor = COLOR_INHABILITADO_TEXTO
                        currentRow.Cells(intColIdx).Style.SelectionBackColor = COLOR_INHABILITADO_FONDO
                    Next
                End If
            End If
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)

        End Try
    End Sub

    Private Sub CmbRitmoVersionTabla_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRitmoVersionTabla.SelectedIndexChanged

        Try
            'Version 435
            If mvarModificacionEnRitmosPersonales Then Save_RitmosPersonales_FicheroRespaldo()
            RecargarTablaRitmos()

        Catch ex As Exception

        End Try
    End Sub

    Public Sub RecargarTablaRitmos()
        '24/01/2014------------------------------------------
        'I372 - SE ACTUALIZA EL NOMBRE DE LOS RITMOS
        Try
            Dim vlstVersiones_Contiene_Version_Actual As String = ""
            ' With no version selected, an empty version string is passed. A selected text missing
            ' from lstVersiones throws and is reported by the Catch.
            If cmbRitmoVersionTabla.Text <> "" Then
                vlstVersiones_Contiene_Version_Actual = lstVersiones(cmbRitmoVersionTabla.Text)
            End If

            RellenarGridRitmos_ConFormateo_ConHilo(vlstVersiones_Contiene_Version_Actual, mvarRutaRitmosPersonales)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub MostrarPanel_AvisoTablaRitmos(ByVal Activar As Boolean, Optional MensajeIn As String = "")
        'I374
        Try
            btnCancelarDescargaRitmos.Visible = False

            If Activar = True Then
                lblAvisoMensaje.Text = MensajeIn
                lblAvisoRecalcular.Visible = False
                progressBar.Visible = True
                progressBar.Value = 0

                progressBar.FontColor = COLOR_AZUL_TELSAREX
                pnlAvisoCargandoTabla.BackColor = COLOR_AZUL_TELSAREX

                pnlAvisoCargandoTabla.Left = (dgvRitmos.Width - pnlAvisoCargandoTabla.Width) / 2
                pnlAvisoCargandoTabla.Top = dgvRitmos.Top + (dgvRitmos.Height - pnlAvisoCargandoTabla.Height) / 2
                pnlAvisoCargandoTabla.Visible = True
                pnlAvisoCargandoTabla.BringToFront()
                pnlAvisoCargandoTabla.Refresh()
                dgvRitmos.Refresh()
                f05Ritmos.Refresh()


            Else
                ' The progress bar is reset to 0 after hiding, so the next notice starts from an
                ' empty bar.
                progressBar.Value = 100
                pnlAvisoCargandoTabla.Visible = False
                progressBar.Value = 0
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)

        End Try

    End Sub

    Public Sub MostrarPanel_AvisoTablaRitmos_VIOLETA(ByVal Activar As Boolean)
        Try
            btnCancelarDescargaRitmos.Visible = False

            If Activar = True Then
                progressBar.Visible = False
                pnlAvisoCargandoTabla.Left = (dgvRitmos.Width - pnlAvisoCargandoTabla.Width) / 2
                pnlAvisoCargandoTabla.Top = dgvRitmos.Top + (dgvRitmos.Height - pnlAvisoCargandoTabla.Height) / 2
                ' This variant shows only the recalculation text over the grid. Hiding it restores
                ' the blue colour and the progress bar used by the loading notice.
                pnlAvisoCargandoTabla.BackColor = COLOR_TELSAREX_NARANJA
                pnlAvisoCargandoTabla.Visible = True
                lblAvisoRecalcular.Visible = True
                lblAvisoRecalcular.Dock = DockStyle.Fill
                lblAvisoRecalcular.Text = mvarFraseAtencionRecalcularRitmo
                pnlAvisoCargandoTabla.BringToFront()
                pnlAvisoCargandoTabla.Refresh()
                dgvRitmos.Refresh()
                f05Ritmos.Refresh()
            Else
                progressBar.Visible = True
                lblAvisoRecalcular.Visible = False
                pnlAvisoCargandoTabla.BackColor = COLOR_AZUL_TELSAREX
                pnlAvisoCargandoTabla.Visible = False
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub btnRitmosMostrarTodosRitmos_Click(sender As Object, e As EventArgs) Handles btnRitmosMostrarTodosRitmos.Click
        Try
            '369'
            For ix = 0 To dgvRitmos.Rows.Count - 1
                FormatearTablaRitmos(ix, True)
            Next

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' TextChanged is handled as well as ValueChanged, so typed digits update the information panel
    ''' before the control commits its value.
    ''' </summary>
    Private Sub nudRitmoAlcanceMillas_ValueChanged(sender As Object, e As EventArgs) Handles nudRitmoAlcanceMillas.ValueChanged, nudRitmoAlcanceMillas.TextChanged

        'no generar cambios si se esta inicializando (en procesar()
        If IsNothing(f05Ritmos) Then Exit Sub

        Try
            'Meter el valor de los controles en el numericupDown del visual
            f05Informacion.txtInfoAlcanceMN.Text = (nudRitmoAlcanceMillas.Value & " MN")
            lblAuxMN.Text = ""

            If mvarModificacionUsuario = True Then Exit Sub
            ' Each converter writes the other control, which raises that control's ValueChanged.
            ' This flag makes the second handler return early instead of converting back and
            ' forth.
            mvarModificacionUsuario = True

            If IsNothing(vCandelasEfectivasMin) OrElse vCandelasEfectivasMin.Length = 0 Then
                If mvarModoLecturaBaliza = False Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' Zero bypasses the table in both directions: 0 miles always pairs with 0 cd.
            If nudRitmoAlcanceMillas.Value = 0 Then
                nudRitmoAlcanceCandelas.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            'Obtener la candela según el valor de millas y poner en check correspondiente
            Dim vMillas As Integer = nudRitmoAlcanceMillas.Value - 1
            nudRitmoAlcanceCandelas.Value = vCandelasEfectivasMin(vMillas)

            'Poner el check de verificaciones en Rojo
            Color_Boton_btnVerificar(CTE_COLOR_ROJO)

            '-----------
            mvarModificacionUsuario = False

        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)

        End Try
    End Sub

    Private Sub NudRitmoAlcanceCandelas_ValueChanged(sender As Object, e As EventArgs) Handles nudRitmoAlcanceCandelas.ValueChanged, nudRitmoAlcanceCandelas.TextChanged
        'no generar cambios si se esta inicializando (en procesar()

        If IsNothing(f05Ritmos) Then Exit Sub

        Try
            'Meter el valor de los controles en el numericupDown del visual
            f05Informacion.txtInfoAlcanceCd.Text = (nudRitmoAlcanceCandelas.Value & " Cd")


            If mvarModificacionUsuario = True Then Exit Sub
            mvarModificacionUsuario = True

            If IsNothing(vCandelasEfectivasMin) OrElse vCandelasEfectivasMin.Length = 0 Then
                If mvarModoLecturaBaliza = False Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                mvarModificacionUsuario = False
                Exit Sub
            End If

            If nudRitmoAlcanceCandelas.Value = 0 Then
                nudRitmoAlcanceMillas.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If
            'Obtenemos las millas en función de las candelas
            Dim vCandelas As Integer = nudRitmoAlcanceCandelas.Value

            For vIndice As Integer = 0 To vCandelasEfectivasMin.Length - 1
                ' Index i matches when Min(i) <= cd < Max(i), and the result is i + 1 miles. The
                ' loop does not exit early, so the last matching index wins. vCandelasEfectivasMax
                ' must be at least as long as vCandelasEfectivasMin. Candela values below Min(0)
                ' leave the miles unchanged.
                If vCandelasEfectivasMin(vIndice) <= vCandelas And vCandelas < vCandelasEfectivasMax(vIndice) Then
                    nudRitmoAlcanceMillas.Value = vIndice + 1
                End If
            Next

            ' Values at or above the last Max clamp to the top range. For example, with Min = (10,
            ' 20, 40) and Max = (20, 40, 80), 25 cd gives 2 miles and 100 cd gives 3 miles.
            If vCandelas >= vCandelasEfectivasMax(vCandelasEfectivasMax.Length - 1) Then
                nudRitmoAlcanceMillas.Value = vCandelasEfectivasMax.Length
            End If

            'Poner el check de verificaciones en Rojo
            Color_Boton_btnVerificar(CTE_COLOR_ROJO)

            mvarModificacionUsuario = False

        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)

        End Try

    End Sub

    Private Sub nudRitmoSeleccionado_ValueChanged(sender As Object, e As EventArgs) Handles nudRitmoSeleccionado.ValueChanged, nudRitmoSeleccionado.TextChanged
        Try

            If IsNothing(f05Ritmos) Then Exit Sub
            If nudRitmoSeleccionado.Value <= 0 Then Exit Sub

            ' nudRitmoSeleccionado is 1-based, so the selected rhythm sits at row Value - 1. Zero
            ' or negative values are ignored.
            If nudRitmoSeleccionado.Value - 1 < dgvRitmos.Rows.Count Then

                ActualizarInfoRitmos_Enf05Informacion()

                'dar valor al grid de parametros
                dgvRitmos.Rows(CInt(nudRitmoSeleccionado.Value - 1)).Selected = True
                dgvRitmos.CurrentCell = dgvRitmos.Rows(nudRitmoSeleccionado.Value - 1).Cells(COL_IND)

            Else
                If f05Ritmos.Visible Then
                    MsgBoxOni(mvarCadenaTraduccion(451) & " (" & nudRitmoSeleccionado.Value & ")", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Me)
                    ' Clamping to the last row raises ValueChanged again, and that second pass
                    ' performs the selection. When the form is hidden, an out-of-range value is
                    ' left as it is.
                    nudRitmoSeleccionado.Value = dgvRitmos.Rows.Count
                End If
            End If

            'Poner el check de verificaciones en Rojo
            Color_Boton_btnVerificar(CTE_COLOR_ROJO)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Public Sub ActualizarInfoRitmos_Enf05Informacion()

        Try

            ' Column 1 of the grid holds the rhythm name.
            f05Informacion.txtInfoRitmo.Text = nudRitmoSeleccionado.Value & " - " & dgvRitmos.Item(COL_NOMBRE, CInt(nudRitmoSeleccionado.Value - 1)).Value

            ' Rhythms 1 to 6 are the fixed ones and show translated text 337. Higher numbers come
            ' from the loaded table, so its version name is shown instead.
            If nudRitmoSeleccionado.Value > 6 Then
                f05Informacion.lblInfoVersionTablaRitmos.Text = "(" & cmbRitmoVersionTabla.Text & ")"
                f05Informacion.lblInfoVersionTablaRitmos.Visible = True
            Else
                f05Informacion.lblInfoVersionTablaRitmos.Text = mvarCadenaTraduccion(337)
                f05Informacion.lblInfoVersionTablaRitmos.Visible = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Function RellenarGrid_Ritmos_ConRevision(ByVal EsRitmoPersonal As Boolean, ByVal TextoIn As String, Optional ByVal ConRevisionRojo As Boolean = False) As Boolean
        '371'
        Try
            Dim vResultado As Boolean = True

            ' Commas are turned into dots in the whole text up front. Grid values get the same
            ' replacement before comparison, so decimal separators never count as a change.
            TextoIn = TextoIn.Replace(",", ".")
            Dim vTextoEnviado As String() = Split(TextoIn, vbCrLf) 'Separar los ritmos
            Dim vRitmosLeidos As Integer = 0 'Contador para saber cuántos ritmos se han guardado
            dgvRitmos.Cursor = Cursors.WaitCursor
            Me.Cursor = Cursors.WaitCursor
            dgvRitmos.Refresh()
            Me.Refresh()

            'Siempre se empieza a escribir en la fila 6 del grid (los 6 primeros no se pueden cambiar
            'Si es un ritmo personal se empieza por el valor 0
            Dim vFilaRitmos As Integer = 0
            Dim vFilaGrid As Integer = 0
            ' Standard tables fill from grid row 6 because the first six rhythms are fixed. Custom
            ' rhythms fill from row 0. vRitmosLeidos starts at the same offset, so it is both the
            ' target row and the expected id minus one.
            If EsRitmoPersonal = False Then vFilaGrid = 6


            'Pasamos el valor de fila a la variable de conteo de ritmos
            vRitmosLeidos = vFilaGrid

            'Sepasa el valor del grid con los ritmos por tabulador
            Dim vTextosLinea As String()
            Dim ctrlFila_NombreOn As String = ""
            ' Texts of more than 10 lines are loaded behind the auxiliary panel with the wait
            ' notice shown. The grid is hidden until the loop ends, so rows do not flicker while
            ' being filled.
            If vTextoEnviado.Length > 10 Then
                'Si la tabla tiene ritmos cargafo, pasamos los ritmos a un panel auxiliar, ya preparado para visualizario para evitar el parpadeo de los datos
                pnlAuxiliarTabla.Size = New Point(dgvRitmos.Size.Width, dgvRitmos.Size.Height)
                pnlAuxiliarTabla.Location = New Point(dgvRitmos.Location.X, dgvRitmos.Location.Y)
                pnlAuxiliarTabla.Anchor = -1
                pnlAuxiliarTabla.Visible = True
                dgvRitmos.Visible = False

                pnlAuxiliarTabla.Visible = True
                'Mostramos el panel con el cartel de aviso
                MostrarPanel_AvisoTablaRitmos(True, mvarCadenaTraduccion(571))

                If dgvRitmos.Rows.Count < 250 Then
                    'Añadimos enough filas para no tener queañadir más
                    dgvRitmos.Rows.Add(250)
                    Call FormatearTablaRitmos()
                End If
            End If
            For vFilaRitmos = 0 To vTextoEnviado.Length - 1

                '372 - MOSTRAR COMO OBSOLETOS LOS RITMOS QUE NO ESTEN EN LA TABLA
                'Comenzamos leer valores y los que no esten en el fichero de texto para ponerlos OBSOLTOS
                vTextosLinea = Split(vTextoEnviado(vFilaRitmos), vbTab) 'Separar las líneas con el caracter de tabulador
                ' A text line becomes a rhythm only if its first field is numeric and it splits
                ' into exactly 29 tab-separated fields. Headers, blank lines and the empty piece
                ' after a final CrLf are skipped and do not advance vRitmosLeidos, so grid rows
                ' stay contiguous.
                If IsNumeric(vTextosLinea(0)) And vTextosLinea.Length = 29 Then   'La primera columna de cada fila del texto leido tiene que ser un número (el identificador de ritmo, de tabla maby)
                    'comprobamos si es la primera vez que entra (EN LA NUEVA LINEA)
                    If dgvRitmos.RowCount = vRitmosLeidos Then
                        dgvRitmos.Rows.Add(1) 'Si la fila que se va a rellenar no está en la tabla, añadimos una
                    End If
                    dgvRitmos(COL_IND, vRitmosLeidos).Value = vRitmosLeidos + 1

                    'Actualizamos la barra de progreso de carga del archivo
                    f05Ritmos.AcualizarProgressBarRitmos(vFilaRitmos, vTextoEnviado.Length - 1)

                    'Recorremos las diferentes columnas de la tabla y actualizamos los datos de la versión
                    For ContColumnas = 1 To vTextosLinea.Count - 1
                        ' A failure in one cell is swallowed so that the remaining columns and
                        ' rows still load.
                        Try


                            ' Column 0 was just set to the grid position plus one, so a row
                            ' matches only when the file's id equals its position. For example,
                            ' the first standard line must carry id 7. On a mismatch the row
                            ' number is collected for the warning and the rest of that row is left
                            ' untouched.
                            If dgvRitmos(COL_IND, vRitmosLeidos).Value = vTextosLinea(0) Then

                                'estas hexas las estabamos metiendo mal
                                If IsNothing(dgvRitmos(ContColumnas, vRitmosLeidos).Value) OrElse Not (IsNumeric(dgvRitmos(ContColumnas, vRitmosLeidos).Value) And IsNumeric(vTextosLinea(ContColumnas))) _
                                    And dgvRitmos(ContColumnas, vRitmosLeidos).Value.ToString.Replace(",", ".") <> vTextosLinea(ContColumnas) Then
                                    'Si ha cambiado el valor del ritmo respecto del fichero de texto, cambiarlo en la tabla y poner el símbolo de que hay modificaciones
                                    If ConRevisionRojo Then
                                        dgvRitmos(ContColumnas, vRitmosLeidos).Style.ForeColor = Color.Red
                                    End If
                                    dgvRitmos(ContColumnas, vRitmosLeidos).Value = vTextosLinea(ContColumnas)
                                    ' Any overwritten cell makes the function return False. True
                                    ' means the file and grid already agreed. If the outer Catch
                                    ' runs, the function falls through and returns False as well.
                                    vResultado = False

                                    'Conversión a Decimal para comprobar los números
                                ElseIf IsNothing(dgvRitmos(ContColumnas, vRitmosLeidos).Value) OrElse (IsNumeric(dgvRitmos(ContColumnas, vRitmosLeidos).Value) And IsNumeric(vTextosLinea(ContColumnas)) _
                                    AndAlso (CDec(CorreccionDecimal(CStr(dgvRitmos(ContColumnas, vRitmosLeidos).Value))) <> CDec(CorreccionDecimal(vTextosLinea(ContColumnas))))) Then
                                    'Si ha cambiado el valor del ritmo respecto del fichero de texto, cambiarlo en la tabla y poner el símbolo de que hay modificaciones
                                    If ConRevisionRojo Then
                                        dgvRitmos(ContColumnas, vRitmosLeidos).Style.ForeColor = Color.Red
                                    End If
                                    dgvRitmos(ContColumnas, vRitmosLeidos).Value = vTextosLinea(ContColumnas)
                                    vResultado = False
                                Else
                                    dgvRitmos(ContColumnas, vRitmosLeidos).Style.ForeColor = COLOR_AZUL_TELSAREX
                                End If

                            Else
                                ctrlFila_NombreOn &= vRitmosLeidos + 1 & ", "
                                'Si el ritmo no lo encuentra, salir del bucle de columnas
                                Exit For
                            End If
                        Catch ex As Exception
                        End Try
                    Next

                    'N telecontroles crear legiones con mas 100 telecontroles la cantidad de lineas que se sube es mayor.
                    vRitmosLeidos += 1
                End If
            Next

            'Ocultamos el panel de aviso
            MostrarPanel_AvisoTablaRitmos(False, "")

            'Mostramos el grid ya con los ritmos descargados
            dgvRitmos.Visible = True
            pnlAuxiliarTabla.Visible = False

            If ctrlFila_NombreOn <> "" Then
                ' This drops the trailing ", " left by the row-number accumulation.
                ctrlFila_NombreOn = Mid(ctrlFila_NombreOn, 1, ctrlFila_NombreOn.Length - 2)
                MsgBoxOni(mvarCadenaTraduccion(452) & ctrlFila_NombreOn, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Me)
            End If
            dgvRitmos.Cursor = Cursors.Default
            Me.Cursor = Cursors.Default
            dgvRitmos.Refresh()
            Me.Refresh()
            'Focus
            Try
                ' Clearing the current cell can throw if the grid cannot leave the cell, so any
                ' error here is ignored.
                dgvRitmos.CurrentCell = Nothing
            Catch ex As Exception
            End Try

            Return vResultado

        Catch ex As Exception
            'Ocutamos el panel de aviso
            MostrarPanel_AvisoTablaRitmos(False, "")
            dgvRitmos.Visible = True
            pnlAuxiliarTabla.Visible = False
            dgvRitmos.BringToFront()
            dgvRitmos.Cursor = Cursors.Default
            Me.Cursor = Cursors.Default
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)

        End Try
    End Function

    Private Sub BtnEscribirTablaRitmosEnDispositivo_Click(sender As Object, e As EventArgs) Handles btnRitmosEscribirRitimosEnDispositivo.Click
        'version 412
        'integrar la operacion de escritura de la tabla de ritmos en el dispositivo -------------------------

        Try
            ' Writing requires a selected version, because the version number sent with the table
            ' comes from lstVersiones.
            If cmbRitmoVersionTabla.Text = "" Then

                MsgBoxOni(mvarCadenaTraduccion(453), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
            Else

                'ponemos el numero de orden 
                If dgvRitmos.Rows.Count > 0 Then
                    ' Column 0 is renumbered 1..n so the ids written match row positions, the same
                    ' rule the loader checks.
                    For i = 0 To dgvRitmos.Rows.Count - 1
                        dgvRitmos.Item(COL_IND, i).Value = i + 1
                    Next
                End If

                Dim ctrlNumero_Version As Integer = CInt(lstVersiones(cmbRitmoVersionTabla.Text))

                Call Escritura_Ritmos_EnDispositivo_ConHilo(CStr(ctrlNumero_Version))
            End If

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(454), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    Private Sub btnRitmosEscribirRitimosPersonalesEnDispositivo_Click(sender As Object, e As EventArgs) Handles btnRitmosRitimosPersonalesEscribirEnDispositivo.Click
        'ver 412
        'Para que el tunel lo escriba '
        'Para controlar el aviso de perdida de informacion para que no le vuelva a saltar cuando no hay modificacione '

        Try
            ' This is cleared before writing, so the data-loss warning does not appear again once
            ' the custom rhythms have been sent.
            mvarModificacionEnRitmosPersonales_AvisoAlUsuario = False

            'Poner correctamente el valor en las columnas de identificación
            If dgvRitmosPersonalesEdicion.Rows.Count > 0 Then
                ' Only the first six ids are renumbered. A non-empty grid with fewer than six rows
                ' throws, and the write is reported as failed.
                For i = 0 To 5
                    dgvRitmosPersonalesEdicion.Item(COL_IND, i).Value = i + 1
                Next
            End If

            'Actualizamos el grid con los valores que se vana a enviar al dispositivo
            ActualizarRitmosPersonales_EdicionToVisual()

            ' An empty version string selects the custom-rhythm write path instead of a table
            ' version.
            Escritura_Ritmos_EnDispositivo_ConHilo("")

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(455), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub btnRitmosLeerRitmosDeDispositivo_Click(sender As Object, e As EventArgs) Handles btnRitmosLeerRitmosDeDispositivo.Click

        '417 Integrar operacion de leer ritmos de dispositivo '
        Try
            'Inicializar la id de los ritmos a 0
            If dgvRitmosPersonalesEdicion.Rows.Count > 0 Then
                For i = 0 To dgvRitmosPersonalesEdicion.Rows.Count - 1
                    dgvRitmosPersonalesEdicion.Item(COL_IND, i).Value = i + 1
                Next
            End If

            Dim vAvisoDatosCorruptos As Boolean = False
            Call Lectura_Ritmos_DesdeDispositivo_ConHilo(vAvisoDatosCorruptos)

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(456), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

End Class
