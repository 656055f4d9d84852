' Sets up the rhythm form by styling its controls, building the rhythm grid columns, making sure
' the data folders exist, and loading the calculation tables and rhythm files from disk.
' Inicializar_Formulario drives startup: it fills the version combo from base rhythm files whose
' names follow a pattern, fills the grid with six personal rhythm rows, then checks for and reads
' five tab-separated tables into form-level arrays. When the form later becomes visible with a
' short grid, it selects the last version and can reload the table. Opening a personal file starts
' a worker thread that hands the grid fill back to the UI thread, and a version load appends base
' rhythm rows after the six personal rows while a progress panel is shown.
Imports System.Drawing.Color
Imports System.IO
Imports System.Math
Imports System.Reflection.MethodBase
Imports System.Runtime.InteropServices
Imports System.Text.Encoding
Imports System.Threading
Imports elnevo.ModCrossThreadODelegate
Imports elnevo.ModMsgBox

Partial Public Class frm05Ritmos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Work is done only while the form is visible and the grid has fewer than 10 rows, which
    ''' includes the six-row grid holding personal rhythms only. Any exception is swallowed.
    ''' </summary>
    Private Sub frm05Ritmos_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Try
            If f05Ritmos.Visible = True Then

                If dgvRitmos.Rows.Count < 10 Then
                    ' True makes the check show the list of missing tables. The result is ignored,
                    ' so version selection and reloading still go ahead when tables are missing.
                    ComprobarExistenciaTablasCalculosRitmos(True)
                    If Not IsNothing(cmbRitmoVersionTabla.DataSource) Then
                        ' Selects the last entry of the version list built by
                        ' RecargarCombo_VersionesTablasRitmos_Disponibles.
                        cmbRitmoVersionTabla.SelectedIndex = cmbRitmoVersionTabla.DataSource.count - 1
                    End If

                    ' The reload only happens if the flag was already set. Setting it afterwards
                    ' means any later visible change with a short grid reloads the table.
                    If mvarRecargarTabla Then
                        f05Ritmos.RecargarTablaRitmos()
                    End If
                    mvarRecargarTabla = True


                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The version combo is filled only after the rhythm folder exists, and the
    ''' grid needs its columns before rows are added. Tables are loaded last, so a missing table
    ''' does not stop the grid from appearing. An exception is only written to the console, and
    ''' every later step is skipped.
    ''' </summary>
    Public Sub Inicializar_Formulario()

        Try
            Inicializar_Textos_Formulario()

            tabControl.BorderVisible = True
            tabControl.BorderStyle = BorderStyle.FixedSingle
            tabControl.BorderWidth = 3
            tabControl.FixedSingleBorderColor = COLOR_AZUL_TELSAREX
            tabControl.ActiveTabForeColor = System.Drawing.Color.White
            tabControl.ActiveTabColor = COLOR_AZUL_TELSAREX
            tabControl.InActiveTabForeColor = COLOR_AZUL_TELSAREX
            tabControl.InactiveTabColor = System.Drawing.Color.White
            tabControl.ThemeStyle.BorderColor = COLOR_AZUL_TELSAREX
            tabControl.ThemeStyle.BorderFillColor = COLOR_AZUL_TELSAREX



            txtRitmosVersionTabla.Text = ""


            DarFormato_BordeBotones(btnRitmosRitimosPersonalesEscribirEnDispositivo)
            DarFormato_BordeBotones(btnRitmosRitmosPersonalesLeerDeDispositivo)
            DarFormato_BordeBotones(btnRitmosRitmosPersonalesGuardarEnFichero)
            DarFormato_BordeBotones(btnPopUp_PasoSiguiente)
            DarFormato_BordeBotones(btnPopUpCancelar)
            DarFormato_BordeBotones(btnCancelarDescargaRitmos)
            DarFormato_BordeBotones(btnRitmosRitmosPersonalesAbrirDeFichero)
            DarFormato_BordeBotones(btnRitmosPersonalesEdicion)

            btnRitmosVerificar.Style.FocusedBorder.Color = White
            btnRitmosVerificar.Style.HoverBorder.Color = COLOR_AZUL_TELSAREX
            btnRitmosVerificar.Style.Border = New Pen(FromArgb(255, 255, 0, 0), 1.0F)
            btnRitmosVerificar.Style.HoverBorder = New Pen(FromArgb(255, 0, 74, 108), 1.0F)
            btnRitmosVerificar.BackColor = Red
            btnRitmosVerificar.Style.PressedBorder = New Pen(COLOR_TELSAREX_NARANJA, 1.0F)
            btnRitmosVerificar.Style.FocusedBorder.Color = COLOR_AZUL_TELSAREX


            ' Choices for the latitude combo; selecting index 0 makes N the initial value.
            Dim Latitud As New List(Of String)
            Latitud.Add("N")
            Latitud.Add("S")

            cmbLatitud.DropDownListView.ItemHeight = 23
            cmbLatitud.DataSource = Latitud

            cmbLatitud.SelectedIndex = 0

            ' InicializarGrid adds columns only when the grid has none, so calling it again keeps
            ' the existing columns.
            InicializarGrid(dgvRitmos)

            'configurar las rutas si no existen
            If Directory.Exists(mvarRutaDatos) = False Then Directory.CreateDirectory(mvarRutaDatos)
            If Directory.Exists(mvarRutaRitmos) = False Then Directory.CreateDirectory(mvarRutaRitmos)

            ' The combo is filled only from .rtm files already present in mvarRutaRitmos, which is
            ' why the folder is created first.
            RecargarCombo_VersionesTablasRitmos_Disponibles()
            ' An empty version loads only the personal rhythms from the default personal file, or
            ' six blank numbered rows if that file is absent.
            RellenarGridRitmos_ConFormateo("")

            Actualizar_Tablas_Calculos_Segun_HwLed()

            DetectarCambioDeContenido(Me)

            Me.KeyPreview = True

        Catch ex As Exception
            Console.WriteLine("IniForm_Ritmos: " & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Actualizar la tablas de calculos semun tipo de hw+led
    ''' </summary>
    Public Sub Actualizar_Tablas_Calculos_Segun_HwLed()
        Try
            ' Returns at once if any of the five tables is missing. Arrays loaded earlier are left
            ' as they were.
            If ComprobarExistenciaTablasCalculosRitmos(False) = False Then Exit Sub

            ' Each path is the data folder string joined directly to a file name, so mvarRutaDatos
            ' has to end with a path separator for the file to be found.
            mvarTablaAlcances = File.ReadAllLines(ModConstantes.mvarRutaDatos & ModConstantes.mvarFileNameTabla_Alcances, UTF8)
            CargaVectoresCandelasEfectivas(mvarTablaAlcances)


            If Not (IsNothing(mvarTablaAlcances)) Then
                If mvarTablaAlcances.Length > 0 Then
                    ' The limit is the table's line count, an index into the table; a 40-line
                    ' table gives a maximum of 40.
                    nudRitmoAlcanceMillas.Maximum = mvarTablaAlcances.Count   'Indice de la candela en la tabla, no candelas 
                    ' The last line must have exactly three tab-separated fields with a numeric
                    ' third field for the candela limit to be set again here. Otherwise the value
                    ' set by CargaVectoresCandelasEfectivas stays.
                    Dim Linea() As String = Split(mvarTablaAlcances.Last, vbTab)
                    If Linea.Length = 3 Then
                        If IsNumeric(Linea(2)) Then
                            nudRitmoAlcanceCandelas.Maximum = CDec(Linea(2))
                        End If
                    End If
                End If
            End If

            ' The other four tables are read whole into arrays without any parsing here.
            mvarTablaIntensidadesBaliza = File.ReadAllLines(ModConstantes.mvarRutaDatos & ModConstantes.mvarFileNameTabla_IntensidadesDest360, UTF8)
            mvarTablaCuerpos = File.ReadAllLines(ModConstantes.mvarRutaDatos & ModConstantes.mvarFileNameTabla_Cuerpos, UTF8)
            mvarTablaLatitudHorasNoche = File.ReadAllLines(ModConstantes.mvarRutaDatos & ModConstantes.mvarFileNameTabla_HorasNoche, UTF8)
            mvarTablaConsumosConstantes = File.ReadAllLines(ModConstantes.mvarRutaDatos & ModConstantes.mvarFileNameTabla_Consumos, UTF8)

        Catch ex As Exception
            ' Any read or parse failure shows its message. Tables assigned before the failure keep
            ' their new contents.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' Inicializa los textos del frm de ritmos
    ''' </summary>
    Public Sub Inicializar_Textos_Formulario()

        ' Each title is set independently, so a failure on the first still lets the second run.
        On Error Resume Next

        'Quitamos los marcos pues quedan muy rallados; vamos a poner solo una caption al frame
        AddTitleGbox(gboxPowerInformacion, mvarCadenaTraduccion(562), 200)
        AddTitleGbox(gboxAlarmaBateria, mvarCadenaTraduccion(563), 200)

    End Sub

    ''' <summary>
    ''' Comprobar que existas las tablas que los ritmos necesitan para hacer sus calculos
    ''' </summary>
    Public Function ComprobarExistenciaTablasCalculosRitmos(Optional MostrarMensajes As Boolean = False) As Boolean

        ' Builds the result from a text list of missing tables, one indented line per table with
        ' its translated name. An empty list means all five files exist. A missing table also
        ' clears mvarRitmoVerficado, and any exception returns False.
        Dim mvarExisteFichero As Boolean

        Try

            Dim ListaFicherosQueFaltan As String = ""


            If File.Exists(ModConstantes.mvarRutaDatos & ModConstantes.mvarFileNameTabla_Alcances) = False Then ListaFicherosQueFaltan = ListaFicherosQueFaltan & "   - " & ModConstantes.mvarCadenaTraduccion(363) & vbNewLine
            If File.Exists(ModConstantes.mvarRutaDatos & ModConstantes.mvarFileNameTabla_IntensidadesDest360) = False Then ListaFicherosQueFaltan = ListaFicherosQueFaltan & "   - " & ModConstantes.mvarCadenaTraduccion(324) & vbNewLine
            If File.Exists(ModConstantes.mvarRutaDatos & ModConstantes.mvarFileNameTabla_Cuerpos) = False Then ListaFicherosQueFaltan = ListaFicherosQueFaltan & "   - " & ModConstantes.mvarCadenaTraduccion(325) & vbNewLine
            If File.Exists(ModConstantes.mvarRutaDatos & ModConstantes.mvarFileNameTabla_HorasNoche) = False Then ListaFicherosQueFaltan = ListaFicherosQueFaltan & "   - " & ModConstantes.mvarCadenaTraduccion(365) & vbNewLine
            If File.Exists(ModConstantes.mvarRutaDatos & ModConstantes.mvarFileNameTabla_Consumos) = False Then ListaFicherosQueFaltan = ListaFicherosQueFaltan & "   - " & ModConstantes.mvarCadenaTraduccion(327) & vbNewLine

            If ListaFicherosQueFaltan = "" Then
                mvarExisteFichero = True
            Else
                mvarRitmoVerficado = False
                If MostrarMensajes Then
                    ' The main form's timer is disabled before the modal message and is not
                    ' re-enabled here.
                    frmMain.tmrGetCursor.Enabled = False
                    MsgBoxOni(mvarCadenaTraduccion(448) & ": " & vbNewLine & vbNewLine & ListaFicherosQueFaltan & vbNewLine & vbNewLine & mvarCadenaTraduccion(449), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Me)
                End If
                mvarExisteFichero = False
            End If

        Catch ex As Exception
            mvarExisteFichero = False
        End Try

        ComprobarExistenciaTablasCalculosRitmos = mvarExisteFichero


    End Function


    ''' <summary>
    ''' Lists the .rtm files in the rhythm folder and skips any whose name contains the personal
    ''' file's base name. The version is what remains after removing the base name with VVV stripped
    ''' out. With a pattern name BaseVVV, a file named Base12.rtm gives version 12; only numeric
    ''' remainders are kept.
    ''' </summary>
    Private Sub RecargarCombo_VersionesTablasRitmos_Disponibles()
        Try
            If Not Directory.Exists(mvarRutaRitmos) Then Exit Sub

            Dim ficheros() As String
            ficheros = Directory.GetFiles(mvarRutaRitmos, "*.rtm")

            ' With no files, the previous entries in lstVersiones and the combo's source are left
            ' untouched.
            If ficheros.Count = 0 Then Exit Sub


            Dim strNombreFicheroCorto As String = ""
            Dim strClave As String = ""
            Dim strVersion As String = ""

            Dim strNombreRitmosBase As String = Path.GetFileNameWithoutExtension(mvarRutaRitmosBase).Replace("VVV", "")

            If ficheros.Count > 0 Then
                lstVersiones.Clear()

                For i = 0 To ficheros.Count - 1

                    strNombreFicheroCorto = Path.GetFileNameWithoutExtension(ficheros(i).ToString)

                    If InStr(strNombreFicheroCorto, Path.GetFileNameWithoutExtension(mvarRutaRitmosPersonales)) = 0 Then 'Es un fichero de los ritmos base

                        strVersion = strNombreFicheroCorto.Replace(strNombreRitmosBase, "")

                        If IsNumeric(strVersion) Then

                            ' mvarMaxVersionRitmos is only raised here and never reset, so it
                            ' keeps the highest version seen across reloads.
                            If CInt(strVersion) > mvarMaxVersionRitmos Then mvarMaxVersionRitmos = CInt(strVersion)

                            ' The key is a translated label plus the version left-padded to four
                            ' characters, so version 12 becomes two spaces then 12. The open-file
                            ' handler uses the combo text as this key to get the version back.
                            strClave = mvarCadenaTraduccion(260) & " " & strVersion.ToString.PadLeft(4, " "c)
                            lstVersiones.Add(strClave, strVersion)
                        End If
                    End If
                Next

                ' The keys are copied into a plain list that serves as the combo's DataSource.
                Dim lstClaves As List(Of String) = New List(Of String)()
                For i = 0 To lstVersiones.Count - 1
                    lstClaves.Add(lstVersiones.Keys(i))
                Next

                cmbRitmoVersionTabla.DataSource = lstClaves

            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Each line's second field is the minimum effective candela for that index, and each maximum
    ''' is the next line's minimum. The last maximum comes from the last line's third field. Lines
    ''' with second fields 10, 25 and 60 and a final third field of 100 give minimums 10, 25, 60 and
    ''' maximums 25, 60, 100.
    ''' </summary>
    Public Sub CargaVectoresCandelasEfectivas(StrAlcances() As String)

        Try
            'Se utiliza para pasar de conversión de baliza a estándar y el cálculo del alcance automático
            'Solo vale para tablas de Destello único

            nudRitmoAlcanceMillas.Maximum = StrAlcances.Count   'Indice de la candela en la tabla, no candelas 
            ' An empty table gives empty arrays and skips the loop, after which the final
            ' assignment's index of -1 raises an exception and shows its message.
            ReDim vCandelasEfectivasMin(StrAlcances.Length - 1)
            ReDim vCandelasEfectivasMax(StrAlcances.Length - 1)

            Dim Linea() As String = New String() {}
            For i = 0 To StrAlcances.Length - 1
                Linea = Split(StrAlcances(i), vbTab)
                ' A non-integer field throws here, leaving both arrays only partly filled.
                vCandelasEfectivasMin(i) = CInt(Linea(1))

                If i > 0 Then vCandelasEfectivasMax(i - 1) = vCandelasEfectivasMin(i)
            Next
            ' After the loop, Linea still holds the fields of the last line.
            vCandelasEfectivasMax(StrAlcances.Length - 1) = CInt(Linea(2)) ' Última linea

            nudRitmoAlcanceCandelas.Maximum = CDec(Linea(2))


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The grid gets 5 fixed columns plus 12 pairs, 29 in all, which matches the 29-field check
    ''' applied to each file line when rows are loaded.
    ''' </summary>
    Private Sub InicializarGrid(ByRef dgvRitmosIn As DataGridView)
        Try
            If dgvRitmosIn.Columns.Count = 0 Then


                dgvRitmosIn.Columns.Add("cInd", mvarCadenaTraduccion(328))
                dgvRitmosIn.Columns.Add("cNombre", mvarCadenaTraduccion(329))
                dgvRitmosIn.Columns.Add("cT", mvarCadenaTraduccion(330))
                dgvRitmosIn.Columns.Add("cDuty", mvarCadenaTraduccion(331))
                dgvRitmosIn.Columns.Add("cTdest", mvarCadenaTraduccion(332))

                ' In basic user mode the cTdest column is hidden.
                If mvarModoUsuario = MODO_USUARIO.BASICO Then
                    dgvRitmos.Columns("cTdest").Visible = False
                Else
                    dgvRitmos.Columns("cTdest").Visible = True
                End If

                ' Columns are named cFL1/cO1 through cFL12/cO12, and each header starts with its
                ' number.
                For i = 1 To 12
                    dgvRitmosIn.Columns.Add("cFL" & i, i & mvarCadenaTraduccion(333))
                    dgvRitmosIn.Columns.Add("cO" & i, i & mvarCadenaTraduccion(334))
                Next
            End If

            ' Sorting is turned off on every call, including when the columns already existed.
            For i = 0 To dgvRitmosIn.ColumnCount - 1
                dgvRitmosIn.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            dgvRitmosIn.AllowUserToResizeColumns = True
            ' The header font size is divided by the DPI scale, so 11 at a scale of 1.25 becomes
            ' 8.8.
            dgvRitmosIn.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Roboto", 11.0F / mvarEscalaDPI, System.Drawing.FontStyle.Bold)
            dgvRitmosIn.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Only when the label shows this exact literal are the four file and device buttons
            ' autosized and placed left to right with 5-pixel gaps. There is an extra 14 pixels
            ' before the open-from-file button.
            If lblColor.Text = "Couleur" Then
                f05Ritmos.btnRitmosRitmosPersonalesAbrirDeFichero.AutoSize = True
                f05Ritmos.btnRitmosRitmosPersonalesGuardarEnFichero.AutoSize = True
                f05Ritmos.btnRitmosRitmosPersonalesLeerDeDispositivo.AutoSize = True
                f05Ritmos.btnRitmosRitimosPersonalesEscribirEnDispositivo.AutoSize = True
                f05Ritmos.btnRitmosRitmosPersonalesLeerDeDispositivo.Left = 7
                f05Ritmos.btnRitmosRitimosPersonalesEscribirEnDispositivo.Left = f05Ritmos.btnRitmosRitmosPersonalesLeerDeDispositivo.Right + 5
                f05Ritmos.btnRitmosRitmosPersonalesAbrirDeFichero.Left = f05Ritmos.btnRitmosRitimosPersonalesEscribirEnDispositivo.Right + 5 + 14
                f05Ritmos.btnRitmosRitmosPersonalesGuardarEnFichero.Left = f05Ritmos.btnRitmosRitmosPersonalesAbrirDeFichero.Right + 5
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The combo text is looked up in lstVersiones to get the version. An empty combo text leaves
    ''' the version empty, so only the personal rows are loaded from the chosen file.
    ''' </summary>
    Private Sub BtnRitmosAbrirRitmosPersonalesDeFichero_Click(sender As Object, e As EventArgs) Handles btnRitmosRitmosPersonalesAbrirDeFichero.Click

        Try

            Dim AbrirFichero As New OpenFileDialog
            AbrirFichero.Filter = "rtm files (*.rtm)|*.rtm|all files (*.*)|*.*"
            AbrirFichero.Multiselect = False

            If AbrirFichero.ShowDialog() = DialogResult.OK Then

                Dim RutaRitmosPersonales As String = AbrirFichero.FileName
                Dim Ruta As String = ""

                If Not cmbRitmoVersionTabla.Text = "" Then
                    Ruta = lstVersiones.Item(cmbRitmoVersionTabla.Text)
                End If

                RellenarGridRitmos_ConFormateo_ConHilo(Ruta, RutaRitmosPersonales)
                ' The modification flag is cleared right after the thread starts, while the load
                ' itself may still be running.
                mvarModificacionEnRitmosPersonales = False

            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Both values go into one string array because Thread.Start passes a single object. Hilo1 is
    ''' replaced on every call.
    ''' </summary>
    Private Sub RellenarGridRitmos_ConFormateo_ConHilo(ByVal VersionIn As String, ByVal RutaIn As String)
        Try

            Dim Parametros(1) As String
            Parametros(0) = VersionIn
            Parametros(1) = RutaIn

            Hilo1 = New Thread(AddressOf RellenarGridRitmos_ConFormateo_ConDelegado)
            Hilo1.Start(Parametros)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub RellenarGridRitmos_ConFormateo_ConDelegado(ByVal Parametros() As String)
        Try

            Dim Version = Parametros(0)
            Dim RutaIn = Parametros(1)


            ' The grid is asked, not the form: under Mono a form still creating its window on its
            ' first show (when VisibleChanged starts this thread) answers False.
            If dgvRitmos.InvokeRequired Then
                ' BeginInvoke queues the fill on the UI thread and returns at once, so the worker
                ' thread ends before the grid is filled.
                Dim d As New Delegate_RellenarGridRitmos_ConFormateo(AddressOf RellenarGridRitmos_ConFormateo)
                BeginInvoke(d, New Object() {Version, RutaIn})
            Else
                RellenarGridRitmos_ConFormateo(Version, RutaIn)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An empty version fills six personal rows only. Any other version makes sure the six personal
    ''' rows exist, then appends base rhythm rows from that version's file.
    ''' </summary>
    Private Sub RellenarGridRitmos_ConFormateo(Version As String, Optional ByVal RutaFicherosPersonalesIn As String = "")
        Try

            ' An empty path falls back to the default personal file. A different path also
            ' triggers a backup save after loading.
            If RutaFicherosPersonalesIn = "" Then RutaFicherosPersonalesIn = mvarRutaRitmosPersonales

            Dim ficheros() As String
            ficheros = New String() {}
            progressBar.Value = 0


            If Version = "" Then


                ' Without the file, the grid is reset to six blank rows numbered 1 to 6.
                If Not File.Exists(RutaFicherosPersonalesIn) Then
                    If dgvRitmos.Rows.Count > 0 Then
                        dgvRitmos.Rows.Clear()
                    End If

                    dgvRitmos.Rows.Add(6)
                    For i = 0 To 5
                        dgvRitmos(COL_IND, i).Value = i + 1
                    Next
                Else

                    If dgvRitmos.Rows.Count > 0 Then
                        dgvRitmos.Rows.Clear()
                    End If


                    ficheros = File.ReadAllLines(RutaFicherosPersonalesIn, UTF8)
                    Dim linea() As String = New String() {}

                    For i = 1 To Min(6, ficheros.Length - 1)
                        If Not ficheros(i) = "" Then
                            linea = Split(ficheros(i), vbTab)
                            If linea.Length = 29 And IsNumeric(linea(0)) Then
                                linea = Split(ficheros(i).Replace(",", "."), vbTab) 'SEPARADOR DECIMAL
                                dgvRitmos.Rows.Add(linea)
                                dgvRitmos(COL_IND, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                            Else
                                dgvRitmos.Rows.Add()
                                dgvRitmos(COL_IND, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                            End If
                        End If
                    Next

                End If
                ' Pads up to six rows. A file with a first line plus three filled lines gives rows
                ' 1 to 3 from the file and three blank rows 4 to 6.
                For i = dgvRitmos.Rows.Count + 1 To 6
                    dgvRitmos.Rows.Add()
                    dgvRitmos(COL_IND, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                Next i

                Me.Cursor = Cursors.Default
                FormatearTablaRitmos(-1, False)
                dgvRitmos.CurrentCell = Nothing
                dgvRitmos.AllowUserToResizeColumns = True
                dgvRitmos.Refresh()
                If pnlRitmosEdicion.Visible Then
                    ActualizarRitmosPersonales_VisualToEdicion()
                End If
                MostrarPanel_AvisoTablaRitmos(False, "")

                If Not RutaFicherosPersonalesIn = mvarRutaRitmosPersonales Then
                    Save_RitmosPersonales_FicheroRespaldo()
                End If

            ElseIf Version <> "" Then

                ' The auxiliary panel takes the grid's size and place and covers it while rows are
                ' added.
                pnlAuxiliarTabla.Size = New Point(dgvRitmos.Size.Width, dgvRitmos.Size.Height)
                pnlAuxiliarTabla.Location = New Point(dgvRitmos.Location.X, dgvRitmos.Location.Y)
                pnlAuxiliarTabla.Anchor = Not AnchorStyles.None

                pnlAuxiliarTabla.Visible = True
                dgvRitmos.Visible = False

                ' An empty grid, or one that still holds base rows, is cleared and refilled with
                ' personal rows first. This keeps base rows always starting after row 6, while a
                ' grid of 1 to 6 rows is kept as it is.
                If dgvRitmos.RowCount = 0 Or dgvRitmos.RowCount > 6 Then
                    If dgvRitmos.Rows.Count > 0 Then
                        dgvRitmos.Rows.Clear()
                    End If
                    RellenarGridRitmos_ConFormateo("", RutaFicherosPersonalesIn)
                End If

                ' The main form's read button state is saved here so the same enabled state is
                ' restored once loading ends.
                Dim EstadoBtnLeerBaliza As Boolean = frmMain.btnLeerBaliza.Enabled
                HabilitarBotones(False)
                MostrarPanel_AvisoTablaRitmos(True, mvarCadenaTraduccion(335) & " " & LCase(mvarCadenaTraduccion(260)) & " " & Version)

                ' The base file path comes from the VVV pattern with the version put in its place.
                Dim RutaRitmosBase As String = mvarRutaRitmosBase.Replace("VVV", Version)
                If File.Exists(RutaRitmosBase) Then
                    ficheros = File.ReadAllLines(RutaRitmosBase, UTF8)

                    For i = dgvRitmos.Rows.Count + 1 To 6
                        dgvRitmos.Rows.Add()
                        dgvRitmos(COL_IND, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                    Next i
                    Dim linea() As String = New String() {}
                    For i = 2 To Min(251, ficheros.Length - 1)
                        My.Application.DoEvents()
                        If Not ficheros(i) = "" Then
                            linea = Split(ficheros(i), vbTab)
                            If linea.Length = 29 And IsNumeric(linea(0)) Then
                                linea = Split(ficheros(i).Replace(",", "."), vbTab) 'SEPARADOR DECIMAL
                                dgvRitmos.Rows.Add(linea)
                                dgvRitmos(COL_IND, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                            Else
                                dgvRitmos.Rows.Add()
                                dgvRitmos(COL_IND, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                            End If
                        End If

                        progressBar.Value = CInt(i * 100 / ficheros.Length)
                        If progressBar.Value > 90 Then progressBar.FontColor = System.Drawing.Color.White
                    Next
                End If
                progressBar.Value = 100

                MostrarPanel_AvisoTablaRitmos(True, mvarCadenaTraduccion(336)) 'rellenando valores personales
                progressBar.Value = 100

                Me.Cursor = Cursors.Default
                FormatearTablaRitmos(-1, False)
                dgvRitmos.CurrentCell = Nothing
                dgvRitmos.AllowUserToResizeColumns = True
                dgvRitmos.Refresh()
                ' If the edit panel is open, the grid stays hidden behind the auxiliary panel.
                If Not pnlRitmosEdicion.Visible Then
                    dgvRitmos.Visible = True
                    pnlAuxiliarTabla.Visible = False
                End If
                MostrarPanel_AvisoTablaRitmos(False, "")
                HabilitarBotones(EstadoBtnLeerBaliza)
            End If


        Catch ex As Exception
            ' On failure the grid is shown again and all buttons are enabled, whatever their saved
            ' state was.
            dgvRitmos.Visible = True
            pnlAuxiliarTabla.Visible = False
            MostrarPanel_AvisoTablaRitmos(False, "")
            HabilitarBotones(True)
            Me.Cursor = Cursors.Default
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

End Class
