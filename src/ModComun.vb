' Shared helpers for a WinForms tool that talks to a connected device over a COM port: a trace
' console writer, decimal-separator fixes, a CRC-16 over byte frames, conversions between device
' byte layouts and display values, and handling of the text replies that identify or reject a
' device. Edits on registered controls flow from DetectarCambioDeContenido, which attaches
' CambioContenido, to ActualizarFormCambioContenido, which walks up to the owning form and sets
' its mvarFormularioModificado flag. ProcesadoComun_RespuestaValorada checks each reply in a fixed
' order, sets mvarTimeOutDuranteLecturaBaliza, may clear PRIMER_INTENTO_DE_CONEXION, and may
' reload the main form or hand over to CambioDeSoftware_aPeticionCliente, which starts another
' executable and ends this process. State is shared through public module fields and the default
' instances of the forms, so these routines act directly on whatever those instances currently
' hold.
Imports System.Linq
Imports System.Text
Imports System.Threading
Imports System.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports System.IO.File
Imports System.IO
Imports Syncfusion.WinForms.Input
Imports Syncfusion.WinForms.Input.Events
Imports Syncfusion.WinForms.ListView

Module ModComun

    ''' <summary>
    ''' Read once when the module is initialised, so a culture change while the program runs does
    ''' not update it.
    ''' </summary>
    Public SG As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern

    Public mvarEjecutandoseAccion As Boolean = False
    Public mvarModoLecturaBaliza As Boolean = False

    'BASE DE DATOS RITMOS
    Public mvarNumIncidenciasTotales As Integer = 0
    Public mvarNumIncidenciasActuales As Byte = 0
    Public mvarLecturaIncidencias() As Byte = {}
    Public mvarLecturaLog() As Byte = {}
    Public mvarResultadoLog As String = ""
    Public lstErrores() As String = {}

    Public mvarRutaFicheroImportadoDesdeFrmSeleccion As String = ""

    ''' <summary>
    ''' Captured once at module initialisation from the current culture; mvarSimboloDecimalMalo
    ''' stays empty until Detectar_Simbolo_Decimal derives it from this value.
    ''' </summary>
    Public mvarSimboloDecimalBueno As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    Public mvarSimboloDecimalMalo As String = ""

    Public Const CTE_NUM_BYTES_X_INCIDENCIA As Integer = 8
    Public Const CTE_NUM_BYTES_LOG As Integer = 71 'En dispositivo son 64 bytes por incidencia
    Public Const CTE_NUM_MAX_INCIDENCIAS_LOG As Integer = 100

    ''' <summary>
    ''' Direction codes for MostrarTextoConsola: TX is shown in green, and any value other than TX,
    ''' not only RX, is shown as received text in light yellow.
    ''' </summary>
    Public Const RX As Byte = 0
    Public Const TX As Byte = 1

    '*********************************************************
    'CONSOLA DE TRAZAS
    '*********************************************************

    Public Sub MostrarTextoConsola(texto As String, IO As Byte)
        'Solo actua si esta abierta
        Dim Estaabierta As Boolean = False
        ' The check is by form Name, so text is written only while a form named frmConsola is
        ' open; otherwise the call returns without touching the console's default instance.
        For Each f As Form In My.Application.OpenForms
            If f.Name = "frmConsola" Then Estaabierta = True
        Next
        If Not Estaabierta Then
            Exit Sub
        End If

        ' Remembering where the new text starts lets only the appended line, with its leading line
        ' break and timestamp, be selected and coloured.
        Dim posinicial As Integer = frmConsola.rtbConsola.TextLength

        ' Example: texto "ABC" with IO = TX appends a new line "TX #<current date and time>:
        ' ABC", colours it green and scrolls the caret into view.
        If IO = TX Then
            frmConsola.rtbConsola.AppendText(vbCrLf + "TX #" + CStr(Now()) + ":  " + texto)
            frmConsola.rtbConsola.Select(posinicial, frmConsola.rtbConsola.TextLength - posinicial)
            frmConsola.rtbConsola.SelectionColor = Color.Green
        Else
            frmConsola.rtbConsola.AppendText(vbCrLf + "RX #" + CStr(Now()) + ":  " + texto)
            frmConsola.rtbConsola.Select(posinicial, frmConsola.rtbConsola.TextLength - posinicial)
            frmConsola.rtbConsola.SelectionColor = Color.LightYellow
        End If

        frmConsola.rtbConsola.ScrollToCaret()
    End Sub

    '*********************************************************
    'FUNCIONES DE TOOLS
    '*********************************************************

    Public Function CorreccionDecimal(Entrada As String) As String
        Try
            Dim simboloDecimalSO = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim simboloDecimalIn As String

            ' The input's separator is guessed from the presence of a dot: any dot means
            ' dot-separated, otherwise comma is assumed, which also covers input with no
            ' separator, where Replace finds nothing. Example: "12.5" on a comma system returns
            ' "12,5", "12,5" on a dot system returns "12.5", and "12" is returned unchanged.
            If InStr(Entrada, ".") > 0 Then
                simboloDecimalIn = "."
            Else
                simboloDecimalIn = ","
            End If

            If simboloDecimalIn = simboloDecimalSO Then
                Return Entrada
            Else
                Return Strings.Replace(Entrada, simboloDecimalIn, simboloDecimalSO)
            End If
        Catch ex As Exception
            Console.WriteLine("CorreccionDecimal: " + ex.Message)
            Return Entrada
        End Try
    End Function

    Public Function CorreccionDecimal_EnCadena(Entrada As String) As String
        Try
            Dim simboloDecimalSO = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            ' Unlike CorreccionDecimal, dots and commas are both replaced everywhere, so every one
            ' of them becomes the system separator; "1.5;2,5" gives "1,5;2,5" on a comma system
            ' and "1.5;2.5" on a dot system.
            Entrada = Entrada.Replace(".", simboloDecimalSO).Replace(",", simboloDecimalSO)
            Return Entrada
        Catch ex As Exception
            Console.WriteLine("CorreccionDecimal: " + ex.Message)
            Return Entrada
        End Try
    End Function

    ''' <summary>
    ''' Waits on the calling UI thread by spinning on the clock and pumping the message loop with
    ''' DoEvents, so windows keep repainting and queued events such as clicks or timer ticks can run
    ''' inside the wait. Zero or negative values return at once; because the end time comes from
    ''' Now, a change of the system clock during the wait lengthens or shortens it.
    ''' </summary>
    Public Sub Mi_Sleep(MiliSegundosIn As Integer)
        'Es un sleep dentro del hilo principal (con calma)
        Try
            Dim myStartTime As TimeSpan
            Dim MyCurrentTime As TimeSpan
            myStartTime = New TimeSpan(Now.Ticks)
            MyCurrentTime = myStartTime.Add(New TimeSpan(0, 0, 0, 0, MiliSegundosIn))
            While New TimeSpan(Now.Ticks) < MyCurrentTime
                Try
                    System.Windows.Forms.Application.DoEvents()
                Catch ex As Exception
                    'No hacemos nada
                End Try
            End While
        Catch ex As Exception
            'No hacemos nada
        End Try
    End Sub

    ''' <summary>
    ''' Computes a 16-bit CRC over trama(0) to trama(limite) inclusive, starting from &amp;HFFFF and
    ''' applying the reflected polynomial &amp;HA001 bit by bit. With AddCRC_Trama True and more
    ''' than three bytes, the result is written into the last two bytes, high byte first, so the
    ''' caller must reserve them and pass a limite that stops before them, as VerificarCRC16 does
    ''' with Length - 3. Any exception returns 0.
    ''' </summary>
    Public Function CalcularCRC16(ByRef trama() As Byte, ByVal limite As Integer, ByVal AddCRC_Trama As Boolean) As UInt16
        Try
            ' A limite past the end is clamped to the last index, so a 6-byte frame with limite 10
            ' is processed over indexes 0 to 5, which then includes the trailing CRC slots.
            If trama.Length < limite Then
                limite = trama.Length - 1
            End If
            Dim ucCRC16Hi As Long = &HFFFF
            For i = 0 To limite
                ucCRC16Hi = ucCRC16Hi Xor trama(i)
                For j As Integer = 0 To 7
                    Dim ucLSBit As Long = (ucCRC16Hi) And &H1
                    ' Dividing the masked even value by 2 and masking with &H7FFF is a logical
                    ' right shift of the 16-bit register; the bit shifted out, kept in ucLSBit,
                    ' decides whether the polynomial is applied.
                    ucCRC16Hi = CLng((ucCRC16Hi And &HFFFE) / 2) And &H7FFF
                    If ucLSBit > 0 Then ucCRC16Hi = ucCRC16Hi Xor &HA001
                Next
            Next
            If AddCRC_Trama = True Then
                If trama.Length > 3 Then
                    ' Example: a CRC of &H1234 stores &H12 at Length - 2 and &H34 at Length - 1.
                    ' Frames of three bytes or fewer are left untouched, but the CRC is still
                    ' returned.
                    Dim CRCH As Byte = CByte(ucCRC16Hi \ 256)
                    Dim CRCL As Byte = CByte(ucCRC16Hi Mod &H100)
                    trama(trama.Length - 2) = CRCH
                    trama(trama.Length - 1) = CRCL
                End If
            End If
            Return CUShort(ucCRC16Hi)
        Catch ex As Exception
            Console.WriteLine("Fallo CRC: " + ex.Message)
            Return 0
        End Try
    End Function

    Public Function VerificarCRC16(trama() As Byte) As Boolean
        Try
            ' Length - 3 makes CalcularCRC16 cover every byte except the two trailing CRC bytes;
            ' for a 10-byte frame, indexes 0 to 7 are checked against trama(8) * 256 + trama(9).
            ' With AddCRC_Trama False the frame itself is not modified.
            Dim crcverif As UInt16 = CalcularCRC16(trama, trama.Length - 3, False)
            ' The stored value is read high byte first, matching how CalcularCRC16 writes it; an
            ' exception, such as from a frame too short to hold both bytes, returns False.
            Dim crctrama As UInt16 = trama(trama.Length - 2) * 256 + trama(trama.Length - 1)
            If crcverif = crctrama Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Console.WriteLine("VerificarCRC16: " + ex.Message)
            Return False
        End Try
    End Function

    'Copia independiente de una trama, para guardarla en una lista de tramas
    Public Function ArrayCopy(ByVal TramaIn() As Byte) As Byte()
        Return CType(TramaIn.Clone(), Byte())
    End Function

    Public Sub AddTitleGbox(gboxIn As GradientPanelExt, Titulo As String, Optional Ancho As Integer = 200)
        Try
            ' Clearing the existing primitives first makes repeated calls replace the title
            ' instead of stacking another text on the panel.
            If gboxIn.Primitives.Count > 0 Then gboxIn.Primitives.Clear()
            Dim MitextField = New TextPrimitive()
            MitextField.Alignment = CType(2, Syncfusion.Windows.Forms.Tools.Alignment)
            MitextField.BorderColor = Color.Transparent
            MitextField.Size = New Drawing.Size(Ancho, 20)
            MitextField.Text = Titulo
            MitextField.TextFont = New Font("Roboto", 10, FontStyle.Bold)
            MitextField.TextColor = COLOR_AZUL_TELSAREX
            ' On scaled displays the point size is divided by the scale and rounded by CInt: 1.25
            ' gives 8, 1.5 gives 7 (6.67 rounded) and 2 gives 5; at a scale of 1 or below the
            ' 10-point font set above is kept.
            If mvarEscalaDPI > 1 Then
                MitextField.TextFont = New Font("Roboto", CInt(10 / mvarEscalaDPI), FontStyle.Bold)
            End If
            gboxIn.Primitives.AddRange(New Primitive() {MitextField})
        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Attaches CambioContenido to every control named in the lists GetListaControles returns,
    ''' choosing the event by control type: CheckedChanged, ValueChanged, SelectedIndexChanged, or
    ''' TextChanged for anything else. Handlers are only added, never removed, so calling this twice
    ''' on the same form makes each change raise CambioContenido twice.
    ''' </summary>
    Public Sub DetectarCambioDeContenido(ByRef frmIn As Form)
        'FUNCION EN REVISION NO UTILIZAR TODAVIA.
        Try
            Dim camposSinEvento As New Generic.SortedList(Of String, String())

            ' The first three characters of the form name are dropped, so "frm05Telemandos" gives "05Telemandos".
            ' The forms below use their own lists instead.
            Dim aCuales() As String = {frmIn.Name.Substring(3)}

            aCuales = {frmIn.Name.Substring(3)}

            ' Comparing with the Name of each default form instance picks a fixed list of group
            ' names for those forms; any other form keeps the single entry derived from its own
            ' name.
            If frmIn.Name = f05Ritmos.Name Then
                aCuales = {"Ritmos", "Power1", "Power2", "Power3"}
            ElseIf frmIn.Name = f05Comunicacion.Name Then
                aCuales = {"Comunicacion"}
            ElseIf frmIn.Name = f05Configuracion.Name Then
                aCuales = {"ConfigPro", "Calculos"}
            ElseIf frmIn.Name = f05GPS.Name Then
                aCuales = {"GPS", "EstGPSp3"}
            ElseIf frmIn.Name = f05Fotocelula.Name Then
                aCuales = {"Fotocelula"}
            End If

            For x = 0 To aCuales.Count - 1

                'APLICAR A TODOS LOS CONTROLES DEL FORMULARIO Y  MODIFICAR EL CONTENIDO DEL CHECK
                'NUEVO=TODOS LOS CONTROLES NUEVOS SE TRATARAN MEDIANTE UN LISTADO DE CONTROLES EN UN MODULO
                '(PERMITIRA COMPROBAR CUALES SON MODIFICABLES Y CUALES NO)

                camposSinEvento.Clear()

                camposSinEvento = GetListaControles(aCuales(x))
                Dim ctrlIn As Control
                For i = 0 To camposSinEvento.Count - 1
                    ' Find searches nested containers and the first match is used; if a listed
                    ' name has no control, indexing the empty result throws and the outer Catch
                    ' silently skips all remaining controls and lists.
                    ctrlIn = frmIn.Controls.Find(camposSinEvento.Keys(i), True)(0)
                    If TypeOf (ctrlIn) Is CheckBox Then
                        AddHandler (CType(ctrlIn, CheckBox).CheckedChanged), AddressOf CambioContenido
                    ElseIf TypeOf (ctrlIn) Is NumericUpDown Then
                        AddHandler (CType(ctrlIn, NumericUpDown).ValueChanged), AddressOf CambioContenido
                    ElseIf TypeOf (ctrlIn) Is SfDateTimeEdit Then
                        AddHandler (CType(ctrlIn, SfDateTimeEdit).ValueChanged), AddressOf CambioContenido
                    ElseIf TypeOf (ctrlIn) Is SfComboBox Then
                        AddHandler (CType(ctrlIn, SfComboBox).SelectedIndexChanged), AddressOf CambioContenido
                    Else
                        AddHandler ctrlIn.TextChanged, AddressOf CambioContenido
                    End If
                Next
            Next
        Catch ex As Exception
            'NO HACEMOS NADA
        End Try
    End Sub

    ''' <summary>
    ''' Runs for every hooked change; while mvarPermitirCambioDeColorControles is False the change
    ''' is ignored entirely, so nothing is coloured and no form is marked as modified.
    ''' </summary>
    Private Sub CambioContenido(sender As Object, e As EventArgs)
        Try
            If mvarPermitirCambioDeColorControles = True Then
                ' sender is typed Object, so these member accesses are late-bound and rely on
                ' Option Strict being off; the two Syncfusion editors are coloured through their
                ' Style objects, every other control through ForeColor.
                If TypeOf sender Is SfDateTimeEdit Then
                    sender.Style.ForeColor = Color.Red
                ElseIf TypeOf sender Is SfComboBox Then
                    sender.Style.ReadOnlyEditorStyle.ForeColor = Color.Red
                Else
                    sender.ForeColor = System.Drawing.Color.Red
                End If
                ActualizarFormCambioContenido(sender)
            End If
        Catch ex As Exception
            'No hacemos nada.
        End Try
    End Sub

    ''' <summary>
    ''' Climbs the parent chain to the owning Form, recording TabPageAdv names on the way; since the
    ''' name is overwritten at each level, TabPageIn ends up holding the outermost tab page, not the
    ''' nearest one. A control with no Form ancestor reaches Nothing, throws on Parent and is
    ''' ignored by the Catch.
    ''' </summary>
    Private Sub ActualizarFormCambioContenido(ctrlIn As Control)
        Try
            Dim formIn As Control = ctrlIn.Parent
            Dim TabPageIn As String = ""
            While Not TypeOf (formIn) Is Form
                If TypeOf (formIn) Is TabPageAdv Then
                    TabPageIn = formIn.Name
                End If
                formIn = formIn.Parent
            End While
            ' Only the listed forms get a flag; a change on any other form is walked up but has no
            ' effect.
            Select Case formIn.Name
                Case f05Comunicacion.Name
                    f05Comunicacion.mvarFormularioModificado = True
                Case f05Fotocelula.Name
                    f05Fotocelula.mvarFormularioModificado = True
                Case f05GPS.Name
                    f05GPS.mvarFormularioModificado = True
                Case f05Informacion.Name
                    f05Informacion.mvarFormularioModificado = True
                Case f05Ritmos.Name
                    f05Ritmos.mvarFormularioModificado = True
                    ' An edit anywhere on the rhythms form clears mvarTeclaSalvacion, whatever tab
                    ' page it happened on.
                    f05Ritmos.mvarTeclaSalvacion = False
                    ' Verification is reset, and the cursor guard (tmrGetCursor) started, only for
                    ' edits inside the main rhythm tab, and only when the calculation tables exist.
                    If f05Ritmos.ComprobarExistenciaTablasCalculosRitmos(False) And TabPageIn = f05Ritmos.tabRitmosPrincipal.Name Then
                        f05Ritmos.mvarRitmoVerficado = False
                        ' 19/11/2024
                        frmMain.tmrGetCursor.Enabled = True
                    End If
                Case f05Telemandos.Name
                    f05Telemandos.mvarFormularioModificado = True
                Case fTest.Name
                    fTest.mvarFormularioModificado = True
            End Select
        Catch ex As Exception
            'No hacemos nada.
        End Try
    End Sub

    '*********************************************************
    'EVENTOS MI BLUERV
    '*********************************************************

    Public Function ProcesadoComun_RespuestaValorada(RespuestaIn As String) As Boolean
        'Devuelve true si puede procesar la respuesta, falso si NO puede leerla 

        On Error Resume Next
        ' With On Error Resume Next in force, a failing statement, such as reading SelectedItem
        ' when nothing is selected in the port list, is skipped and execution continues on the
        ' next line. The flag is cleared on entry, so it is True on return only from branches that
        ' set it; the StopComunicacion, RecepcionEnMicroCortado and COM_Ocupado branches return
        ' False with it still False.
        mvarTimeOutDuranteLecturaBaliza = False

        ' Branches are tested in order and matching is by substring, so a reply containing several
        ' markers is handled by the earliest matching branch.
        If InStr(RespuestaIn, mvarCadenaTraduccion(529)) > 0 Then
            '------------------------------------------------------------------
            'He recibido respuesta de que la baliza a la que estoy conectado, tiene un puerto COM diferente al seleccionado
            '------------------------------------------------------------------
            mvarTimeOutDuranteLecturaBaliza = True
            MsgBoxOni(mvarCadenaTraduccion(529), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        ElseIf InStr(RespuestaIn, "OTRO_DISPOSITIVO") > 0 Then
            '------------------------------------------------------------------
            'He conectado a un modem radio que esta conctado al Equipo. Pues sigo buscando el dispositivo.
            '-----------------------------------------------------------------
            ' 22/01/2025
            MsgBoxOni(mvarCadenaTraduccion(615), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            mvarTimeOutDuranteLecturaBaliza = True 'Vuelvo a poner en Time_Out.
            ' The device-type branches all require PRIMER_INTENTO_DE_CONEXION to be True, so after
            ' this they no longer fire for later replies while it stays False.
            PRIMER_INTENTO_DE_CONEXION = False
            Return False
        ElseIf (InStr(RespuestaIn, "DISPOSITIVO_B360") > 0 Or InStr(RespuestaIn, "DISPOSITIVO_MF20") > 0) And PRIMER_INTENTO_DE_CONEXION = True Then
            '------------------------------------------------------------------
            'He recibido respuesta de que la baliza a la que estoy conectado, y es una version diferente de software
            '------------------------------------------------------------------
            PRIMER_INTENTO_DE_CONEXION = False
            'Llamar a programa externo
            CambioDeSoftware_aPeticionCliente(RespuestaIn)
            ' If the user accepts and the executable exists, CambioDeSoftware_aPeticionCliente
            ' ends the process and this line is never reached; it runs when the user declines or
            ' the executable is missing.
            mvarTimeOutDuranteLecturaBaliza = True
            Return False

        ElseIf InStr(RespuestaIn, "DISPOSITIVO_MF09") > 0 And PRIMER_INTENTO_DE_CONEXION = True Then
            '------------------------------------------------------------------
            'He recibido respuesta de que la baliza a la que estoy conectado, y es una version diferente de software
            '------------------------------------------------------------------
            PRIMER_INTENTO_DE_CONEXION = False
            ' On Yes the port is closed, the type is switched and, when the companion executable
            ' exists in the startup folder, the main form is hidden, given two seconds of message
            ' pumping, reloaded for the new type and shown again; the executable is only checked
            ' for here, not started. Either way the reply is reported as not processable.
            If MsgBoxOni(mvarCadenaTraduccion(741) + " " + mvarCadenaTraduccion(742), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.Yes Then
                DesconectarCom() 'AÑADIDO 02/03/2023
                mvarTipoBaliza = CTE_TIPO_BALIZA_MF09
                If System.IO.File.Exists(Application.StartupPath + "\" + "smartcomMF07.exe") Then
                    ' Only an entry of the form "COMn" is copied: "COM3" minus "COM" is "3", which
                    ' is numeric, so PUERTO_COM_SELECCION_ACTUAL becomes "COM3"; other entries
                    ' leave it unchanged.
                    If IsNumeric(frmMain.cmbListaPuertos.SelectedItem.ToString.Replace("COM", "")) Then PUERTO_COM_SELECCION_ACTUAL = CStr(frmMain.cmbListaPuertos.SelectedItem)

                    ' 19/11/2024
                    frmMain.Hide()
                    Mi_Sleep(2000)
                    frmMain.Cargar_Parametros_Segun_TipoBaliza(True)
                    frmMain.Show()
                    Mi_Sleep(500)

                Else
                    MsgBoxOni(mvarCadenaTraduccion(627), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing) '"No se ha encontrado el archivo ejecutable. (smartcomMF07.exe). Imposible realizar CAMBIO DE SOFTWARE."
                End If
            End If
            mvarTimeOutDuranteLecturaBaliza = True
            Return False


        ElseIf InStr(RespuestaIn, "DISPOSITIVO_MF08") > 0 And PRIMER_INTENTO_DE_CONEXION = True Then
            '------------------------------------------------------------------
            'Termina el proceso de Cambio de Software.
            '------------------------------------------------------------------

            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                ' This MF08 branch completes a switch made from the MF09 branch: with
                ' mvarTipoBaliza at MF09 it returns to MF08, reloads and starts a fresh read,
                ' reporting success. With any other type it leaves this If chain with
                ' PRIMER_INTENTO_DE_CONEXION still True and reaches the second MF08 test below.
                DesconectarCom()
                mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 'SE VUELVE A PONER EN MF-08.
                PRIMER_INTENTO_DE_CONEXION = False 'Esta en falso. Sino vuelve a repetirse el mensaje.
                If IsNumeric(frmMain.cmbListaPuertos.SelectedItem.ToString.Replace("COM", "")) Then PUERTO_COM_SELECCION_ACTUAL = CStr(frmMain.cmbListaPuertos.SelectedItem)
                frmMain.Cargar_Parametros_Segun_TipoBaliza(True)
                ' Calling the click handler directly with Nothing arguments re-runs the read
                ' sequence as if the button had been pressed.
                frmMain.BtnLeerBaliza_Click(Nothing, Nothing)
                Return True
            End If
        End If

        ' A second If chain, reached when nothing above returned, including an MF08 reply while
        ' mvarTipoBaliza is not MF09. The TimeOut, StopComunicacion, RecepcionEnMicroCortado and
        ' COM_Ocupado checks exist only here, so they are tested after all device markers; a reply
        ' with no known marker returns True, meaning the caller can process it.
        If InStr(RespuestaIn, "DISPOSITIVO_MF08") > 0 And PRIMER_INTENTO_DE_CONEXION = True Then
            PRIMER_INTENTO_DE_CONEXION = False
            If MsgBoxOni(mvarCadenaTraduccion(741) + " " + mvarCadenaTraduccion(742), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.Yes Then
                DesconectarCom()
                mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 'SE PONE EN MF-08.
                If System.IO.File.Exists(Application.StartupPath + "\" + "smartcomMF07.exe") Then
                    If IsNumeric(frmMain.cmbListaPuertos.SelectedItem.ToString.Replace("COM", "")) Then PUERTO_COM_SELECCION_ACTUAL = CStr(frmMain.cmbListaPuertos.SelectedItem)

                    ' 19/11/2024
                    frmMain.Hide()
                    Mi_Sleep(2000)
                    frmMain.Cargar_Parametros_Segun_TipoBaliza(True)
                    frmMain.Show()
                    Mi_Sleep(500)

                Else
                    MsgBoxOni(mvarCadenaTraduccion(627), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing) '"No se ha encontrado el archivo ejecutable. (smartcomMF07.exe). Imposible realizar CAMBIO DE SOFTWARE."
                End If
            End If
            mvarTimeOutDuranteLecturaBaliza = True
            Return False


        ElseIf InStr(RespuestaIn, "DISPOSITIVO_MF07") > 0 And PRIMER_INTENTO_DE_CONEXION = True Then
            PRIMER_INTENTO_DE_CONEXION = False
            If MsgBoxOni(mvarCadenaTraduccion(741) + " " + mvarCadenaTraduccion(742), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.Yes Then
                DesconectarCom()
                ' Same prompt-and-reload sequence as the MF08 branch above, differing only in the
                ' type constant selected.
                mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 'SE PONE EN MF-07.
                If System.IO.File.Exists(Application.StartupPath + "\" + "smartcomMF07.exe") Then
                    If IsNumeric(frmMain.cmbListaPuertos.SelectedItem.ToString.Replace("COM", "")) Then PUERTO_COM_SELECCION_ACTUAL = CStr(frmMain.cmbListaPuertos.SelectedItem)

                    ' 19/11/2024
                    frmMain.Hide()
                    Mi_Sleep(2000)
                    frmMain.Cargar_Parametros_Segun_TipoBaliza(True)
                    frmMain.Show()
                    Mi_Sleep(500)

                Else
                    MsgBoxOni(mvarCadenaTraduccion(627), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing) '"No se ha encontrado el archivo ejecutable. (smartcomMF07.exe). Imposible realizar CAMBIO DE SOFTWARE."
                End If
            End If
            mvarTimeOutDuranteLecturaBaliza = True
            Return False


        ElseIf InStr(RespuestaIn, "TimeOut") > 0 Then
            '------------------------------------------------------------------
            'La marca no ha recibido respuesta del equipo
            '------------------------------------------------------------------
            MsgBoxOni(mvarCadenaTraduccion(530), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            mvarTimeOutDuranteLecturaBaliza = True
            Return False
        ElseIf InStr(RespuestaIn, "StopComunicacion") > 0 Then
            '------------------------------------------------------------------
            'La comunicacion ha fallado. Abortamos
            '------------------------------------------------------------------
            MsgBoxOni(mvarCadenaTraduccion(531), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        ElseIf InStr(RespuestaIn, "RecepcionEnMicroCortado") > 0 Then
            '------------------------------------------------------------------
            'La comunicacion ha fallado. Abortamos
            '------------------------------------------------------------------
            MsgBoxOni(mvarCadenaTraduccion(532), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        ElseIf InStr(RespuestaIn, "COM_Ocupado") > 0 Then
            '------------------------------------------------------------------
            'La comunicacion ha fallado. Abortamos
            '------------------------------------------------------------------
            MsgBoxOni(mvarCadenaTraduccion(533), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Records one equipment item reported by the device in mvarEquipamiento and on the information
    ''' form. GPS, BLUETOOTH and IRDA mark the item present, enable the related controls and enlarge
    ''' the icon 4 pixels taller and 2 pixels higher than picGuia, which keeps it centred on the
    ''' guide; the icon is green or red from the matching activation checkbox, while IrDA is always
    ''' green. CONSOLA only resets its icon to grey at guide size.
    ''' </summary>
    Public Sub Actualizar_Informacion_Equipamiento(ValorIn As CTE_EQUIPAMIENTO)
        Try
            If ValorIn = CTE_EQUIPAMIENTO.GPS Then
                mvarEquipamiento.Gps = True 'Actualizamos el array de equipamiento.
                f05GPS.chkGpsActivarSincro.Enabled = True
                f05Informacion.picInfoGps.Image = My.Resources.iGPS_Rojo
                f05Informacion.picInfoGps.Height = f05Informacion.picGuia.Height + 4
                f05Informacion.picInfoGps.Top = f05Informacion.picGuia.Top - 2
                If f05GPS.chkGpsActivarSincro.Checked = True Then
                    f05Informacion.picInfoGps.Image = My.Resources.iGPS_Verde
                Else
                    f05Informacion.picInfoGps.Image = My.Resources.iGPS_Rojo
                End If
            ElseIf ValorIn = CTE_EQUIPAMIENTO.BLUETOOTH Then
                mvarEquipamiento.Bluetooth = True 'Actualizamos el array de equipamiento.
                f05Comunicacion.pnlComBluetooth.Enabled = True
                f05Informacion.picInfoBluetooth.Height = f05Informacion.picGuia.Height + 4
                f05Informacion.picInfoBluetooth.Top = f05Informacion.picGuia.Top - 2
                If f05Comunicacion.chkComBluetoothActivo.Checked = True Then
                    f05Informacion.picInfoBluetooth.Image = My.Resources.iBT_Verde
                Else
                    f05Informacion.picInfoBluetooth.Image = My.Resources.iBT_Rojo
                End If
            ElseIf ValorIn = CTE_EQUIPAMIENTO.IRDA Then
                mvarEquipamiento.Irda = True 'Actualizamos el array de equipamiento.
                f05Comunicacion.pnlComIrda.Enabled = True
                f05Informacion.picInfoIrda.Height = f05Informacion.picGuia.Height + 4
                f05Informacion.picInfoIrda.Top = f05Informacion.picGuia.Top - 2
                f05Informacion.picInfoIrda.Image = My.Resources.iIR_Verde
            ElseIf ValorIn = CTE_EQUIPAMIENTO.CONSOLA Then
                f05Informacion.picInfoConsola.Image = My.Resources.iPWR_Gris
                f05Informacion.picInfoConsola.Height = f05Informacion.picGuia.Height
                f05Informacion.picInfoConsola.Top = f05Informacion.picGuia.Top
            Else
                'Poner todos en gris
                mvarEquipamiento.Ais = False
                ' Any other value marks AIS, GSM, radio, Iridium and console as absent with grey,
                ' guide-sized icons; GPS, Bluetooth and IrDA are not touched here, so their
                ' earlier state stays.
                mvarEquipamiento.Gsm = False
                mvarEquipamiento.Radio = False
                mvarEquipamiento.Iridium = False
                mvarEquipamiento.Consola = False
                f05Informacion.picInfoAis.Image = My.Resources.iAIS_Gris
                f05Informacion.picInfoGSM.Image = My.Resources.iGSM_Gris
                f05Informacion.picInfoRadio.Image = My.Resources.iUHF_Gris
                f05Informacion.picInfoIridium.Image = My.Resources.iSAT_Gris
                f05Informacion.picInfoConsola.Image = My.Resources.iPWR_Gris
                f05Informacion.picInfoAis.Height = f05Informacion.picGuia.Height
                f05Informacion.picInfoGSM.Height = f05Informacion.picGuia.Height
                f05Informacion.picInfoRadio.Height = f05Informacion.picGuia.Height
                f05Informacion.picInfoIridium.Height = f05Informacion.picGuia.Height
                f05Informacion.picInfoConsola.Height = f05Informacion.picGuia.Height
                f05Informacion.picInfoAis.Top = f05Informacion.picGuia.Top
                f05Informacion.picInfoGSM.Top = f05Informacion.picGuia.Top
                f05Informacion.picInfoRadio.Top = f05Informacion.picGuia.Top
                f05Informacion.picInfoIridium.Top = f05Informacion.picGuia.Top
                f05Informacion.picInfoConsola.Top = f05Informacion.picGuia.Top
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables the device-action buttons on frmMain, f05Configuracion, f05Ritmos and
    ''' f05Telemandos in one call; all assignments share one Try, so an exception on one control
    ''' leaves every control after it unchanged.
    ''' </summary>
    Public Sub HabilitarBotones(Activar As Boolean)
        Try
            frmMain.btnLeerBaliza.Enabled = Activar
            frmMain.btnEscribirBaliza.Enabled = Activar
            frmMain.btnRefrescarEstado.Enabled = Activar
            f05Configuracion.btnConfigProEscribirBaliza.Enabled = Activar
            f05Configuracion.btnShowConsola.Enabled = Activar
            f05Configuracion.btnConfNotaInfo.Enabled = Activar
            f05Configuracion.btnLeerFicheroPro.Enabled = Activar
            f05Configuracion.btnEscribirFicheroPro.Enabled = Activar
            f05Ritmos.btnPopUp_PasoSiguiente.Enabled = Activar
            f05Ritmos.btnPopUpCancelar.Enabled = Activar
            f05Ritmos.btnRitmoAjusteAlcance.Enabled = Activar
            f05Ritmos.btnRitmosBorrarLog.Enabled = Activar
            f05Ritmos.btnRitmosVerificar.Enabled = Activar
            f05Ritmos.btnRitmosPersonalesEdicion.Enabled = Activar ' 14/11/2024
            f05Ritmos.btnRitmosEscribirRitimosEnDispositivo.Enabled = Activar '08/11/2024
            f05Ritmos.btnRitmosRitimosPersonalesEscribirEnDispositivo.Enabled = Activar ' 08/11/2024
            f05Ritmos.btnRitmosFiltrarDestellos.Enabled = Activar
            f05Ritmos.btnRitmosRitmosPersonalesGuardarEnFichero.Enabled = Activar ' 08/11/2024
            f05Ritmos.btnRitmosLeerRitmosDeDispositivo.Enabled = Activar '08/11/2024
            f05Ritmos.btnRitmosRitmosPersonalesLeerDeDispositivo.Enabled = Activar
            f05Ritmos.btnRitmosRitmosPersonalesAbrirDeFichero.Enabled = Activar
            f05Ritmos.btnRitmosMostrarTodosRitmos.Enabled = Activar
            f05Telemandos.pnlTelemandosBotones.Enabled = Activar
            f05Configuracion.btnMF09_InicializarLog.Enabled = Activar
            f05Configuracion.btnMF09_LeerLog.Enabled = Activar
        Catch ex As Exception
            'No Hacemos nada.
        End Try
    End Sub


    '*********************************************************
    'EVENTOS CONVERSION DE TIPOS
    '*********************************************************

    Public Function FloatToBytes(ValorIn As Single) As Byte()
        Try
            ' Same machine byte order as Uint32ToBytes.
            Return BitConverter.GetBytes(ValorIn)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function BytesToFloat(vectorIn() As Byte, posIni As Integer, numBytes As Integer) As Single
        Try
            ' Copies numBytes bytes from posIni and decodes the first four as a Single in machine
            ' byte order, the inverse of FloatToBytes, so numBytes must be at least 4. A short or
            ' out-of-range copy throws, and Return Nothing then yields 0 for a Single.
            Dim vectorOut(0 To numBytes - 1) As Byte
            Array.Copy(vectorIn, posIni, vectorOut, 0, numBytes)
            Return BitConverter.ToSingle(vectorOut, 0)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function BytesToString(vectorIn() As Byte, posIni As Integer, numBytes As Integer) As String
        Try
            Dim vectorOut(0 To numBytes - 1) As Byte
            Array.Copy(vectorIn, posIni, vectorOut, 0, numBytes)
            ' Decodes as ASCII, removes every NUL character, including ones in the middle, then
            ' trims spaces; bytes 65, 66, 0, 0 give "AB". A bad range returns Nothing rather than
            ' "".
            Return Trim(((System.Text.Encoding.ASCII.GetString(vectorOut))).Replace(ChrW(0), ""))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    'DE MOMENTO SOLO SIRVEN LAS LONGITUDES DE 5 Y 6 BYTES. VALORAR HACER FUNCIONES POR SEPARADO.
    Public Function BytesToCoordenadasGeograficas(TipoIn As String, vectorIn() As Byte, PosIni As Byte, numBytes As Integer) As String()
        Try
            ' Layout read here: byte 0 degrees, byte 1 whole minutes, bytes 2 and 3 the minute
            ' fraction in ten-thousandths, high byte first, byte 4 the direction letter, so
            ' numBytes must be at least 5. Example: 40, 21, &H13, &H88, 78 gives "40", "21.5000"
            ' with the system decimal separator, and "N".
            Dim vectorOut(0 To numBytes - 1) As Byte
            Array.Copy(vectorIn, PosIni, vectorOut, 0, numBytes)
            Dim direccionOut As String = ""
            If InStr(TipoIn, "Lat") > 0 Then
                ' 78 and 69 are the ASCII codes of N and E; any other byte gives S or W, and a
                ' TipoIn matching neither type leaves the direction empty.
                direccionOut = IIf(vectorOut(4) = 78, "N", "S")
            ElseIf InStr(TipoIn, mvarCadenaTraduccion(362)) > 0 Then
                direccionOut = IIf(vectorOut(4) = 69, "E", "W")
            End If
            Dim GradosOut As String = vectorOut(0)
            Dim MinutosOut As String = FormatNumber(vectorOut(1) + (vectorOut(2) * 256 + vectorOut(3)) / 10000, 4, TriState.True, TriState.False, TriState.False)
            ' 91 and 181 are the blank markers that CoordenadasGeograficasToBytes writes when no
            ' coordinate was given; each comes back as blank degree text of a different width.
            If GradosOut = "91" Then GradosOut = "  º" 'Formateo cadena para poder realizicar bien la comprobacion de limites en la escritura de las coordenadas.
            If GradosOut = "181" Then GradosOut = "   º" 'Formateo cadena para poder realizicar bien la comprobacion de limites en la escritura de las coordenadas.
            Dim salida() As String = {GradosOut, MinutosOut, direccionOut}
            Return salida
        Catch ex As Exception
            ' The zeros are Integers converted to String, so on failure callers receive "0", "0",
            ' "0".
            Return {0, 0, 0}
        End Try
    End Function

    'Version con el formato Grados+MinutosDecimales+N/S/E/W de 5 bytes
    Public Function CoordenadasGeograficasToBytes(CoordGrados As String, CoordMinutos As String, CoordDireccion As String) As Byte()
        Try
            Dim myArrayOut(4) As Byte
            ' Removing degree signs and spaces turns the blank text from
            ' BytesToCoordenadasGeograficas into "", which fails IsNumeric and takes the empty
            ' branch.
            CoordGrados = CoordGrados.Replace("º", "").Replace(" ", "")
            If IsNumeric(CoordGrados) And IsNumeric(CoordMinutos) Then
                ' The fraction is padded with zeros to four digits, so "21.5" and "21.5000" both
                ' give 5000 (bytes 0x13, 0x88). Minutes without a
                ' fraction fail and return five zeros.
                Dim partesMinutos() As String = Split(CoordMinutos.Replace(",", "."), ".")
                partesMinutos(1) = partesMinutos(1).PadRight(4, "0"c)
                myArrayOut(0) = CByte(CoordGrados)
                myArrayOut(1) = CByte(partesMinutos(0))
                ' A fraction longer than four digits is not truncated: "21.123456" gives 123456,
                ' whose high part 482 overflows a Byte, so the Catch returns five zeros; degrees
                ' or whole minutes above 255 fail the same way.
                myArrayOut(2) = CLng(partesMinutos(1)) \ &H100
                myArrayOut(3) = CDbl(partesMinutos(1)) Mod &H100
                ' Asc uses the first character of the direction, so an empty direction throws and
                ' five zeros are returned.
                myArrayOut(4) = CByte(Asc(CoordDireccion))
            Else 'GRADOS-MINUTOS-DIRECCION VACIOS
                ' Empty input still records the direction, with 91 for N or S and 181 for anything
                ' else, values beyond valid latitude and longitude degrees that
                ' BytesToCoordenadasGeograficas maps back to blank text.
                If CoordDireccion = "N" Or CoordDireccion = "S" Then
                    myArrayOut(0) = CByte("91")
                Else
                    myArrayOut(0) = CByte("181")
                End If
                myArrayOut(1) = CByte(0)
                myArrayOut(2) = CByte(0)
                myArrayOut(3) = CByte(0)
                myArrayOut(4) = CByte(Asc(CoordDireccion))
            End If
            Return myArrayOut
        Catch ex As Exception
            Return {0, 0, 0, 0, 0}
        End Try
    End Function

    Public Function BytesToFechaStr(vectorIn() As Byte, PosIni As Byte, numBytes As Integer) As String
        Try
            Dim vectorOut(0 To numBytes - 1) As Byte
            Array.Copy(vectorIn, PosIni, vectorOut, 0, numBytes)
            Dim FechaOut As String = ""
            Try 'Intenta pasarlo a DateTime
                ' The six bytes are read as year offset from 2000, month, day, hour, minute and
                ' second, so numBytes must be at least 6; a valid date is shown as the system
                ' short date, four spaces and HH:mm:ss.
                Dim Fecha As New DateTime(vectorOut(0) + 2000, vectorOut(1), vectorOut(2), vectorOut(3), vectorOut(4), vectorOut(5))
                FechaOut = FormatDateTime(Fecha, DateFormat.ShortDate)
                FechaOut += "    " + Format(Fecha, "HH:mm:ss")
            Catch ex As Exception 'Si no puede por un error de conversión la devuelve como cadena
                FechaOut = vectorOut(0) & "-" & vectorOut(1) & "-" & vectorOut(2) & "-" & vectorOut(3) & "-" & vectorOut(4) & "-" & vectorOut(5)
                ' When DateTime rejects the bytes, the raw values are shown as day/month/year
                ' without the 2000 offset; bytes 7, 13, 1, 9, 5, 0 give "01/13/0007    09:05:00".
                FechaOut = vectorOut(2).ToString.PadLeft(2, "0"c) & "/" & vectorOut(1).ToString.PadLeft(2, "0"c) & "/" & vectorOut(0).ToString.PadLeft(4, "0"c) & "    " & vectorOut(3).ToString.PadLeft(2, "0"c) & ":" & vectorOut(4).ToString.PadLeft(2, "0"c) & ":" & vectorOut(5).ToString.PadLeft(2, "0"c)
            End Try
            Return FechaOut
        Catch ex As Exception
            ' An out-of-range copy returns an empty string.
            Return ""
        End Try
    End Function

    Public Function BytesToUint32(vectorIn() As Byte, posIni As Integer, numBytes As Integer) As String
        Try
            ' Reads exactly four bytes at posIni as a little-endian unsigned value, whatever
            ' numBytes says, and returns it as text; &H10, &H27, 0, 0 give "10000". Fewer than
            ' four bytes after posIni return Nothing.
            Return (CLng(vectorIn(posIni + 3)) * &H10000 * &H100) + (CLng(vectorIn(posIni + 2)) * &H10000) + (CLng(vectorIn(posIni + 1)) * &H100) + CLng(vectorIn(posIni))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function Uint32ToBytes(ValorIn As UInt32) As Byte()
        Try
            ' BitConverter uses the machine byte order, little-endian on x86/x64 Windows. That
            ' matches BytesToUint32.
            Return BitConverter.GetBytes(ValorIn)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    '*********************************************************
    'EVENTOS CONTROL CONSTANTES DE REGIONS DE PAIS O SO
    '*********************************************************

    Public Sub Detectar_Simbolo_Decimal()
        Try
            ' Example: a culture using "," makes mvarSimboloDecimalMalo "."; a culture using "."
            ' makes it ",".
            If mvarSimboloDecimalBueno = "." Then
                mvarSimboloDecimalMalo = ","
            Else
                mvarSimboloDecimalMalo = "."
            End If
        Catch ex As Exception
            'No Hacemos nada.
        End Try
    End Sub

    '*********************************************************
    'EVENTOS FORMULARIO 05
    '*********************************************************

    Public Sub DarFormato_DateTimeEdit_General(dtpIn As SfDateTimeEdit)
        Try
            ' The control starts at midnight on January 1 of the current year, replacing any value
            ' it held.
            dtpIn.Value = New DateTime(Now.Year, 1, 1)
            dtpIn.DropDownSize = New Size(230, 210)
            dtpIn.MonthCalendar.EnableAnimation = False
            dtpIn.MonthCalendar.NavigationButtonAlignment = CType(0, Syncfusion.WinForms.Input.Enums.NavigationButtonAlignment)
            dtpIn.MonthCalendar.HeaderHeight = 65
            dtpIn.MonthCalendar.FooterHeight = 25
            dtpIn.MonthCalendar.ShowToday = True
            dtpIn.MonthCalendar.Style.Cell.SelectedCellForeColor = COLOR_AZUL_TELSAREX
            dtpIn.MonthCalendar.Style.Cell.SelectedCellBorderColor = COLOR_AZUL_TELSAREX
        Catch ex As Exception
            'No hacemos nada
        End Try
    End Sub

    '*********************************************************
    'EVENTOS PARA CREAR UN NUEVO PROGRAMA POR NUEVO HARDWARE
    '*********************************************************

    Public Sub CambioDeSoftware_aPeticionCliente(RespuestaIn As String)
        Try
            ' On Yes, closes Bluetooth when configured and the COM port, sets mvarTipoBaliza to 1
            ' and, if the companion executable is in the startup folder, starts it and ends this
            ' process; otherwise a message is shown and the program keeps running with the type
            ' already changed. On No nothing changes.
            If MsgBoxOni(mvarCadenaTraduccion(741) + " " + mvarCadenaTraduccion(742), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.Yes Then
                If mvarModuloBluetoothConfigurado Then ConexionBluetooth(CONEXION.DESCONECTAR, False)
                DesconectarCom() 'AÑADIDO 02/03/2023
                mvarTipoBaliza = 1 'SE VUELVE A PONER EN MF-07 (A LA BASE DE SMARTCOM GENERICO).
                If System.IO.File.Exists(Application.StartupPath + "\" + "smartcom360.exe") Then
                    If IsNumeric(frmMain.cmbListaPuertos.SelectedItem.ToString.Replace("COM", "")) Then PUERTO_COM_SELECCION_ACTUAL = CStr(frmMain.cmbListaPuertos.SelectedItem)
                    Dim rutaExec = Application.StartupPath + "\" + "smartcom360.exe"
                    ' Example: port "COM4" and reply "DISPOSITIVO_B360" give the argument
                    ' "COM4_SinSelector_TIPO=B360"; the whole reply is used, so any other text in
                    ' it is passed along too.
                    Dim Processinfo = New ProcessStartInfo With {.FileName = Path.GetFileName(rutaExec), .WorkingDirectory = Path.GetDirectoryName(rutaExec), .Arguments = PUERTO_COM_SELECCION_ACTUAL + "_SinSelector_TIPO=" + RespuestaIn.Replace("DISPOSITIVO_", "")}
                    Processinfo.UseShellExecute = False
                    Process.Start(Processinfo)
                    ' Half a second of message pumping before exiting; the End that follows stops
                    ' the process outright, so nothing after this call runs in any caller.
                    Mi_Sleep(500)
                    Application.Exit()
                    End
                Else
                    MsgBoxOni(mvarCadenaTraduccion(627), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing) '"No se ha encontrado el archivo ejecutable. (smartcom360.exe). Imposible realizar CAMBIO DE SOFTWARE."
                End If
            End If
        Catch ex As Exception
            'No hacemos nada.
        End Try
    End Sub

    ''' <summary>
    ''' Reduces a save path to a single extension: trailing extensions are stripped, up to eleven in
    ''' total, and ExtensionValida, which must include its dot, is appended. Example:
    ''' "C:\d\plan.txt.pro" with ".pro" becomes "C:\d\plan.pro". Returns "" when the user declines
    ''' to overwrite, and RutaIn unchanged on error.
    ''' </summary>
    Public Function RevisarExtensiones_AlGuardar_Ficheros(RutaIn As String, ExtensionValida As String) As String
        Try
            Dim ExisteFichero As Boolean = False
            If File.Exists(RutaIn) Then ExisteFichero = True

            Dim ssalidaSinExtensiones As String = Path.GetDirectoryName(RutaIn) + "\" + Path.GetFileNameWithoutExtension(RutaIn)
            Dim ssalidaNombreSinExtensiones As String = Path.GetFileName(ssalidaSinExtensiones)
            Dim auxcontador As Integer = 0
            While auxcontador < 10 And InStr(ssalidaNombreSinExtensiones, ".") > 0
                ssalidaSinExtensiones = Path.GetDirectoryName(ssalidaSinExtensiones) + "\" + Path.GetFileNameWithoutExtension(ssalidaSinExtensiones)
                ssalidaNombreSinExtensiones = Path.GetFileName(ssalidaSinExtensiones)
                auxcontador += 1
            End While
            Dim salidaOut As String = ssalidaSinExtensiones + ExtensionValida

            'Comprobacion de existencia de fichero.
            If auxcontador > 0 And Not ExisteFichero Then
                If File.Exists(salidaOut) Then
                    If MsgBox(ssalidaNombreSinExtensiones + " " + mvarCadenaTraduccion(1034), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Smartcom") = MsgBoxResult.No Then
                        Return ""
                    End If
                End If
            End If
            Return salidaOut
        Catch ex As Exception
            MsgBoxOni("SFE: " + ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return RutaIn
        End Try
    End Function

End Module
