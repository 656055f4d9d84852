' Moves beacon settings between text and the user interface in both directions. Rellenar_Controles
' takes lines of the form name}#{value, finds each named control anywhere under frmMain and writes
' the value into it. MontarTramaEscrituraDispositivo_PRO reads the configuration controls of
' f05Configuracion back into binary write frames. While filling, each control's text before and
' after the write is compared, so changed values can be painted red when
' mvarPermitirCambioDeColorControles is set, and TipoIn switches to fixed colouring for status and
' alarm screens. After a fill, ModificarFormato_ControlesCasosEspeciales reapplies one format that
' the generic pass cannot, holding the colour flag off while it does so.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports System.Reflection
Imports System.Text
Imports System.Threading

Imports FontAwesome.Sharp

Partial Module ModControles

    ''' <summary>
    ''' Returns False only for empty input, for input with no "}#{" separator anywhere, or when an
    ''' unexpected failure happens outside the line loop. A line that fails on its own is skipped
    ''' silently, so True does not mean every line was applied. For example, the line "nudX}#{12"
    ''' sets the control named nudX to 12.
    ''' </summary>
    Public Function Rellenar_Controles(ByVal CadenaDatos As String, Optional ByVal TipoIn As String = "") As Boolean
        Try
            If CadenaDatos = "" Then Return False
            If InStr(CadenaDatos, "}#{") = 0 Then Return False
            ' Bare LF endings are converted only when the text contains no CRLF at all. A text
            ' that mixes both is split on CRLF only, so LF-separated pairs stay inside one line
            ' and then fail the two-part test.
            If InStr(CadenaDatos, vbCrLf) = 0 Then
                CadenaDatos = CadenaDatos.Replace(vbLf, vbCrLf)
            End If
            Dim strDatos As String() = Split(CadenaDatos, vbCrLf, , CompareMethod.Binary)
            Dim strVariable As String = ""
            Dim strValue As String = ""
            Dim strRead As String() = New String() {}
            Dim ctl As Control = Nothing

            Dim strTxtValue As String = ""
            Dim strTxtValueOut As String = ""

            For i As Integer = 0 To strDatos.Length - 1
                ' This Try covers one line. A missing control, a conversion error or an invalid
                ' date abandons only this line, including its final colouring step.
                Try
                    strRead = Split(strDatos(i), "}#{", , CompareMethod.Binary)
                    ' Lines with no separator, or with more than one (three or more parts), are
                    ' ignored.
                    If strRead.Length = 2 Then
                        strVariable = strRead(0)
                        strValue = strRead(1)
                        'CONTROL
                        ctl = frmMain.Controls.Find(strVariable, True)(0)
                        Dim myForm As String = ctl.FindForm().Name

                        ' Colour is reset before the write, so a control painted red by an earlier
                        ' fill does not stay red if an exception later skips the final colouring
                        ' step.
                        If mvarPermitirCambioDeColorControles Then
                            ctl.ForeColor = Color.Black
                            If TypeOf (ctl) Is CheckBox Then
                                ctl.ForeColor = COLOR_AZUL_TELSAREX
                            End If
                        End If

                        ' TextBoxExt is excluded here so that it reaches the next branch even when
                        ' it also passes one of the TextBox-family tests.
                        If (TypeOf (ctl) Is TextBox Or TypeOf (ctl) Is Label Or TypeOf (ctl) Is MaskedTextBox Or TypeOf (ctl) Is Syncfusion.WinForms.Input.SfNumericTextBox) And Not TypeOf (ctl) Is Syncfusion.Windows.Forms.Tools.TextBoxExt Then
                            ' strTxtValue and strTxtValueOut hold the value before and after the
                            ' write. Every branch fills both so the colouring steps can compare
                            ' them as strings.
                            strTxtValue = ctl.Text
                            ' Numeric values pass through CorreccionDecimal before they are shown;
                            ' anything else is shown verbatim.
                            If IsNumeric(strValue) Then
                                ctl.Text = CorreccionDecimal(strValue)
                            Else
                                ctl.Text = strValue
                            End If
                            strTxtValueOut = ctl.Text
                        ElseIf TypeOf (ctl) Is Syncfusion.Windows.Forms.Tools.TextBoxExt Then
                            ' A whole-number text is normalised through CInt before comparison, so
                            ' an old "0012" is recorded as "12". Text with a point or comma, or
                            ' text that overflows Integer, is kept as typed.
                            If IsNumeric(ctl.Text) And InStr(ctl.Text, ".") = 0 And InStr(ctl.Text, ",") = 0 Then
                                Try
                                    strTxtValue = CInt(ctl.Text)
                                Catch ex As Exception
                                    strTxtValue = ctl.Text
                                End Try
                            Else
                                strTxtValue = ctl.Text
                            End If
                            If IsNumeric(strValue) Then
                                ctl.Text = CorreccionDecimal(strValue)
                            Else
                                ctl.Text = strValue
                            End If
                            strTxtValueOut = ctl.Text
                        ElseIf TypeOf (ctl) Is ComboBox Then
                            Dim _cmb As ComboBox
                            ' The same name is looked up again, so the first match is the same
                            ' control as ctl, now typed as ComboBox.
                            _cmb = CType(frmMain.Controls.Find(ctl.Name, True)(0), ComboBox)
                            strTxtValue = _cmb.Text
                            Try
                                ' The selection is cleared first so that the final assignment is
                                ' always a change, even when the incoming index equals the current
                                ' one.
                                _cmb.SelectedIndex = -1
                                _cmb.Text = ""
                            Catch ex As Exception
                                _cmb.Text = ""
                            End Try
                            ' The value must be an integer index inside the item list. Otherwise
                            ' this throws after the clear, which leaves the box empty and skips
                            ' the final colouring step.
                            _cmb.SelectedIndex = CInt(strValue)
                            strTxtValueOut = _cmb.Text
                        ElseIf TypeOf (ctl) Is Syncfusion.WinForms.ListView.SfComboBox Then
                            Dim _cmb As Syncfusion.WinForms.ListView.SfComboBox
                            _cmb = CType(frmMain.Controls.Find(ctl.Name, True)(0), Syncfusion.WinForms.ListView.SfComboBox)
                            strTxtValue = _cmb.Text
                            Try
                                _cmb.SelectedIndex = -1
                                _cmb.Text = ""
                            Catch ex As Exception
                                _cmb.Text = ""
                            End Try

                            ' With Option Strict Off, the string is compared numerically with the
                            ' item count. An index that is too large falls back to the first item,
                            ' and a translated notice names the selected text and the control. For
                            ' example, with 5 items, "7" selects index 0. A negative value such as
                            ' "-1" passes this test and clears the selection.
                            If strValue < _cmb.DataSource.count Then
                                _cmb.SelectedIndex = CInt(strValue)
                                strTxtValueOut = _cmb.Text
                            Else
                                _cmb.SelectedIndex = 0
                                strTxtValueOut = _cmb.Text
                                MsgBoxOni(mvarCadenaTraduccion(681) & ": " & strTxtValueOut & " (" & _cmb.Name & ")", MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                            End If

                            ' This combo box's text colour lives in its Style, so it is set here;
                            ' ctl.ForeColor is also set by the step after the branches.
                            If mvarPermitirCambioDeColorControles AndAlso strTxtValue <> strTxtValueOut Then
                                _cmb.Style.ReadOnlyEditorStyle.ForeColor = Color.Red
                            Else
                                _cmb.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
                            End If
                        ElseIf TypeOf (ctl) Is NumericUpDown Then
                            Dim _nud As NumericUpDown
                            _nud = CType(frmMain.Controls.Find(ctl.Name, True)(0), NumericUpDown)
                            strTxtValue = _nud.Value
                            ' A non-numeric value resets the control to 0, or to Minimum when
                            ' Minimum is above 0. For example, Minimum 5 gives 5, and Minimum -10
                            ' gives 0.
                            If Not IsNumeric(strValue) Then
                                _nud.Value = Math.Max(0, _nud.Minimum)
                            Else
                                ' Numeric values are clamped into range instead of throwing. With
                                ' Minimum 1 and Maximum 60, "75" is stored as 60 and "-3" as 1.
                                If CorreccionDecimal(strValue) < _nud.Minimum Then
                                    strValue = _nud.Minimum
                                ElseIf CorreccionDecimal(strValue) > _nud.Maximum Then
                                    strValue = _nud.Maximum
                                End If
                                _nud.Value = CorreccionDecimal(strValue)
                            End If
                            strTxtValueOut = _nud.Value
                        ElseIf TypeOf (ctl) Is CheckBox Then
                            Dim _chk As CheckBox
                            _chk = CType(frmMain.Controls.Find(ctl.Name, True)(0), CheckBox)
                            ' Checked is forced to False first, so a True value always passes
                            ' through a change. CBool accepts "True"/"False" and numeric text,
                            ' where 0 is False and any other number is True.
                            strTxtValue = _chk.Checked
                            _chk.Checked = False
                            _chk.Checked = CBool(strValue)
                            _chk.Refresh()
                            strTxtValueOut = _chk.Checked
                        ElseIf TypeOf (ctl) Is RadioButton Then
                            Dim _rad As RadioButton
                            _rad = CType(frmMain.Controls.Find(ctl.Name, True)(0), RadioButton)
                            strTxtValue = _rad.Checked
                            ' Unlike the check box, the radio button is not reset first. With
                            ' AutoCheck on, setting it True also unchecks its siblings in the same
                            ' container, which earlier lines may already have filled.
                            _rad.Checked = CBool(strValue)
                            strTxtValueOut = _rad.Checked
                        ElseIf TypeOf (ctl) Is Syncfusion.WinForms.Input.SfDateTimeEdit Then
                            Dim _DateTime As Syncfusion.WinForms.Input.SfDateTimeEdit

                            _DateTime = CType(frmMain.Controls.Find(ctl.Name, True)(0), Syncfusion.WinForms.Input.SfDateTimeEdit)
                            ' Pattern 1 carries "ddMMyy" with the year counted from 2000, so
                            ' "150324" becomes 15 March 2024. Any other pattern carries "ddMM" in
                            ' the current year (29 February: the next leap year). An invalid date such as day 31 in a 30-day month
                            ' throws and the line is skipped.
                            If _DateTime.DateTimePattern = 1 Then
                                strTxtValue = _DateTime.Value.Value.Day.ToString.PadLeft(2, "0"c) & _DateTime.Value.Value.Month.ToString.PadLeft(2, "0"c) & (_DateTime.Value.Value.Year - 2000).ToString.PadLeft(2, "0"c)
                                ' An all-zero date cannot be built as a DateTime, so it is
                                ' replaced by 1 January 2001 before conversion.
                                If strValue = "000000" Then strValue = "010101"
                                _DateTime.Value = New DateTime(2000 + strValue.Substring(4, 2), strValue.Substring(2, 2), strValue.Substring(0, 2))
                                strTxtValueOut = _DateTime.Value.Value.Day.ToString.PadLeft(2, "0"c) & _DateTime.Value.Value.Month.ToString.PadLeft(2, "0"c) & (_DateTime.Value.Value.Year - 2000).ToString.PadLeft(2, "0"c)
                            Else
                                strTxtValue = _DateTime.Value.Value.Day.ToString.PadLeft(2, "0"c) & _DateTime.Value.Value.Month.ToString.PadLeft(2, "0"c)
                                ' An all-zero day and month is replaced by 1 January.
                                If strValue = "0000" Then strValue = "0101"
                                _DateTime.Value = New DateTime(AnyoConElDia(strValue.Substring(2, 2), strValue.Substring(0, 2)), strValue.Substring(2, 2), strValue.Substring(0, 2))
                                strTxtValueOut = _DateTime.Value.Value.Day.ToString.PadLeft(2, "0"c) & _DateTime.Value.Value.Month.ToString.PadLeft(2, "0"c)
                            End If

                            ' The date editor's text colour lives in its Style, so it is set here
                            ' in addition to the generic step below.
                            If mvarPermitirCambioDeColorControles AndAlso strTxtValue <> strTxtValueOut Then
                                _DateTime.Style.ForeColor = Color.Red
                            Else
                                _DateTime.Style.ForeColor = Color.Black
                            End If
                        End If

                        ' There are three colouring modes. By default, changed values turn red
                        ' only when the flag is set; otherwise the control goes back to black
                        ' (blue for check boxes). "Estado" greys every filled control. The two
                        ' alarm modes ignore the flag and show red when the text equals translated
                        ' string 281, and green otherwise.
                        If Not (TipoIn = "Alarmas_Info" Or TipoIn = "Alarmas_Test" Or TipoIn = "Estado") Then
                            If mvarPermitirCambioDeColorControles AndAlso strTxtValue <> strTxtValueOut Then
                                ctl.ForeColor = Color.Red
                            Else
                                ctl.ForeColor = Color.Black
                                If TypeOf (ctl) Is CheckBox Then
                                    ctl.ForeColor = COLOR_AZUL_TELSAREX
                                End If
                            End If
                        ElseIf TipoIn = "Estado" Then
                            ctl.ForeColor = Color.FromArgb(112, 112, 112)
                        ElseIf TipoIn = "Alarmas_Info" Or TipoIn = "Alarmas_Test" Then
                            If ctl.Text = mvarCadenaTraduccion(281) Then
                                ctl.ForeColor = Color.Red
                            Else
                                ctl.ForeColor = Color.Green
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
            ' Runs once after all lines, even when every line was skipped.
            ModificarFormato_ControlesCasosEspeciales()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Pads the IrDA password box to three characters with leading zeros, so "7" becomes "007";
    ''' text already three or more characters long is unchanged. The colour flag is switched off
    ''' around the edit and put back afterwards. After an exception, however, the flag is left True
    ''' rather than at its saved value.
    ''' </summary>
    Public Sub ModificarFormato_ControlesCasosEspeciales()

        Try
            Dim _mvarPermitirCambioDeColorControles As Boolean
            _mvarPermitirCambioDeColorControles = mvarPermitirCambioDeColorControles
            mvarPermitirCambioDeColorControles = False

            f05Comunicacion.txtComIrdaPass.Text = f05Comunicacion.txtComIrdaPass.Text.PadLeft(3, "0"c)
            mvarPermitirCambioDeColorControles = _mvarPermitirCambioDeColorControles
        Catch ex As Exception
            mvarPermitirCambioDeColorControles = True
        End Try
    End Sub


    ''' <summary>
    ''' Reads the PRO configuration controls and returns the write frames in this order: the 91-byte
    ''' main block, the 3-byte luxes offset and PWM block, the minimum-current block (2 bytes on
    ''' MF09, 1 otherwise) and, on MF09 only, a 1-byte Bluetooth block. It returns Nothing when a
    ''' float field cannot be encoded. It also returns Nothing, after a translated error message,
    ''' when a value does not fit its byte or any step throws.
    ''' </summary>
    Public Function MontarTramaEscrituraDispositivo_PRO() As List(Of Byte())
        Try
            ' Each field's device offset is fixed by the order of the writes below, and they total
            ' exactly 91 bytes (last index 90). Adding a field means growing this size as well;
            ' otherwise the write past the end throws and the whole build returns Nothing.
            Dim iTamanoTrama As Integer = 91
            Dim _lstOrdenes As New List(Of Byte())

            Dim bytTempo(3) As Byte
            Dim bytOrden() As Byte = New Byte(iTamanoTrama - 1) {}

            ' Holds the index of the last byte written and is incremented before each write.
            Dim iPosArray As Integer = -1

            'Potencia Solar 
            iPosArray = iPosArray + 1
            ' SelectedIndex is stored as one byte. With nothing selected it is -1, which does not
            ' fit a Byte and aborts the build through the catch.
            bytOrden(iPosArray) = f05Configuracion.cmbConfProPanelesSolares.SelectedIndex
            'Color
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = f05Configuracion.cmbConfProColor.SelectedIndex
            'Divergencia
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = f05Configuracion.cmbConfProDivergencia.SelectedIndex
            'Imáxima
            iPosArray = iPosArray + 1
            ' Stored as two bytes, high byte first. For example, 1000 gives 3 (1000 \ 256) and
            ' then 232 (1000 Mod 256). Values of 65536 or more overflow the high byte.
            bytOrden(iPosArray) = CLng(f05Configuracion.lblIoMaxima.Text) \ 256
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = CDbl(f05Configuracion.lblIoMaxima.Text) Mod 256
            'Tipo Destellador
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = f05Configuracion.cmbConfProTipoDestellador.SelectedIndex
            'Timeout Efemerides
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = CByte(f05Configuracion.nudProTimeoutEfemerides.Value)
            'Tiempo Despertar Mando Irda
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = CByte(f05Configuracion.nudProIrdaWakeUpMando.Value)
            'Tiempo en sleep
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = CByte(f05Configuracion.nudProMinutosSleepGps.Value)
            'Tiempo despertar GPS
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = CByte(f05Configuracion.nudProMinutosWakeUpGps.Value)
            'Nº satelites sincronización GPS
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = CByte(f05Configuracion.nudProMinSatelitesSincroGps.Value)
            'Calidad GPS
            iPosArray = iPosArray + 1
            ' Stored in tenths, so 2.5 becomes 25. The control value must stay at or below 25.5 to
            ' fit in a byte.
            bytOrden(iPosArray) = f05Configuracion.nudProCalidadMinGps.Value * 10
            'Valtcon Bateria OFF
            bytTempo = FloatToBytes(CSng(f05Configuracion.nudProAlarmaBateriaOFF.Value))
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If
            'Valtcon Bateria ON
            bytTempo = FloatToBytes(CSng(f05Configuracion.nudProAlarmaBateriaON.Value))
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If
            'Nombre Baliza
            Dim _btName As Byte()
            ' The name is cut or zero-padded to exactly 8 bytes: "BAL1" becomes 42 41 4C 31 00 00
            ' 00 00. Characters outside ASCII are encoded as '?'.
            _btName = Encoding.ASCII.GetBytes(f05Configuracion.txtProNsBaliza.Text)
            ReDim Preserve _btName(7)
            If Not IsNothing(_btName) Then
                For i As Integer = 0 To 7
                    iPosArray = iPosArray + 1
                    bytOrden(iPosArray) = _btName(i)
                Next
            Else
                Return Nothing
            End If

            'Tension de Boost
            bytTempo = FloatToBytes(CSng(f05Configuracion.nudProVboost.Value))
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If
            'Tension de Flotacion
            bytTempo = FloatToBytes(CSng(f05Configuracion.nudProVflotacion.Value))
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If
            'Tension de Recarga
            bytTempo = FloatToBytes(CSng(f05Configuracion.nudProVrecarga.Value))
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If
            'Tiempo absorcion Bateria
            iPosArray = iPosArray + 1
            ' These single-byte fields use CByte, which rounds fractional values and throws for
            ' anything outside 0 to 255.
            bytOrden(iPosArray) = CByte(f05Configuracion.nudProTiempoAbsorcionBateria.Value)
            'Factor A
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = CByte(f05Configuracion.nudProFactorA.Value)
            'Factor B
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = CByte(f05Configuracion.nudProFactorB.Value)
            'Factor C
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = CByte(f05Configuracion.nudProFactorC.Value)
            'Tiempo AutoSleep
            iPosArray = iPosArray + 1
            ' Stored as two bytes, high byte first: 600 gives 2 and then 88.
            bytOrden(iPosArray) = f05Configuracion.nudProTiempoAutoSleep.Value \ 256
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = f05Configuracion.nudProTiempoAutoSleep.Value Mod 256
            'Hw Led
            iPosArray = iPosArray + 1
            bytOrden(iPosArray) = f05Configuracion.cmbConfProHwLed.SelectedIndex
            'Nº de Serie Baliza
            _btName = Encoding.ASCII.GetBytes(f05Configuracion.txtProPartNumber.Text)
            ReDim Preserve _btName(19)
            If Not IsNothing(_btName) Then
                For i As Integer = 0 To 19
                    iPosArray = iPosArray + 1
                    bytOrden(iPosArray) = _btName(i)
                Next
            Else
                Return Nothing
            End If
            'Potencia Solar
            bytTempo = FloatToBytes(f05Configuracion.lblProPotenciaSolar.Text)
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If
            'Orientacion
            bytTempo = FloatToBytes(f05Configuracion.lblProOrientacion.Text)
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If
            'Vmpp
            bytTempo = FloatToBytes(f05Configuracion.lblProVmpp.Text)
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If
            'Tension de Baliza
            bytTempo = FloatToBytes(f05Configuracion.lblProTensionBaliza.Text)
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If
            'Potencia de Consumo
            bytTempo = FloatToBytes(f05Configuracion.lblProPotenciaLed.Text)
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If
            'Envejecimiento
            bytTempo = FloatToBytes(f05Configuracion.nudProFenvejecimiento.Text)
            If Not IsNothing(bytTempo) Then
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(0)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(1)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(2)
                iPosArray = iPosArray + 1
                bytOrden(iPosArray) = bytTempo(3)
            Else
                Return Nothing
            End If

            ' Called with the finished buffer and the index of its last byte, which is 90 when
            ' every field is present, before framing.
            Revision_Size_Trama(bytOrden, iPosArray, 1)

            ' Each block is framed as an ESCRITURA / CONFIGURACION_PRO write aimed at its own
            ' memory address constant, and the frames are appended in sending order.
            Dim bytIn As Byte() = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONFIGURACION_PRO, bytOrden, DIRECCION_MF05_MEMORIA_PRO_PANELES)
            _lstOrdenes.Add(ArrayCopy(bytIn))

            'Offset Lectura Luxes
            Dim iTempo As Int32
            ' Encoded as a sign-magnitude byte. Non-negative offsets are stored unchanged and
            ' negative ones as 128 plus the magnitude, so -5 becomes 133. Offsets below -127 or
            ' above 255 do not fit and abort the build.
            iTempo = CInt(f05Configuracion.nudProOffsetLuxes.Value)
            If iTempo < 0 Then
                iTempo = Math.Abs(iTempo) + 128
            End If
            iPosArray = -1
            ' The buffer is recreated at 3 bytes for the second frame.
            ReDim bytOrden(2)
            iPosArray += 1
            bytOrden(iPosArray) = iTempo
            iPosArray += 1
            ' The PWM frequency is sent in hundredths as two bytes, high byte first. For example,
            ' 2.5 becomes 250, stored as 0 then 250, and 10 becomes 1000, stored as 3 then 232.
            bytOrden(iPosArray) = ((f05Configuracion.nudConfProFpwm.Value * 100) \ 256)
            iPosArray += 1
            bytOrden(iPosArray) = ((f05Configuracion.nudConfProFpwm.Value * 100) Mod 256)
            Revision_Size_Trama(bytOrden, iPosArray, 2)

            bytIn = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONFIGURACION_PRO, bytOrden, DIRECCION_MF05_MEMORIA_PRO_OFFSET_LUXES)
            _lstOrdenes.Add(ArrayCopy(bytIn))

            'Ioff % 
            If Not IsNumeric(f05Configuracion.lblIoMinPorcentaje.Text) Then f05Configuracion.lblIoMinPorcentaje.Text = "3"
            ' A non-numeric percentage label has just been rewritten to "3" on screen, so the
            ' device receives 3 and the form shows the same value.
            Dim iTemp As Integer = CInt(f05Configuracion.lblIoMinPorcentaje.Text)

            iPosArray = 0
            ReDim bytOrden(0)
            bytOrden(iPosArray) = iTemp
            ' MF09 beacons add a second byte for display rotation; ReDim Preserve keeps the
            ' percentage byte already written.
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                ReDim Preserve bytOrden(1)
                iPosArray += 1
                bytOrden(iPosArray) = IIf(f05Configuracion.chkRotarDisplay.Checked, SI, NO)
            End If
            Revision_Size_Trama(bytOrden, iPosArray, 123)

            bytIn = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONFIGURACION_PRO, bytOrden, DIRECCION_MF05_MEMORIA_PRO_PWM_MINIMO)
            _lstOrdenes.Add(ArrayCopy(bytIn))

            ' MF09 only: a separate one-byte frame sends the Bluetooth setting to its own address.
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                ReDim bytOrden(0)
                bytOrden(0) = IIf(f05Configuracion.chkProBluetoothActivo.Checked, SI, NO)
                Revision_Size_Trama(bytOrden, 0, 124)

                bytIn = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONFIGURACION_PRO, bytOrden, DIRECCION_MEMORIA_MF09_PRO_BT)
                _lstOrdenes.Add(ArrayCopy(bytIn))
            End If
            Return _lstOrdenes
        Catch ex As Exception
            ' Reached on any byte overflow, empty selection, failed conversion or write past a
            ' buffer's end. The partial list is discarded.
            MsgBoxOni(mvarCadenaTraduccion(554), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

End Module
