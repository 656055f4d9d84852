' Event handlers and helpers for the rhythms form. A typed table version is checked against
' mvarMaxVersionRitmos and leads either to a fresh read from the device or to a stored version
' being picked in a combo. Paired check boxes and numeric fields stay in step, and key presses are
' filtered for decimal symbols. The personal-rhythm editor is a second grid laid over dgvRitmos.
' CellBeginEdit saves the edited cell and its old text in IndFila, IndCol and ValorPrevio, and
' CellEndEdit validates against those values and recomputes the derived columns.
' mvarModificacionEnRitmosPersonales_AvisoAlUsuario tells the close button whether to ask before
' discarding the panel.
Imports Syncfusion.Windows.Forms
Imports System.Runtime.InteropServices

Imports System.ComponentModel

Partial Public Class frm05Ritmos
    Inherits System.Windows.Forms.Form

#Region "Controles"
#End Region

#Region "VARIABLES A NIVEL DE FORMULARIO (LAS DECLARADAS EN EL INICIALIZAR() DEL .designer.vb) + MODULO"
#End Region


#Region "Variables"

#End Region

#Region "Métodos"
    ''' <summary>
    ''' Sorts the numeric version in the text box into three cases against mvarMaxVersionRitmos. If
    ''' it is higher, the rhythms are reread from the device. If it is lower, the matching stored
    ''' version is selected, and the device is read only when none is stored. If it is equal, the
    ''' stored version is reselected only when the combo shows another one.
    ''' </summary>
    Private Sub TxtRitmosVersionTabla_TextChanged(sender As Object, e As EventArgs) Handles txtRitmosVersionTabla.TextChanged
        Try
            ' Does nothing until f05Ritmos is set.
            If IsNothing(f05Ritmos) Then Exit Sub
            'Si el combo de la Versión de la Tabla de Ritmos coincide con el de mvarmaxTablaRitmos...
            If txtRitmosVersionTabla.Text = "" Or txtRitmosVersionTabla.Text = "0" Then Exit Sub
            If IsNumeric(txtRitmosVersionTabla.Text) Then
                Dim txtRitmosVT As Integer = CInt(txtRitmosVersionTabla.Text)

                If txtRitmosVT > mvarMaxVersionRitmos Then
                    ' The return value of MsgBoxOni is not checked, so the reread that follows
                    ' runs whichever button the user presses.
                    MsgBoxOni(mvarCadenaTraduccion(470) & txtRitmosVT & mvarCadenaTraduccion(509) & mvarMaxVersionRitmos & vbCrLf & vbCrLf _
                            & mvarCadenaTraduccion(510), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "smartcom360", Me)
                    ' Runs frmMain's own rhythms button handler as if it had been clicked, with no
                    ' event arguments, before the wait cursor is shown and the device is read.
                    frmMain.btnRitmos_Click(frmMain.btnRitmos, Nothing) ' Llama a la ventana madre.
                    frmMain.Cursor = Cursors.WaitCursor
                    Lectura_Ritmos_DesdeDispositivo_ConHilo(False)
                    frmMain.Cursor = Cursors.Default
                ElseIf txtRitmosVT < mvarMaxVersionRitmos Then
                    MsgBoxOni(mvarCadenaTraduccion(470) & txtRitmosVT & mvarCadenaTraduccion(512) & mvarMaxVersionRitmos & vbCrLf & vbCrLf _
                            & mvarCadenaTraduccion(513), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "smartcom360", Me)
                    frmMain.btnRitmos_Click(frmMain.btnRitmos, Nothing) ' Llama a la ventana madre.
                    frmMain.Cursor = Cursors.WaitCursor

                    ' The key must match the keys of lstVersiones exactly: the translated text
                    ' from entry 260, a space, then the version right-aligned to width 4 with
                    ' spaces. For version 7, the key is that text followed by a space and "   7".
                    Dim claveVersion As String = mvarCadenaTraduccion(260) & " " & CStr(txtRitmosVT).PadLeft(4, Space(1))
                    If lstVersiones.ContainsKey(claveVersion) Then
                        ' The position of the key in lstVersiones is used directly as the combo
                        ' index, so the combo items must be in the same order as the list.
                        Dim ind As Integer = lstVersiones.IndexOfKey(claveVersion)
                        ' Setting SelectedIndex raises the combo's SelectedIndexChanged event, so
                        ' any handler attached to it runs here.
                        cmbRitmoVersionTabla.SelectedIndex = ind

                    Else
                        ' The version is lower but not stored locally, so the code falls back to a
                        ' full read from the device, as in the higher-version case.
                        MsgBoxOni(mvarCadenaTraduccion(514) & vbCrLf & vbCrLf _
                             & mvarCadenaTraduccion(515), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                        frmMain.Cursor = Cursors.WaitCursor
                        Lectura_Ritmos_DesdeDispositivo_ConHilo(False)
                        frmMain.Cursor = Cursors.Default
                    End If
                    ' Resets the cursor on both inner paths, including the one where the device
                    ' read already reset it.
                    frmMain.Cursor = Cursors.Default
                ElseIf txtRitmosVT = mvarMaxVersionRitmos Then ' Si no estaba leído...
                    'NOP!
                    Dim claveVersion As String = mvarCadenaTraduccion(260) & " " & CStr(txtRitmosVT).PadLeft(4, Space(1))
                    ' Versions are equal, so the code acts only when the stored entry exists and
                    ' differs from the current selection. This avoids calling btnRitmos_Click and
                    ' reselecting on every keystroke.
                    If lstVersiones.ContainsKey(claveVersion) Then
                        Dim ind As Integer = lstVersiones.IndexOfKey(claveVersion)
                        If cmbRitmoVersionTabla.SelectedIndex <> ind Then
                            frmMain.btnRitmos_Click(frmMain.btnRitmos, Nothing)
                            frmMain.Cursor = Cursors.WaitCursor
                            cmbRitmoVersionTabla.SelectedIndex = ind
                            frmMain.Cursor = Cursors.Default
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception in the handler is shown to the user as a critical message instead of
            ' being raised.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' A click on the notice label hides the loading panel, but only while the label itself is
    ''' visible.
    ''' </summary>
    Private Sub lblAvisoRecalcular_Click(sender As Object, e As EventArgs) Handles lblAvisoRecalcular.Click
        If lblAvisoRecalcular.Visible = True Then
            pnlAvisoCargandoTabla.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' MyBase.OnKeyDown is not called, so the form's KeyDown event is not raised for keys that pass
    ''' through here. Errors are swallowed.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        Try
            If IsNothing(f05Ritmos) Then Exit Sub
            ' When the system decimal separator is a comma and the peak-hours field has focus, a
            ' keypad decimal or a period with no modifiers is dropped. A comma is queued instead.
            If nudRitmoHorasPico.Focused = True And (e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod) And mvarNumberDecimalSeparator = "," Then
                e.Handled = True
                e.SuppressKeyPress = True
                ' SendKeys.Send queues the comma to whichever control has focus, which is
                ' nudRitmoHorasPico at this point.
                SendKeys.Send(",")
            End If
            ' Ctrl+Alt+Shift+X only raises the mvarTeclaSalvacion flag. Nothing else happens here.
            If e.Alt = True And e.Control = True And e.Shift = True Then
                Select Case e.KeyCode
                    Case Keys.X
                        mvarTeclaSalvacion = True
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnCancelarDescargaRitmos_Click(sender As Object, e As EventArgs) Handles btnCancelarDescargaRitmos.Click
        ' Only sets the shared cancel flag. Nothing is stopped directly in this handler.
        mvarProcesoConexionCanceladoPorUsuario = True
    End Sub

    ''' <summary>
    ''' Unchecking resets the attenuation to 0. That fires the value handler below, which leaves the
    ''' box unchecked. Checking the box while the value is 0 leaves the value unchanged.
    ''' </summary>
    Private Sub ChkPowerAlBat_Atenuacion_CheckedChanged(sender As Object, e As EventArgs) Handles chkPowerAlBat_Atenuacion.CheckedChanged
        If chkPowerAlBat_Atenuacion.Checked = False Then
            nudPowerAlBat_Atenuacion.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Keeps the check box in step with the value: 0 unchecks it and anything else checks it. Both
    ''' ValueChanged and TextChanged lead here.
    ''' </summary>
    Private Sub NudPowerAlBat_Atenuacion_ValueChanged(sender As Object, e As EventArgs) Handles nudPowerAlBat_Atenuacion.ValueChanged, nudPowerAlBat_Atenuacion.TextChanged
        Try
            If nudPowerAlBat_Atenuacion.Value = 0 Then
                chkPowerAlBat_Atenuacion.Checked = False
            Else
                chkPowerAlBat_Atenuacion.Checked = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pairing as the battery attenuation, for the temperature attenuation field and its check
    ''' box.
    ''' </summary>
    Private Sub nudPowerAlTemp_Atenuacion_ValueChanged(sender As Object, e As EventArgs) Handles nudPowerAlTemp_Atenuacion.ValueChanged, nudPowerAlTemp_Atenuacion.TextChanged
        Try
            If nudPowerAlTemp_Atenuacion.Value = 0 Then
                chkPowerAlTemp_Atenuacion.Checked = False
            Else
                chkPowerAlTemp_Atenuacion.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unchecking resets the temperature attenuation to 0, which keeps the pair in step through the
    ''' handler above.
    ''' </summary>
    Private Sub ChkPowerAlTemp_Atenuacion_CheckedChanged(sender As Object, e As EventArgs) Handles chkPowerAlTemp_Atenuacion.CheckedChanged
        If chkPowerAlTemp_Atenuacion.Checked = False Then
            nudPowerAlTemp_Atenuacion.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Turns a step count into a whole percentage on f05Ritmos.progressBar. A Valor of 0 or less
    ''' leaves the bar as it is. Any exception is swallowed, including the overflow from CInt when
    ''' ValorMaximo is 0 and the quotient is infinite.
    ''' </summary>
    Public Sub AcualizarProgressBarRitmos(ByVal Valor As Integer, ValorMaximo As Integer)

        Try
            Dim NumEjecucion As Integer = Valor
            Dim ValorPorcentaje As Single = 0

            If NumEjecucion <= 0 Then
            Else
                If IsNumeric(NumEjecucion) Then
                    ' Example: 45 of 60 gives 4500 / 60 = 75. Math.Round with 0 digits rounds
                    ' halves to even, so 1 of 40 gives 2.5, which becomes 2.
                    ValorPorcentaje = CSng(Math.Round((NumEjecucion * 100) / ValorMaximo, 0))
                    f05Ritmos.progressBar.Value = CInt(ValorPorcentaje)

                End If

                ' Above 90% the bar's text turns white. It is never set back in this method.
                If ValorPorcentaje > 90 Then
                    f05Ritmos.progressBar.FontColor = Color.White
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudRitmoAlcanceMillas.KeyPress, _
                                                nudRitmoSeleccionado.KeyPress, _
                                                nudRitmoAlcanceCandelas.KeyPress, _
                                                nudRitmosLatitud.KeyPress, _
                                                nudPowerAlBat_Atenuacion.KeyPress, _
                                                nudPowerAlarmaTemperatura.KeyPress
        ' In the listed integer-only fields, both the wrong and the right decimal symbol are
        ' swallowed, so no fraction can be typed.
        If IsNothing(f05Ritmos) Then Exit Sub
        If CStr(e.KeyChar) = mvarSimboloDecimalMalo Or CStr(e.KeyChar) = mvarSimboloDecimalBueno Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' In the peak-hours field the wrong decimal symbol is replaced by the right one instead of
    ''' being blocked. CChar keeps only the first character of mvarSimboloDecimalBueno.
    ''' </summary>
    Private Sub Controles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudRitmoHorasPico.KeyPress
        If IsNothing(f05Ritmos) Then Exit Sub
        If CStr(e.KeyChar) = mvarSimboloDecimalMalo Then
            e.KeyChar = CChar(mvarSimboloDecimalBueno)
        End If
    End Sub

    Private Sub BtnCerrar2_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click
        Try
            ' With pending changes flagged, answering No leaves the editor open. Any other answer
            ' continues and discards the panel.
            If mvarModificacionEnRitmosPersonales_AvisoAlUsuario Then
                If MsgBoxOni(mvarCadenaTraduccion(725) & vbCrLf & vbCrLf _
                  & mvarCadenaTraduccion(726), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.No Then Exit Sub
            End If

            ' Closing does not copy the edit grid back into dgvRitmos. It only clears the flag and
            ' swaps the panels back to the main grid.
            mvarModificacionEnRitmosPersonales_AvisoAlUsuario = False
            pnlRitmosEdicion.Visible = False
            pnlAuxiliarTabla.Visible = False
            dgvRitmos.Visible = True

        Catch ex As Exception
            'no hacemos nada
        End Try
    End Sub

    Private Sub BtnRitmosPersonalesEdicion_Click(sender As Object, e As EventArgs) Handles btnRitmosPersonalesEdicion.Click
        'Abre el panel de ritmos de edicion con o sin ritmos personales cargados.
        Try
            ' The order matters: the grid is initialized, then six rows are added, then they are
            ' styled, then the values are copied. Copying last lets the colors from dgvRitmos
            ' override the default blue set during formatting.
            Cursor = Cursors.WaitCursor
            InicializarGrid(dgvRitmosPersonalesEdicion)
            AddFilasGrid_RitmosPersonalesEdicion()
            FormatearFilasGrid_RitmosPersonalesEdicion()
            ActualizarRitmosPersonales_VisualToEdicion()


            ' The placeholder panel takes the exact bounds of dgvRitmos so it fills the grid's
            ' place once the grid is hidden. An anchor of -1 sets every AnchorStyles bit.
            pnlAuxiliarTabla.Size = New Point(dgvRitmos.Size.Width, dgvRitmos.Size.Height)
            pnlAuxiliarTabla.Location = New Point(dgvRitmos.Location.X, dgvRitmos.Location.Y)
            pnlAuxiliarTabla.Anchor = CType(-1, AnchorStyles)
            pnlAuxiliarTabla.Visible = True
            dgvRitmos.Visible = False

            ' The editing panel is laid over the placeholder. MinimumSize stops it from shrinking
            ' below the hidden grid's size.
            pnlRitmosEdicion.MinimumSize = New Size(pnlAuxiliarTabla.Width, pnlAuxiliarTabla.Height)
            pnlRitmosEdicion.Location = New Size(pnlAuxiliarTabla.Left, pnlAuxiliarTabla.Top) 'Size()
            pnlRitmosEdicion.Size = New Size(pnlAuxiliarTabla.Width, pnlAuxiliarTabla.Height)
            pnlRitmosEdicion.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top


            Cursor = Cursors.Default
            pnlRitmosEdicion.Visible = True
            ' Cleared after loading so that a new session starts with no pending-change warning.
            mvarModificacionEnRitmosPersonales_AvisoAlUsuario = False
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Always rebuilds exactly six rows, numbered 1 to 6 in column 0. The six-row loops in the copy
    ''' methods depend on this count.
    ''' </summary>
    Private Sub AddFilasGrid_RitmosPersonalesEdicion()
        Try
            If dgvRitmosPersonalesEdicion.Rows.Count > 0 Then
                dgvRitmosPersonalesEdicion.Rows.Clear()
            End If
            dgvRitmosPersonalesEdicion.Rows.Add(6)

            For r As Integer = 0 To 5 '(0..5)
                dgvRitmosPersonalesEdicion((0), r).Value = (r + 1)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FormatearFilasGrid_RitmosPersonalesEdicion()
        Try
            For c As Integer = 0 To dgvRitmosPersonalesEdicion.ColumnCount - 1
                For r As Integer = 0 To dgvRitmosPersonalesEdicion.RowCount - 1

                    ' Every cell gets blue text, white selected text and a blue selection
                    ' background, whatever its column.
                    dgvRitmosPersonalesEdicion(c, r).Style.ForeColor = COLOR_AZUL_TELSAREX ' Elimino la condicion del promogram...
                    dgvRitmosPersonalesEdicion(c, r).Style.SelectionForeColor = Color.White
                    dgvRitmosPersonalesEdicion(c, r).Style.SelectionBackColor = COLOR_AZUL_TELSAREX

                    ' Columns 0, 2, 3 and 4 are read-only. All other columns can be edited.
                    If c = 0 Or c = 2 Or c = 3 Or c = 4 Then
                        dgvRitmosPersonalesEdicion(c, r).ReadOnly = True
                    Else
                        dgvRitmosPersonalesEdicion(c, r).ReadOnly = False
                    End If

                    'References: http://www.dailycoding.com/Posts/how_to_set_color_to_datagridview_cells.aspx
                    Dim NombreColumna As String = dgvRitmos.Columns(c).Name
                    ' The background color comes from the name of the column at the same index in
                    ' dgvRitmos, so both grids must share column order. Names starting with "cO"
                    ' get grey, and unmatched names get white.
                    If NombreColumna = "cNombre" Then
                        dgvRitmosPersonalesEdicion(c, r).Style.BackColor = Color.FromArgb(183, 222, 232)
                    ElseIf NombreColumna = "cT" Then
                        dgvRitmosPersonalesEdicion(c, r).Style.BackColor = Color.FromArgb(183, 222, 232)
                    ElseIf NombreColumna = "cDuty" Then
                        dgvRitmosPersonalesEdicion(c, r).Style.BackColor = Color.FromArgb(253, 233, 217)
                    ElseIf NombreColumna = "cTdest" Then
                        dgvRitmosPersonalesEdicion(c, r).Style.BackColor = Color.FromArgb(253, 233, 217)
                    ElseIf Mid(NombreColumna, 1, 2) = "cO" Then
                        dgvRitmosPersonalesEdicion(c, r).Style.BackColor = Color.FromArgb(217, 217, 217)
                    Else
                        dgvRitmosPersonalesEdicion(c, r).Style.BackColor = Color.FromArgb(255, 255, 255)
                    End If

                Next
            Next
            dgvRitmosPersonalesEdicion.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the values and text colors of the six rows from dgvRitmos. The column count of
    ''' dgvRitmos drives the loop, so the edit grid needs at least as many columns. An index error
    ''' stops the copy part way through, silently.
    ''' </summary>
    Private Sub ActualizarRitmosPersonales_VisualToEdicion()
        Try
            For r As Integer = 0 To 5
                For c As Integer = 0 To dgvRitmos.Columns.Count - 1
                    dgvRitmosPersonalesEdicion.Rows(r).Cells(c).Value = dgvRitmos.Rows(r).Cells(c).Value
                    dgvRitmosPersonalesEdicion(c, r).Style.ForeColor = dgvRitmos(c, r).Style.ForeColor
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the six edited rows back and resets the text color of both grids to blue. This also
    ''' clears the red change markers.
    ''' </summary>
    Private Sub ActualizarRitmosPersonales_EdicionToVisual()
        Try
            For r As Integer = 0 To 5
                For c As Integer = 0 To dgvRitmosPersonalesEdicion.Columns.Count - 1
                    dgvRitmos.Rows(r).Cells(c).Value = dgvRitmosPersonalesEdicion.Rows(r).Cells(c).Value
                    dgvRitmos(c, r).Style.ForeColor = COLOR_AZUL_TELSAREX ' Elimino la conddicin para el promogram...
                    dgvRitmosPersonalesEdicion(c, r).Style.ForeColor = COLOR_AZUL_TELSAREX ' Elimino la conddicin para el promogram...
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgvRitmosPersonalesEdicion_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvRitmosPersonalesEdicion.CellEndEdit
        Dim Col As Integer = -1
        Dim Fil As Integer = -1
        Dim texto As String = ""
        Try
            Dim _AvisarUsuarioSalirEditarRitmoSinGrabar As Boolean = False

            Col = e.ColumnIndex
            Fil = e.RowIndex
            ' Reads the committed cell text. The checks below compare it with ValorPrevio, which
            ' was saved in CellBeginEdit.
            texto = CStr(dgvRitmosPersonalesEdicion(Col, Fil).Value)

            ' An invalid index value is left in place with no message. Text such as "2.5", "0" or
            ' "7" counts as invalid, while "3" is accepted. CDbl is reached only after IsNumeric
            ' has passed.
            If Col = COL_IND And (Not IsNumeric(texto) OrElse (IsNumeric(texto) And (InStr(texto, ",") > 0 Or InStr(texto, ".") > 0 Or CDbl(texto) < 1 Or CDbl(texto) > 6))) Then
                ' No actuamos...
            Else
                ' A name that is empty or longer than 15 characters is rejected, and the previous
                ' text is restored.
                If Col = COL_NOMBRE And (String.IsNullOrEmpty(texto) OrElse (texto.Length > 15)) Then
                    MsgBoxOni(mvarCadenaTraduccion(516), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    dgvRitmosPersonalesEdicion(Col, Fil).Value = ValorPrevio
                ElseIf e.ColumnIndex >= COL_LUZ_0 Then
                    texto = CorreccionDecimal(texto)
                    ' An empty timing cell is allowed and stored as an empty string.
                    If IsNothing(texto) OrElse texto = "" Then
                        'NOP!
                        dgvRitmosPersonalesEdicion(Col, Fil).Value = ""
                    ElseIf Not IsNumeric(texto) Then
                        MsgBoxOni(mvarCadenaTraduccion(517), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        dgvRitmosPersonalesEdicion(Col, Fil).Value = ValorPrevio
                    ElseIf (CInt(CDbl(texto) / 0.05) = CSng(CDbl(texto) / 0.05)) Then
                        If CDbl(texto) <= 20 Then
                            ' Accepted values of 20 or less are stored with two decimals and a
                            ' dot, so "1.5" becomes "1.50".
                            dgvRitmosPersonalesEdicion(Col, Fil).Value = FormatNumber(texto, 2, TriState.True, TriState.False, TriState.False).Replace(",", ".")
                        Else
                            MsgBoxOni(mvarCadenaTraduccion(518), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                            dgvRitmosPersonalesEdicion(Col, Fil).Value = ValorPrevio
                        End If
                    Else
                        MsgBoxOni(mvarCadenaTraduccion(519), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        dgvRitmosPersonalesEdicion(Col, Fil).Value = ValorPrevio
                    End If
                End If

            End If

            ' Obligar a que se guarden los cambios???
            If e.RowIndex > -1 AndAlso (e.RowIndex = IndFila And e.ColumnIndex = IndCol And ValorPrevio <> dgvRitmosPersonalesEdicion.Item(e.ColumnIndex, e.RowIndex).Value) Then
                ' The red marker is set only when the cell that ends editing is the one saved at
                ' begin-edit and its text changed. Changing a name sets the flags but does not
                ' trigger the recalculation.
                dgvRitmosPersonalesEdicion(e.ColumnIndex, e.RowIndex).Style.ForeColor = Color.Red
                mvarModificacionEnRitmosPersonales = True
                mvarModificacionEnRitmosPersonales_AvisoAlUsuario = True

                _AvisarUsuarioSalirEditarRitmoSinGrabar = True
                If e.ColumnIndex = COL_NOMBRE Then
                    _AvisarUsuarioSalirEditarRitmoSinGrabar = False
                End If
            Else
                ' Nada..
            End If

            ' Lógica de actualizacion de datos calculados.
            If _AvisarUsuarioSalirEditarRitmoSinGrabar = True Then
                ' The derived cells are rebuilt from the timing cells of the edited row. Every
                ' timing cell from column 5 on adds to _total. Only the odd columns (5, 7, 9…) add
                ' to _disparosParciales. _maxima keeps the smallest numeric odd-column value it
                ' meets, or 0 if there is none. Example: 0.50, 1.50, 0.30, 2.70 gives a total of
                ' 5.00, partial 0.80, peak 16% and _maxima 0.30.
                Dim _maxima As Double = Double.MaxValue
                Dim _total As Double = 0
                Dim _disparosParciales As Double = 0
                Dim _porcPico As Double = 0 ' En %

                ' The loop variable counts columns. The row is always the edited row.
                For r As Integer = COL_LUZ_0 To dgvRitmosPersonalesEdicion.Columns.Count - 1
                    If IsNumeric(dgvRitmosPersonalesEdicion(r, e.RowIndex).Value) Then
                        _total = _total + CDbl(CorreccionDecimal(CStr(dgvRitmosPersonalesEdicion(r, e.RowIndex).Value)))
                        ' no contemos los añadidos...
                        If (r Mod 2 = 1) Then
                            _disparosParciales = _disparosParciales + CDbl(CorreccionDecimal(CStr(dgvRitmosPersonalesEdicion(r, e.RowIndex).Value)))
                            If _maxima >= CDbl(CorreccionDecimal(CStr(dgvRitmosPersonalesEdicion(r, e.RowIndex).Value))) Then
                                ' Actualizamos el valor...
                                _maxima = CDbl(CorreccionDecimal(CStr(dgvRitmosPersonalesEdicion(r, e.RowIndex).Value)))
                            End If
                        End If
                    End If
                Next
                If _maxima = Double.MaxValue Then _maxima = 0
                ' When every timing cell is empty, both sums are 0. The Double division then gives
                ' NaN, so the duty cell receives the text "NaN%".
                _porcPico = _disparosParciales * 100 / _total
                ' Finalmente si los valores son distintos a los que figura en la celda los actualizamos.
                If dgvRitmosPersonalesEdicion.Item(COL_T_SUM, e.RowIndex).Value <> _total Then
                    dgvRitmosPersonalesEdicion.Item(COL_T_SUM, e.RowIndex).Value = FormatNumber(_total, 2, TriState.True, TriState.False, TriState.False).ToString.Replace(",", ".")
                    dgvRitmosPersonalesEdicion.Item(COL_T_SUM, e.RowIndex).Style.ForeColor = Color.Red
                End If
                ' Duty is the rounded whole percentage. With the totals 0.80 and 5.00 it is 16,
                ' stored as "16%".
                If dgvRitmosPersonalesEdicion.Item(COL_DUTY, e.RowIndex).Value <> CStr(Math.Round(_porcPico, 0)) & "%" Then
                    dgvRitmosPersonalesEdicion.Item(COL_DUTY, e.RowIndex).Value = CStr(Math.Round(_porcPico, 0)) & "%"
                    dgvRitmosPersonalesEdicion.Item(COL_DUTY, e.RowIndex).Style.ForeColor = Color.Red
                End If
                ' COL_T_MIN receives _maxima, which is the smallest odd-column value, or 0 when
                ' there is none.
                If dgvRitmosPersonalesEdicion.Item(COL_T_MIN, e.RowIndex).Value <> _maxima Then
                    dgvRitmosPersonalesEdicion.Item(COL_T_MIN, e.RowIndex).Value = FormatNumber(_maxima, 2, TriState.True, TriState.False, TriState.False).ToString.Replace(",", ".")
                    dgvRitmosPersonalesEdicion.Item(COL_T_MIN, e.RowIndex).Style.ForeColor = Color.Red
                End If
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the cell position and its old text for CellEndEdit to compare with. Header cells,
    ''' whose RowIndex is -1, are skipped.
    ''' </summary>
    Private Sub dgvRitmosPersonalesEdicion_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgvRitmosPersonalesEdicion.CellBeginEdit
        Try
            If e.RowIndex > -1 Then
                IndFila = e.RowIndex
                IndCol = e.ColumnIndex
                ValorPrevio = CStr(dgvRitmosPersonalesEdicion.Item(e.ColumnIndex, e.RowIndex).Value)
            End If

            ' When the row's index cell is not greyed as disabled, nudRitmoSeleccionado follows
            ' the index in dgvRitmos for that row. A value that cannot be converted, or that is
            ' outside the field's range, throws an error that is swallowed.
            If Not (dgvRitmosPersonalesEdicion(COL_IND, dgvRitmosPersonalesEdicion.CurrentRow.Index).Style.BackColor = COLOR_INHABILITADO_FONDO) Then
                nudRitmoSeleccionado.Value = CDec(dgvRitmos(COL_IND, dgvRitmosPersonalesEdicion.CurrentRow.Index).Value)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any change to peak hours or latitude turns the verify button red.
    ''' </summary>
    Private Sub NudRitmoHorasPico_ValueChanged(sender As Object, e As EventArgs) Handles nudRitmoHorasPico.ValueChanged, cmbLatitud.SelectedIndexChanged, nudRitmosLatitud.ValueChanged
        Color_Boton_btnVerificar(CTE_COLOR_ROJO)
    End Sub

    ''' <summary>
    ''' Focus never stays on the verify button. It is passed straight on to nudRitmoSeleccionado.
    ''' </summary>
    Private Sub btnRitmosVerificar_GotFocus(sender As Object, e As EventArgs) Handles btnRitmosVerificar.GotFocus
        nudRitmoSeleccionado.Focus()
    End Sub
#End Region

End Class
