Imports Syncfusion.WinForms.ListView

Partial Module ModControles

    Function Rellenar_Controles_ESTADO_EXTRAS(ByVal datos() As Byte)
        Dim TamMsg, longBytesAleer, ContByte As Integer
        Dim Cadena, Cad1 As String

        Cadena = ""

        'hay que leer bytes
        ContByte = 11
        ' Any failed read, such as an index past the end of a short message, shows the message
        ' with the current byte index and resumes at the next statement. Every later read then
        ' fails too and shows its own message, and the function still returns True.
        On Error GoTo ErrorControlado

#Region " PESTAÑA CONFIGURAR "
        'INT8U Tipo_Panel
        f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = Verificar_Limites_Control(datos(ContByte), f05Configuracion.cmbConfProPanelesSolares)
        ' Fields are read in a fixed order from index 11. Each step must advance ContByte by the
        ' field's width, or every later field is read from the wrong byte.
        ContByte = ContByte + 1

        'INT8U Color_Modelo
        f05Configuracion.cmbConfProColor.SelectedIndex = Verificar_Limites_Control(datos(ContByte), f05Configuracion.cmbConfProColor)
        ContByte = ContByte + 1

        'indice 00-Nor 01-B1 02-A1 03-S1 04-Nor+ 05-B1+ 06-A1+
        f05Configuracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(datos(ContByte), f05Configuracion.cmbConfProDivergencia)
        ContByte = ContByte + 1

#End Region

        'INT8U Estado_Fotocelula
        frmMain.txtMainModoFotocelula.Text = Estado_Actual_Fotocelula(datos(ContByte))
        ContByte = ContByte + 1

        'INT8U Estado_Gps
        '0:Inactvo
        '1:pendiente de nombre de red
        '2:configurando comuniacion con las satelites
        '3: pendiente de obtener ubicacion secundaria
        '4: pendiente de obteberc inf completa
        Select Case datos(ContByte)
            Case 0 : frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(282) ' "Inactivo"
            Case 1 : frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(672)  '"Pendiente nombre de red"
            Case 2 : frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(673) '"Configurando comunicación con los satélites"
            Case 3 : frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(674)  '"Pendiente de obtener ubicación secundaria"
            Case 4 : frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(675) '"Pendiente de obtener info completa"
            Case Else : frmMain.txtMainGpsActivo.Text = " - " '"Sin datos"
        End Select
        ContByte = ContByte + 1


        'Voltage_Bateria (4 bytes)
        frmMain.txtMainVbat.Text = BytesToFloat(datos, ContByte, 4)
        ' Rounds to two decimals with a leading zero and no digit grouping, e.g. 12.3456 becomes
        ' "12.35" and 0.5 becomes "0.50".
        frmMain.txtMainVbat.Text = FormatNumber(frmMain.txtMainVbat.Text, 2, TriState.True, TriState.False, TriState.False)
        ' Copied before the " V" suffix is added below, so the remote-control screen shows the
        ' number without the unit.
        f05Telemandos.txtTestTensionBateria.Text = frmMain.txtMainVbat.Text
        ' The battery voltage takes 4 bytes, so the index moves by 4 and not 1.
        ContByte = ContByte + 4

        'INT8U Estado_Bluetooth
        frmMain.txtMainBluetoothActivado.Text = IIf(datos(ContByte) = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
        ContByte = ContByte + 1

        'INT8U Estado_Irda
        frmMain.txtMainIrdaActivado.Text = IIf(datos(ContByte) = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))


        If Double.IsNaN(frmMain.txtMainVbat.Text) Then frmMain.txtMainVbat.Text = "-"
        If Double.IsNaN(f05Telemandos.txtTestTensionBateria.Text) Then f05Telemandos.txtTestTensionBateria.Text = "-"

        ' The unit is added only when the text has neither "V" nor "-". The "-" placeholder, and
        ' any negative reading, stay without it.
        If InStr(frmMain.txtMainVbat.Text, "V") = 0 And InStr(frmMain.txtMainVbat.Text, "-") = 0 Then frmMain.txtMainVbat.Text = frmMain.txtMainVbat.Text + " V"

        Return True
        Exit Function

