' Styles Syncfusion buttons and numeric boxes, turns the main form's controls into a text block of
' "name}#{value" lines, and checks incoming values against each control's limits. For export,
' RecopilarDatosForm_FILE calls RecopiarDatosContenedorFILE, which gets control names from
' GetListaControles and finds each control by name anywhere inside frmMain. The two limit checkers
' use lstCtrlGeneral only for the label shown in warnings. All user messages go through MsgBoxOni,
' with text taken from mvarCadenaTraduccion by index.
Imports System.Globalization
Imports Syncfusion.WinForms.ListView
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.WinForms.Input
Imports elnevo.ModConstantes
Imports elnevo.ModComun
Imports FontAwesome.Sharp

Partial Module ModControles
    Public mvarFirmwareBaliza As String = "" ' Firmware Baliza
    Public mvarTecnicoMantenimiento As String = "" 'Técnico de mantenimiento
    ''' <summary>
    ''' Keyed by control name; only element 0 of each array is read, as the readable label that
    ''' starts a limit warning. Without an entry, the warning starts with the bare control name.
    ''' </summary>
    Private lstCtrlGeneral As New SortedList(Of String, String())

    ''' <summary>
    ''' Any exception is swallowed, so a failed styling leaves the button as it was and never
    ''' reaches the caller.
    ''' </summary>
    Public Sub DarFormato_BordeBotones(btnIn As Syncfusion.WinForms.Controls.SfButton)
        Try
            btnIn.Style.Border = New Pen(Color.FromArgb(255, 0, 74, 108), 1)
            btnIn.Style.HoverBorder = New Pen(Color.FromArgb(255, 236, 172, 0), 1)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub DarFormato_NumText(ctrlIn As SfNumericTextBox, NumDecimales As Integer)
        Try
            ' The invariant culture's NumberFormatInfo is read-only, so it is cloned before
            ' editing. The box therefore always shows a dot as the decimal separator, whatever the
            ' machine's culture.
            Dim myNumberFormatInfo As NumberFormatInfo = CType(CultureInfo.InvariantCulture.NumberFormat.Clone(), NumberFormatInfo)
            myNumberFormatInfo.NumberGroupSeparator = "" 'No queremos separador de miles
            myNumberFormatInfo.NumberDecimalDigits = NumDecimales
            ctrlIn.NumberFormatInfo = myNumberFormatInfo
            ctrlIn.BorderStyle = BorderStyle.FixedSingle
            ctrlIn.Style.BorderColor = COLOR_AZUL_TELSAREX_MEDIO
        Catch ex As Exception
        End Try
    End Sub

    'Datos a enviar por puerto serie
    Public Sub RecopilarDatosForm_FILE(TipoIn As String, ByRef TextoOut As String)
        ' Wrapped in a try block so that a failure shows message 538 plus the type instead of
        ' propagating. TextoOut may already hold partial text by then.
        Try
            RecopiarDatosContenedorFILE(TipoIn, TextoOut)
            ' The type line goes first and is added after the control lines, so the finished block
            ' reads type, then one line per control. Text already in TextoOut before the call
            ' stays between them.
            TextoOut = mvarTipoBaliza & vbNewLine + TextoOut
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(538) + TipoIn, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    Private Sub RecopiarDatosContenedorFILE(TipoIn As String, ByRef TextoOut As String)
        Try
            Dim ctrl As Control
            Dim pNameCTRL As String = ""
            Dim pListaControlesEnviar As New SortedList(Of String, String())
            ' The list is sorted by key, so controls are written in alphabetical order of their
            ' names, not in their order on the form.
            pListaControlesEnviar = GetListaControles(TipoIn)

            For i = 0 To pListaControlesEnviar.Count - 1
                pNameCTRL = pListaControlesEnviar.Keys(i)
                ' Find(...)(0) throws when no control has that name. The catch below then stops
                ' the whole loop, and lines already appended stay in TextoOut.
                ctrl = frmMain.Controls.Find(pNameCTRL, True)(0)
                If ctrl.Name <> "" Then
                    If TypeOf ctrl Is CheckBox Then
                        With CType(ctrl, CheckBox)
                            TextoOut += .Name.ToString + "}#{" + .Checked.ToString + vbNewLine
                        End With
                    ElseIf TypeOf ctrl Is TextBox Then
                        With CType(ctrl, TextBox)
                            ' Numeric text has commas turned into dots, so "2,5" is sent as "2.5".
                            ' Non-numeric text is sent unchanged.
                            TextoOut += .Name.ToString + "}#{" + CStr(IIf(IsNumeric(.Text), .Text.ToString.Replace(",", "."), .Text)) + vbNewLine
                        End With
                    ElseIf TypeOf ctrl Is MaskedTextBox Then
                        With CType(ctrl, MaskedTextBox)
                            TextoOut += .Name.ToString + "}#{" + .Text.ToString + vbNewLine
                        End With
                    ElseIf TypeOf ctrl Is ComboBox Then
                        With CType(ctrl, ComboBox)
                            ' The index is sent, not the item text. With nothing selected this is
                            ' -1.
                            TextoOut += .Name.ToString + "}#{" + CStr(.SelectedIndex) + vbNewLine
                        End With
                    ElseIf TypeOf ctrl Is RadioButton Then
                        With CType(ctrl, RadioButton)
                            TextoOut += .Name.ToString + "}#{" + .Checked.ToString + vbNewLine
                        End With
                    ElseIf TypeOf ctrl Is NumericUpDown Then
                        With CType(ctrl, NumericUpDown)
                            TextoOut += .Name.ToString + "}#{" + .Text.ToString.Replace(",", ".") + vbNewLine
                        End With
                    ElseIf TypeOf ctrl Is TextBoxExt Then
                        With CType(ctrl, TextBoxExt)
                            TextoOut += .Name.ToString + "}#{" + .Text.ToString + vbNewLine
                        End With
                    ElseIf TypeOf ctrl Is NumericUpDownExt Then
                        With CType(ctrl, NumericUpDownExt)
                            TextoOut += .Name.ToString + "}#{" + .Value.ToString.Replace(",", ".") + vbNewLine
                        End With
                    ElseIf TypeOf ctrl Is SfNumericTextBox Then
                        With CType(ctrl, SfNumericTextBox)
                            TextoOut += .Name.ToString + "}#{" + .Value.ToString.Replace(",", ".") + vbNewLine
                        End With
                    ElseIf TypeOf ctrl Is SfComboBox Then
                        With CType(ctrl, SfComboBox)
                            TextoOut += .Name.ToString + "}#{" + CStr(.SelectedIndex) + vbNewLine
                            .Style.ReadOnlyEditorStyle.ForeColor = Color.Black
                        End With
                    ElseIf TypeOf ctrl Is SfDateTimeEdit Then
                        With CType(ctrl, SfDateTimeEdit)
                            ' Pattern 1 writes day, month and two-digit year with no separators.
                            ' Day 5, month 3, year 2024 gives "050324". Other patterns write only
                            ' day and month ("0503"). Value.Value throws when the editor holds no
                            ' date, which ends the loop through the catch.
                            If .DateTimePattern = 1 Then
                                '- Dias/Meses/Año
                                Dim pDia As String = CStr(.Value.Value.Day)
                                Dim pMes As String = CStr(.Value.Value.Month)
                                Dim pAnyo As String = CStr(.Value.Value.Year - 2000)
                                TextoOut += .Name.ToString + "}#{" + (pDia.PadLeft(2, "0"c)) + (pMes.PadLeft(2, "0"c)) + (pAnyo.PadLeft(2, "0"c)) + vbNewLine 'dia/mes/año
                                .Style.ForeColor = Color.Black
                            Else
                                '- Dia/Mes
                                Dim pDia As String = CStr(.Value.Value.Day)
                                Dim pMes As String = CStr(.Value.Value.Month)
                                TextoOut += .Name.ToString + "}#{" + (pDia.PadLeft(2, "0"c)) + (pMes.PadLeft(2, "0"c)) + vbNewLine
                                .Style.ForeColor = Color.Black
                            End If
                        End With
                    End If
                    ' Every exported control is reset to black text, except check boxes, which get
                    ' the blue colour.
                    ctrl.ForeColor = Color.Black
                    If TypeOf ctrl Is CheckBox Then
                        ctrl.ForeColor = COLOR_AZUL_TELSAREX
                    End If
                End If
            Next
        Catch ex As Exception
            ' Shown for any failure inside the loop, including a name that GetListaControles
            ' returns but the form does not contain.
            MsgBoxOni(mvarCadenaTraduccion(539) + TipoIn, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing) 'Control no tratado al genererar fichero.
        End Try
    End Sub

    ''' <summary>
    ''' Returns the value to load into the control, corrected to its limits; each correction warns
    ''' the user first. Comparisons against the string Valor rely on implicit conversion, so text
    ''' that cannot be converted falls into the catch and gives "0". Any control type other than
    ''' SfComboBox or NumericUpDown also returns "0".
    ''' </summary>
    Private Function Verificar_Limites_Control(Valor As String, Ctrl As Control) As String
        Dim pMensaje As String = ""
        Try
            pMensaje = Ctrl.Name
            If lstCtrlGeneral.ContainsKey(Ctrl.Name) Then
                pMensaje = lstCtrlGeneral(Ctrl.Name)(0) + ": " & vbNewLine & vbNewLine
            End If
            If TypeOf Ctrl Is SfComboBox Then
                Dim ctrlCbo As SfComboBox = CType(frmMain.Controls.Find(Ctrl.Name, True)(0), SfComboBox)
                ' Valid indexes run from 0 to the item count minus one. With 4 items, "2" returns
                ' "2", while "4" or "-1" warns and returns 0.
                If Valor > -1 And Valor < ctrlCbo.DataSource.count Then
                    Return CInt(Valor).ToString
                Else
                    MsgBoxOni(pMensaje & mvarCadenaTraduccion(681).Replace(".", " (" & ctrlCbo.DataSource.count & "). ") & ": " & Valor & " -> 0", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Return (0)
                End If
            ElseIf TypeOf Ctrl Is NumericUpDown Then
                Dim ctrlNum As NumericUpDown = CType(frmMain.Controls.Find(Ctrl.Name, True)(0), NumericUpDown)
                ' Non-numeric input returns the minimum, raised to at least 0. A minimum of -5
                ' gives 0, and a minimum of 3 gives 3.
                If Not IsNumeric(Valor) Then
                    MsgBoxOni(pMensaje & mvarCadenaTraduccion(779) &
                          ": " & Valor & "  [" & CStr(ctrlNum.Minimum) & "," & CStr(ctrlNum.Maximum) & "]. " & vbNewLine &
                          mvarCadenaTraduccion(780) & " " & CStr(Math.Max(0, ctrlNum.Minimum)), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Return Math.Max(0, ctrlNum.Minimum)
                ElseIf CorreccionDecimal(Valor) < ctrlNum.Minimum Then
                    MsgBoxOni(pMensaje & mvarCadenaTraduccion(779) &
                          ": " & Valor & "  [" & CStr(ctrlNum.Minimum) & "," & CStr(ctrlNum.Maximum) & "]. " & vbNewLine &
                          mvarCadenaTraduccion(780) & " " & CStr(ctrlNum.Minimum), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Valor = ctrlNum.Minimum
                ElseIf CorreccionDecimal(Valor) > ctrlNum.Maximum Or Double.IsNaN(Valor) Or Single.IsNaN(Valor) Then
                    MsgBoxOni(pMensaje & mvarCadenaTraduccion(779) &
                          ": " & Valor & "  [" & CStr(ctrlNum.Minimum) & "," & CStr(ctrlNum.Maximum) & "]. " & vbNewLine &
                          mvarCadenaTraduccion(780) & " " & CStr(ctrlNum.Maximum), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Valor = ctrlNum.Maximum
                End If
                Return CorreccionDecimal(Valor)
            End If
            Return (0)
        Catch ex As Exception
            ' Line breaks are stripped from the label so that the control name sits on one line
            ' next to the value and the exception text.
            MsgBoxOni(mvarCadenaTraduccion(445) & vbNewLine & vbNewLine &
                      pMensaje.Replace(vbNewLine, "") &
                      " = " & Valor & vbNewLine & vbNewLine & "  Error: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return (0)
        End Try

    End Function
    ''' <summary>
    ''' The current year, or the next leap year when the day does not exist in the current one
    ''' (29 February). A month out of range throws.
    ''' </summary>
    Private Function AnyoConElDia(Mes As Integer, Dia As Integer) As Integer
        Dim pAnyo As Integer = Now.Year
        ' A leap year ends the loop on its own. A day that the month never has, such as 31 in
        ' month 4, still returns a year, and the Date constructor in the caller then throws.
        Do Until Date.IsLeapYear(pAnyo) OrElse Date.DaysInMonth(pAnyo, Mes) >= Dia
            pAnyo += 1
        Loop
        Return pAnyo
    End Function
    ''' <summary>
    ''' The three parts arrive as strings and are converted implicitly by the Date constructor. A
    ''' non-date control, or any failure, returns the same fixed fallback date.
    ''' </summary>
    Private Function Verificar_Limites_Control_Fecha(ValorYear As String, ValorMonth As String, ValorDay As String, Ctrl As Control) As Date
        Dim pMensaje As String = ""
        Try
            pMensaje = Ctrl.Name
            If lstCtrlGeneral.ContainsKey(Ctrl.Name) Then
                pMensaje = lstCtrlGeneral(Ctrl.Name)(0) + ": " & vbNewLine & vbNewLine
            End If
            If TypeOf Ctrl Is SfDateTimeEdit Then
                Dim ctrlCbo As SfDateTimeEdit = CType(frmMain.Controls.Find(Ctrl.Name, True)(0), SfDateTimeEdit)
                If ctrlCbo.DateTimePattern = 1 Then
                    ' Only pattern 1 carries a year. Other patterns take the current year, or the
                    ' next leap year when the day does not exist in the current one.
                    Return New Date(ValorYear, ValorMonth, ValorDay)
                Else
                    ' The year is not read from ValorYear here. AnyoConElDia picks it, so a 29th
                    ' of February lands on a leap year.
                    Return New Date(AnyoConElDia(ValorMonth, ValorDay), ValorMonth, ValorDay)
                End If
            End If
            Return New Date(2000, 12, 31)
        Catch ex As Exception
            ' When month or day is 0 or 255, the failure is silent and only the fallback date
            ' comes back. Any other invalid date warns first.
            If Not ValorMonth = 0 And Not ValorMonth = 255 And Not ValorDay = 0 And Not ValorDay = 255 Then
                MsgBoxOni(pMensaje & mvarCadenaTraduccion(445) & vbNewLine & vbNewLine &
                          "Error: " & ex.Message & " (" & Ctrl.Name & ")", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            Return New Date(2000, 12, 31)
        End Try
    End Function

    ''' <summary>
    ''' Only the exact form dd/MM/yyyy is accepted, so a day or month without a leading zero fails,
    ''' and so does a day the month does not have. The parsed value is discarded.
    ''' </summary>
    Function EsFechaValida(fecha As String) As Boolean

        Dim pFecha As DateTime

        Return DateTime.TryParseExact(fecha, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, pFecha)
    End Function

End Module