ErrorControlado:

        ' The byte index is added to the message so the failing field can be found.
        MsgBoxOni(mvarCadenaTraduccion(550) & ContByte, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next


    End Function

    Function Rellenar_Controles_ALARMAS(ByVal datos() As Byte)
        Dim TamMsg, longBytesAleer, ContByte As Integer
        Dim Total As String
        Dim resultado() As String

        ContByte = 11
        On Error GoTo ErrorControlado
        Total = ""

        'valor de alarmas post 1.1.5
        'Err_Sincronizando_GPS
        'Err_Comunicaciones
        'Alarma energia baja1
        'Alarma energia baja2


        'valor 1: Err_Sincronizando_GPS
        If datos(ContByte) = 1 Then Total = Total & "- " & mvarCadenaTraduccion(227) & vbCrLf
        ' An alarm counts only when its byte is exactly 1. Any other value is treated as no alarm.
        ContByte = ContByte + 1

        'valor 1: Err_Comunicaciones
        If datos(ContByte) = 1 Then Total = Total & "- " & mvarCadenaTraduccion(233) & vbCrLf
        ContByte = ContByte + 1

        'valor 1: Alarma energia baja1 
        If datos(ContByte) = 1 Then Total = Total & "- " & mvarCadenaTraduccion(572) & vbCrLf
        ContByte = ContByte + 1

        'valor 1: Alarma energia baja2 
        If datos(ContByte) = 1 Then Total = Total & "- " & mvarCadenaTraduccion(573) & vbCrLf
        ContByte = ContByte + 1

        resultado = Split(Total, vbCrLf)
        ' Every alarm line ends in vbCrLf, so Split gives one extra empty element. Two alarms give
        ' 3 pieces and a count of 2. No alarms give one empty piece and a count of 0.
        f05Telemandos.txtTelemandosAlarmas.Text = mvarCadenaTraduccion(cFrase_Alarmas) & ": " & resultado.Count - 1 & vbCrLf & Total
        ' The information screen gets exactly the same text as the remote-control screen.
        f05Informacion.txtInformacionAlarmas.Text = f05Telemandos.txtTelemandosAlarmas.Text

        Return True
        Exit Function

ErrorControlado:

        MsgBoxOni(mvarCadenaTraduccion(551) & ContByte, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next


    End Function

    ''' <summary>
    ''' Maps the photocell state byte to its translated text. Values outside 0 to 6 give " - ".
    ''' </summary>
    Public Function Estado_Actual_Fotocelula(ByVal valor As Integer) As String
        Try
            Dim cadena As String = ""
            Select Case valor
                Case 0 : cadena = mvarCadenaTraduccion(367)  '"FC. Desactivada"
                Case 1 : cadena = mvarCadenaTraduccion(368)  '"FC. Pendiente de luz"
                Case 2 : cadena = mvarCadenaTraduccion(369) '"FC. Pendiente de oscuridad1"
                Case 3 : cadena = mvarCadenaTraduccion(370) '"FC. Encendido motor cmd"
                Case 4 : cadena = mvarCadenaTraduccion(371)   '"FC. Verificado vel0"
                Case 5 : cadena = mvarCadenaTraduccion(372)   '"FC. Pendiente de oscuridad2"
                Case 6 : cadena = mvarCadenaTraduccion(671)
                Case Else : cadena = " - " '"Sin datos"
            End Select

            Return cadena
        Catch ex As Exception
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' Maps the charging phase to its text with a leading space. Values outside 0 to 5 give just "
    ''' ".
    ''' </summary>
    Public Function Estado_Actual_FaseCarga(ByVal valor As Integer) As String

        Try
            Dim cadena As String = ""
            Select Case valor
                Case 0 : cadena = mvarCadenaTraduccion(664) ' " No Carga"
                Case 1 : cadena = mvarCadenaTraduccion(665) '" Fase Debug"
                Case 2 : cadena = mvarCadenaTraduccion(666) '" Lanzamiento"
                Case 3 : cadena = mvarCadenaTraduccion(667) '" Transición"
                Case 4 : cadena = mvarCadenaTraduccion(668) '" Carga"
                Case 5 : cadena = mvarCadenaTraduccion(581) '" Cargada"
                    ' Only the charged text is recased: first letter upper, the rest lower.
                    cadena = UCase(Mid(cadena, 1, 1)) & LCase(Mid(cadena, 2, cadena.Length))
            End Select
            Return " " + cadena
        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Puts a received value into a control according to its type. It returns False only for an
    ''' empty value, a failed inner assignment or an outer error.
    ''' </summary>
    Function Rellenar_Control(ByVal Ctrl As Control, ByVal Valor_Control As String) As Boolean
        'Nombre del control
        'Contorl.Text es la propiedad de control que se le asigna el valor recibido
        'la funcion del tipo  Booleano para informar si se ha podido modificar el valor

        Try
            Dim text As String = Ctrl.Name

            'comprobar que no estan vazios los valores
            If Valor_Control = "" Then
                Return False
            End If

            Dim valAnterior, valnuevorecibido As String
            valAnterior = ""
            valnuevorecibido = ""
            ' Errors in any type branch are caught here and reported as False. The control keeps
            ' whatever state it reached.
            Try
                Dim nombreFormulario As String = Ctrl.FindForm.Name

                '1.4.42
                If mvarPermitirCambioDeColorControles Then
                    ' The colour is reset before the value is set, so a red mark from an earlier
                    ' change does not stay.
                    Ctrl.ForeColor() = Color.Black
                    If TypeOf Ctrl Is CheckBox Then Ctrl.ForeColor() = COLOR_AZUL_TELSAREX
                End If

                ' TextBoxExt is excluded here so that it reaches its own branch below.
                If (TypeOf Ctrl Is TextBox Or TypeOf Ctrl Is Label Or TypeOf Ctrl Is MaskedTextBox Or TypeOf Ctrl Is Syncfusion.WinForms.Input.SfNumericTextBox) And Not TypeOf Ctrl Is Syncfusion.Windows.Forms.Tools.TextBoxExt Then
                    valAnterior = Ctrl.Text
                    'rellenamos el controlcon el valor recibido
                    If IsNumeric(Valor_Control) Then
                        Ctrl.Text = CorreccionDecimal(Valor_Control)
                    Else
                        Ctrl.Text = Valor_Control
                    End If
                    valnuevorecibido = Ctrl.Text

                ElseIf TypeOf Ctrl Is Syncfusion.Windows.Forms.Tools.TextBoxExt Then
                    'comprobamos que no sea un valor numerico
                    'si lo es , formateamos como entero para evitar que la funcion coreecionDeciaml añada decimales
                    If IsNumeric(Ctrl.Text) And InStr(Ctrl.Text, ".") = 0 And InStr(Ctrl.Text, ",") = 0 Then
                        valAnterior = CInt(Ctrl.Text)
                    Else
                        valAnterior = Ctrl.Text
                    End If


                    'rellenamos el controlcon el valor recibido
                    If IsNumeric(Valor_Control) Then
                        Ctrl.Text = CorreccionDecimal(Valor_Control)
                    Else
                        Ctrl.Text = Valor_Control
                    End If
                    valnuevorecibido = Ctrl.Text

                    '1.4.2017
                ElseIf TypeOf Ctrl Is ComboBox Then
                    ' The control is looked up by name under frmMain and not used directly. If no
                    ' match exists, the (0) index throws and the inner Catch drops the update.
                    Dim combo As ComboBox = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), ComboBox)



                    valAnterior = combo.Text


                    'rellenamos el controlcon el valor recibido
                    Try
                        ' The selection is cleared first, so a value that CInt cannot convert
                        ' leaves the combo empty instead of showing the old value.
                        combo.SelectedIndex = -1
                        combo.Text = ""
                    Catch ex As Exception
                        combo.Text = ""
                    End Try


                    combo.SelectedIndex = CInt(Valor_Control)

                    valnuevorecibido = combo.Text
                ElseIf TypeOf Ctrl Is Syncfusion.WinForms.ListView.SfComboBox Then
                    Dim combo As Syncfusion.WinForms.ListView.SfComboBox = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), Syncfusion.WinForms.ListView.SfComboBox)
                    valAnterior = combo.Text
                    'rellenamos el controlcon el valor recibido
                    Try
                        combo.SelectedIndex = -1
                        combo.Text = ""
                    Catch ex As Exception
                        combo.Text = ""
                    End Try


                    ' A value at or past the list length falls back to the first item and tells
                    ' the user.
                    If Valor_Control < combo.DataSource.count Then
                        combo.SelectedIndex = CInt(Valor_Control)
                        valnuevorecibido = combo.Text
                    Else
                        'el valor recibido esta fuera de la lista: se asigna el primer elemento y se avisa
                        combo.SelectedIndex = 0
                        valnuevorecibido = combo.Text
                        MsgBoxOni(mvarCadenaTraduccion(681) & ": " & valnuevorecibido & " (" & combo.Name & ")", MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)

                    End If

                    '1.4.42
                    If mvarPermitirCambioDeColorControles AndAlso valAnterior <> valnuevorecibido Then
                        ' When colour changes are allowed, red marks a value that differs from the
                        ' one shown before.
                        combo.Style.ReadOnlyEditorStyle.ForeColor = Color.Red
                    Else
                        combo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
                    End If

                ElseIf TypeOf Ctrl Is NumericUpDown Then
                    'Si estamos en el caso de NumericUpDown
                    Dim numeric As NumericUpDown = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), NumericUpDown)
                    valAnterior = numeric.Value
                    'rellenamos el controlcon el valor recibido
                    If Not IsNumeric(Valor_Control) Then
                        'Leemos el valor minimo
                        numeric.Value = Math.Max(0, numeric.Minimum)
                    Else

                        'comprobamos que no esta por debajo el valor minimo o por arriba del maximo
                        'corremos el valor de Valor_control para que el control  acepte el valor
                        If CorreccionDecimal(Valor_Control) < numeric.Minimum Then
                            ' Values are clamped into range before assignment. With Minimum 0 and
                            ' Maximum 100, "150" becomes 100.
                            Valor_Control = numeric.Minimum
                        ElseIf CorreccionDecimal(Valor_Control) > numeric.Maximum Then
                            Valor_Control = numeric.Maximum
                        End If
                        numeric.Value = CorreccionDecimal(Valor_Control)
                    End If

                    valnuevorecibido = numeric.Value
                ElseIf TypeOf Ctrl Is CheckBox Then
                    'si es un objeto  Check
                    Dim check As CheckBox = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), CheckBox)
                    valAnterior = check.Checked
                    'asignamos el valor
                    check.Checked = False
                    check.Checked = CBool(Valor_Control)
                    check.Refresh()
                    valnuevorecibido = check.Checked
                ElseIf TypeOf Ctrl Is RadioButton Then
                    'Si estamos en el controlv es un radiobox
                    Dim Radio As RadioButton = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), RadioButton)
                    valAnterior = Radio.Checked
                    Radio.Checked = CBool(Valor_Control)
                    valnuevorecibido = Radio.Checked
                ElseIf TypeOf Ctrl Is Syncfusion.WinForms.Input.SfDateTimeEdit Then
                    'Si estamos en el controlv es un Syncfusion.WinForms.Input.SfDateTimeEdit
                    Dim sfdtp As Syncfusion.WinForms.Input.SfDateTimeEdit = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), Syncfusion.WinForms.Input.SfDateTimeEdit)
                    valAnterior = sfdtp.Value.Value.Day.ToString().PadLeft(2, "0"c) & sfdtp.Value.Value.Month.ToString().PadLeft(2, "0"c)
                    ' "0000" would give month 0, which Date rejects, so it becomes 1 January.
                    If Valor_Control = "0000" Then
                        Valor_Control = "0101"
                    End If
                    ' The value is read as DDMM in the current year, e.g. "2512" becomes 25
                    ' December; 29 February takes the next leap year.
                    sfdtp.Value = New Date(AnyoConElDia(Valor_Control.Substring(2, 2), Valor_Control.Substring(0, 2)), CInt(Valor_Control.Substring(2, 2)), CInt(Valor_Control.Substring(0, 2)))
                    valnuevorecibido = sfdtp.Value.Value.Day.ToString().PadLeft(2, "0"c) & sfdtp.Value.Value.Month.ToString().PadLeft(2, "0"c)

                    '1.4.106
                    If mvarPermitirCambioDeColorControles AndAlso valAnterior <> valnuevorecibido Then
                        sfdtp.Style.ForeColor = Color.Red
                    Else
                        sfdtp.Style.ForeColor = Color.Black
                    End If
                End If
            Catch ex As Exception
                ModificarFormato_ControlesCasosEspeciales()
                Return False
            End Try

            ' Runs after every value that was set.
            ModificarFormato_ControlesCasosEspeciales()
            Return True
        Catch ex As Exception
            Return False

        End Try

    End Function


End Module
