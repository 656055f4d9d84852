Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public mvarResultadoLecturaRitmosPersonales As Integer = RESULTADO_LECTURA.ERROR_NO_OK

    Sub New()
        Try
            Establecer_Fichero_Configuracion()

            mvarEscalaDPI = GetEscala()


            ' This is the model used when no TIPO= argument is given. TIPO=7 gives 2, TIPO=8 gives
            ' 3 and TIPO=9 gives 5.
            mvarTipoBaliza = CTE_TIPO_BALIZA_MF09

            'v5.6.2
            Call InitializeComponent()

            'TIPO BALIZA

            Dim myCommandLine As System.String() = System.Environment.GetCommandLineArgs()
            Dim indice As Integer

            '21/03/2024: Traducción sobreescribiendo la configuración desde aquí.
            If (myCommandLine.Length > 1) Then
                ' This pass starts at index 0, the executable path. Idioma is saved to settings
                ' before Cargar_Seleccion_Idiomas reads it. If Idioma appears more than once, the
                ' last one wins.
                For indice = 0 To myCommandLine.Length - 1
                    If InStr(myCommandLine(indice), "Idioma") > 0 Then
                        MySettings.Idioma = myCommandLine(indice).Replace("Idioma=", "")
                        MySettings.Save()
                        Mi_Sleep(500)
                    End If
                Next
            End If

            'CARGAMOS IDIOMA (ACTIVO-Spanish) en el control COMBOBOX [cmbIdiomas]

            If Cargar_Seleccion_Idiomas() = True Then
                Cargar_idioma_Formularios()
            Else
                ' End stops the process at once, so the form is never shown without translations.
                MsgBoxOni("Translation error. Files are missing.", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End
            End If

            ' This second pass runs after the translations are loaded. It must finish before
            ' Cargar_Parametros_Segun_TipoBaliza, which reads mvarTipoBaliza.
            If (myCommandLine.Length > 1) Then
                For indice = 0 To myCommandLine.Length - 1

                    '1º TIPO COMUNICACION (ej. COM1)
                    If InStr(myCommandLine(indice), "COM") > 0 And InStr(myCommandLine(indice), "RutaImp=") = 0 Then
                        ' Any argument containing COM that is not an import path is taken as the
                        ' port, and the TIPO and Bluetooth branches are not tried for it.
                        PUERTO_COM_SELECCION_ACTUAL = myCommandLine(indice)
                    ElseIf InStr(myCommandLine(indice), "TIPO=7") > 0 And InStr(myCommandLine(indice), "RutaImp=") = 0 Then
                        mvarTipoBaliza = CTE_TIPO_BALIZA_MF07
                    ElseIf InStr(myCommandLine(indice), "TIPO=8") > 0 And InStr(myCommandLine(indice), "RutaImp=") = 0 Then
                        mvarTipoBaliza = CTE_TIPO_BALIZA_MF08
                    ElseIf InStr(myCommandLine(indice), "TIPO=9") > 0 And InStr(myCommandLine(indice), "RutaImp=") = 0 Then
                        mvarTipoBaliza = CTE_TIPO_BALIZA_MF09
                        '-----------------------
                        '19072023 Fichero XML que nos pasan para realizar un Importar automatico al abrir el programa
                        'guardado en un fichero auxiliar ModComun.mvarRutaFicheroImportadoDesdeFrmSeleccion
                    ElseIf InStr(myCommandLine(indice), "RutaImp") > 0 Then
                        ' The import path may itself contain COM or TIPO= text, so every earlier
                        ' branch excludes RutaImp= and only this branch takes it.
                        mvarRutaFicheroImportadoDesdeFrmSeleccion = myCommandLine(indice)
                        mvarRutaFicheroImportadoDesdeFrmSeleccion = mvarRutaFicheroImportadoDesdeFrmSeleccion.Replace("RutaImp=", "")
                        ' The launcher encodes a space as ? and a backslash as *, so
                        ' RutaImp=C:*Mis?Datos*a.xml becomes C:\Mis Datos\a.xml.
                        mvarRutaFicheroImportadoDesdeFrmSeleccion = mvarRutaFicheroImportadoDesdeFrmSeleccion.Replace("?", " ")
                        mvarRutaFicheroImportadoDesdeFrmSeleccion = mvarRutaFicheroImportadoDesdeFrmSeleccion.Replace("*", "\")
                        mvarRutaFicheroImportadoDesdeFrmSeleccion = Trim(mvarRutaFicheroImportadoDesdeFrmSeleccion)
                        '-----------------------
                        'BT: Sacamos los parámetros del BT
                    ElseIf InStr(myCommandLine(indice), "TipoCom") > 0 And InStr(myCommandLine(indice), "RutaImp=") = 0 Then
                        ' TipoCom=1 makes the Load handler check chkMainBluetooth and open the
                        ' Bluetooth connection.
                        mvarTipoComunicacion = myCommandLine(indice).Replace("TipoCom=", "")
                    ElseIf InStr(myCommandLine(indice), "BTnombre") > 0 And InStr(myCommandLine(indice), "RutaImp=") = 0 Then
                        mvarNombreBalizaBluetooth = myCommandLine(indice).Replace("BTnombre=", "")
                    ElseIf InStr(myCommandLine(indice), "BTmac") > 0 And InStr(myCommandLine(indice), "RutaImp=") = 0 Then
                        mvarMacBalizaBluetooth = myCommandLine(indice).Replace("BTmac=", "")
                    End If
                Next
            End If

            ' False skips re-initialising the pages here, because Cargar_Baliza_MF05 initialises
            ' them next.
            Cargar_Parametros_Segun_TipoBaliza(False)

            'CARGAMOS LOS FORMULARIOS HIJOS DE MF05
            Cargar_Baliza_MF05()

            'RELLENA EL COMBO DE PUERTOS
            RellenarComboComs_V2(cmbListaPuertos) '(15/12/2022)

            'CARGA LA CONFIGURACION DEL PUERTO COM
            LeerConfiguracion_Puerto()

            'MOD: 05/06/2019: Si nos mandan bluetooth, no ponemos el COM en el cmbListaPuertos
            If Not PUERTO_COM_SELECCION_ACTUAL = "" Then
                ' This runs after LeerConfiguracion_Puerto, so a port passed on the command line
                ' overrides the stored one and is saved. Bluetooth launches without a port leave
                ' the stored selection.
                cmbListaPuertos.Text = PUERTO_COM_SELECCION_ACTUAL
                MySettings.PuertoCOM = PUERTO_COM_SELECCION_ACTUAL
                MySettings.Save()
            End If

            Me.Text = String.Empty
            Me.ControlBox = False
            Me.DoubleBuffered = True
            ' A maximised window is kept to the primary screen's working area.
            Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea

            'DESHABILITO EL BOTON DE CONFIGURACION: F05CONFIGURACION
            If mvarModoUsuario = MODO_USUARIO.BASICO Then

                'Cargamos el panel del Puerto COM en el nivel del botón CONFIGURACION [btnConfiguracion]
                pnlPuerto.Top = btnConfiguracion.Top
                ' In factory mode the port panel takes the hidden configuration button's place.
                pnlPuerto.BringToFront()

                btnConfiguracion.Visible = False
                f05Configuracion.Visible = False
            End If

            'Identificamos el simbolo decimal con el que trabaja el programador,
            'y de ese modo sabremos dar el formato correcto a los numeros con decimales 
            Detectar_Simbolo_Decimal()

            'CARGAMOS LA LISTA DE TODOS LOS CONTROLES QUE UTILIZA EL PROGRAMA PARA APLICAR IDIOMAS - 24/01/2023
            CargarListaControlesGeneral()

            f05Fotocelula.pnlFotoVisible.Location = New Point(44, 44)

        Catch ex As Exception
            ' A failure here is only logged, and the remaining constructor steps are skipped.
            Console.WriteLine("Main_New: " & ex.Message)
        End Try
    End Sub

    Private Sub MostrarControles_SegunTipoBaliza()

        Try
            'INFO TELEMANDOS - Elementos dedtro de pnlLateralInfoTelemandos
            f05Telemandos.Label1.Top = f05Telemandos.lblTemperatura.Top

            f05Telemandos.txtTestEstadoCarga.Top = f05Telemandos.txtTestTemperatura.Top
            f05Telemandos.txtTestTemperatura.Left = f05Telemandos.txtTestEstadoCarga.Left

            f05Telemandos.lblTemperatura.SendToBack()
            f05Telemandos.txtTestTemperatura.SendToBack()

            'Igualo a todos el tamaño de la caja de las Alarmas
            'Ritmos - Configuración - Telemandos [6]
            f05Ritmos.gboxAlarmaBateria.Height = f05Ritmos.gboxPowerInformacion.Height

            'Visualizamos columna ROTAR
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                f05Configuracion.chkRotarDisplay.Visible = True '31/10/2024
                f05Configuracion.chkProBluetoothActivo.Visible = True '3/03/2025

                'Visualizamos BT solo en DLL MF05 V5.3
                f05Comunicacion.chkComBluetoothActivo.Visible = True '22/11/24

                '3/03/2025 Habilitamos el chkBluetooth si el chkPro lo está.
                f05Comunicacion.chkComBluetoothActivo.Enabled = False
                ' For model 5 the communication Bluetooth controls follow chkProBluetoothActivo.
                ' Other models always enable them.
                f05Comunicacion.chkComBluetoothActivo.Enabled = f05Configuracion.chkProBluetoothActivo.Checked

                '15/03/2025
                f05Comunicacion.gboxComBluetooth.Enabled = f05Configuracion.chkProBluetoothActivo.Checked
            Else
                ' Rotation is unchecked as well as hidden, so a model without it never keeps it
                ' on.
                f05Configuracion.chkRotarDisplay.Checked = False '31/10/2024
                f05Configuracion.chkRotarDisplay.Visible = False

                '3/03/2025 Lo ocultamos ya que lo gestionamos con el mismo check que en TELSAREX920
                f05Configuracion.chkProBluetoothActivo.Visible = False

                'Visualizamos BT solo en DLL MF05 V5.3
                f05Comunicacion.chkComBluetoothActivo.Visible = True '22/11/24
                f05Comunicacion.chkComBluetoothActivo.Enabled = True

                '15/03/2025
                f05Comunicacion.gboxComBluetooth.Enabled = True
            End If

            '20/09/2024
            VisualizarControles_SegunFw()

        Catch ex As Exception
        End Try

    End Sub

    Public Sub Cargar_Parametros_Segun_TipoBaliza(Optional InicializarFrmConfiguracion As Boolean = False)
        Try

            'LineaSerieTelemandos_LeerTramaCompleta - If: ModConstantes.mvarCabeceraTramaRespuesta = "#MF7"
            'LineaSerieCom_LeerTramaCompleta - If: mvarCabeceraTramaRespuesta = "#MF7"
            'ReporteExcel_Recoger_Datos_Prog_Encriptado_Y_RellenarGrid - If: mvarCabeceraTramaRespuesta = "#MF8"
            'ReporteExcel_Recoger_Datos_Prog_Encriptado_Y_RellenarGrid - If: mvarCabeceraTramaRespuesta = "#MF9"

            'LineaSerieTelemandos_LeerTramaCompleta - If: mvarCabeceraTramaRespuesta = "#MF9"
            'LineaSerieCom_LeerTramaCompleta - If: mvarCabeceraTramaRespuesta = "#MF9"
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then
                ' Any model other than 2, 3 or 5 keeps the previous header and relation.
                mvarCabeceraTramaRespuesta = "#MF7"
                RELACION_BALIZA_DESTELLADOR = RELACION_BALIZA_DESTELLADOR_MF07
                pnlMF07.BackColor = COLOR_TELSAREX_NARANJA
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Then
                mvarCabeceraTramaRespuesta = "#MF8"
                RELACION_BALIZA_DESTELLADOR = RELACION_BALIZA_DESTELLADOR_MF08
                pnlMF07.BackColor = Color.Brown
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                mvarCabeceraTramaRespuesta = "#MF9"
                'Destellador
                RELACION_BALIZA_DESTELLADOR = RELACION_BALIZA_DESTELLADOR_MF09
                pnlMF07.BackColor = Color.Brown
            End If


            ' The order matters: the model's controls are set first, then the paths, and then the
            ' HW LED combo, which lists folders under the mvarRutaDatos set by
            ' Modificar_Rutas_Ficheros.
            MostrarControles_SegunTipoBaliza()

            'Modificamos las tablas que utilizará el programa, según el tipo de baliza
            Modificar_Rutas_Ficheros()

            Cargar_Combo_Tipos_HardWard_Leds()

            'v5.6.3 - Se lo llevamos desde aquí a: Cargar_Parametros_Segun_TipoBaliza
            If InicializarFrmConfiguracion = True Then
                ' The Información page is selected first so the later page resets do not leave
                ' another page showing.
                btnInformacion_Click(btnInformacion, Nothing)
                f05Configuracion.Inicializar_Formulario()
                f05Ritmos.Inicializar_Formulario()
                '20/03/2023 Marcamos esta variable para que construlla la tabla de nuevo, pero ya con la configuración cargada.
                'Si no nos deja ritmos "en blanco" ya que no se ha inicializado el formulario de comunicaciones.
                f05Ritmos.mvarRecargarTabla = True

                '3/04/2025
                f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = -1
                ' The selections are cleared to -1, so each combo needs a fresh choice for the new
                ' model.
                f05Configuracion.cmbConfProColor.SelectedIndex = -1
                f05Configuracion.cmbConfProDivergencia.SelectedIndex = -1
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cargar_Baliza_MF05()

        Try

            Reset_Panel_Controles()

            Configurar_Formulario(f05Informacion)
            Configurar_Formulario(f05Comunicacion)
            Configurar_Formulario(f05Ritmos)
            Configurar_Formulario(f05Telemandos)
            Configurar_Formulario(f05Configuracion)
            Configurar_Formulario(f05Fotocelula)
            'NUEVO: GPS LUMINOSO
            Configurar_Formulario(f05GPS)

            ' Pages are added hidden and docked to fill, so only the one made visible shows.
            pnlContenedorFormularios.Controls.Add(f05Informacion)
            pnlContenedorFormularios.Controls.Add(f05Comunicacion)
            pnlContenedorFormularios.Controls.Add(f05Ritmos)
            pnlContenedorFormularios.Controls.Add(f05Telemandos)
            pnlContenedorFormularios.Controls.Add(f05Fotocelula)
            'NUEVO: GPS LUMINOSO
            pnlContenedorFormularios.Controls.Add(f05GPS)
            pnlContenedorFormularios.Controls.Add(f05Configuracion)

            'MOD: 19/08/2019: SON NECESARIOS ESTOS INICIALIZADORES PORQUE MUESTRAN LAS CABECERAS DE RITMOS, INFORMACION... NECESARIAS :S

            f05Comunicacion.Inicializar_Formulario()
            ' The pages are initialised after being added, because these calls fill the headers of
            ' Ritmos, Información and the other pages.
            f05Ritmos.Inicializar_Formulario()
            f05Telemandos.Inicializar_Formulario()
            f05Fotocelula.Inicializar_Formulario()
            f05GPS.Inicializar_Formulario()
            f05Configuracion.Inicializar_Formulario() 'TELSAREX920

            PosicionarPanelBluetoothMain()

        Catch ex As Exception
            Console.WriteLine("Main_New [2]: " & ex.Message)
        End Try

    End Sub

    Private Sub PosicionarPanelBluetoothMain()
        Try

            ' Once reparented, Top and Left are relative to pnlMenu, which places the panel 10 px
            ' below the button panel.
            pnlBT.Parent = pnlMenu
            pnlBT.Top = pnlFondoBotonesMain.Top + pnlFondoBotonesMain.Height + 10
            pnlBT.Left = 2

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Modificar_Rutas_Ficheros()
        Try
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then

                ' Each path is always rebuilt from its Aux copy, so repeated model changes never
                ' stack suffixes. For example, ...\TablasDatos\ becomes ...\TablasDatos_MF07\. A
                ' path without the delimited segment is left unchanged.
                mvarRutaDatosContenedor = mvarRutaDatosContenedorAux.Replace("\TablasDatos\", "\TablasDatos_MF07\")
                mvarRutaDatos = mvarRutaDatosAux.Replace("\TablasDatos\", "\TablasDatos_MF07\")
                mvarRutaRitmos = mvarRutaRitmosAux.Replace("\TablasRitmos\", "\TablasRitmos_MF07\")
                mvarRutaRitmosBase = mvarRutaRitmosBaseAux.Replace("\TablasRitmos\", "\TablasRitmos_MF07\")
                mvarRutaRitmosPersonales = mvarRutaRitmosPersonalesAux.Replace("\TablasRitmos\", "\TablasRitmos_MF07\")

            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then

                'Tabla principal de carpetas de color
                mvarRutaDatosContenedor = mvarRutaDatosContenedorAux.Replace("\TablasDatos\", "\TablasDatos_MF08\")
                ' Models 3 and 5 share the MF08 tables.
                mvarRutaDatos = mvarRutaDatosAux.Replace("\TablasDatos\", "\TablasDatos_MF08\")
                mvarRutaRitmos = mvarRutaRitmosAux.Replace("\TablasRitmos\", "\TablasRitmos_MF08\")
                mvarRutaRitmosBase = mvarRutaRitmosBaseAux.Replace("\TablasRitmos\", "\TablasRitmos_MF08\")
                mvarRutaRitmosPersonales = mvarRutaRitmosPersonalesAux.Replace("\TablasRitmos\", "\TablasRitmos_MF08\")

            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.OkCancel, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub Configurar_Formulario(FormIn As Form)
        Try
            ' A Form must stop being top-level before it can be added to
            ' pnlContenedorFormularios.Controls. Windows Forms rejects adding a top-level control.
            FormIn.TopLevel = False
            FormIn.TopMost = False
            FormIn.Dock = DockStyle.Fill
            FormIn.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            FormIn.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Public Sub LeerConfiguracion_Puerto()
        Try
            'Recupero el numero de puerto actual
            Dim valorCOM As String
            Dim num As Integer
            Dim listaPuertos As New List(Of String)

            ' For example, "COM3" gives "3", which is numeric and is looked up again as "COM3".
            ' Non-port text such as the select-port prompt fails IsNumeric and changes nothing.
            valorCOM = MySettings.PuertoCOM.Replace("COM", "")

            If IsNumeric(valorCOM) Then

                valorCOM = "COM" & valorCOM
                ' This needs the List(Of String) DataSource filled by RellenarComboComs_V2, so it
                ' must run after that call.
                listaPuertos = cmbListaPuertos.DataSource
                num = listaPuertos.IndexOf(valorCOM)

                ' A stored port that is no longer listed leaves the current selection unchanged.
                If num > -1 Then cmbListaPuertos.SelectedIndex = num

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            Inicializar_Textos_Formulario()
            Formatear_Botones_Menu()

            Inicializar_Valores_Ventana_Estado()

            'INSERTAR TOOLTIPS (TEXTOS EN FORMULARIO PRINCIPAL - MOSTRAR UN MENSAJE COMO AYUDA AL SELECCIONAR / VISUALIZAR UN COMPONENTE DE LA VENTANA) 
            Cargar_ToolTips()

            Console.WriteLine("INICIO")

            btnInformacion_Click(btnInformacion, Nothing)

            '23/05/2025 Pasamos al método, al abajo para poder reutilizarlo en el programador y poder utilizar
            'las mismas opciones.

            'MOD: 09/11/2023 - BT: Forzamos el COMBO BLUETOOTH y lanzamos la conexion BT
            SeleccionarMetodoDeComunicacion()

            ' The window is shown before the update check so the modal download dialog appears
            ' over it.
            Me.Show()

            'v4.0.0.0
            Comprobar_Actualizaciones()

            '19/07/2023 - Sin variables: ImportarFichero()
            If mvarRutaFicheroImportadoDesdeFrmSeleccion <> "" Then
                ' The import runs on its own thread with the path as its argument. The field is
                ' cleared so the import happens only once.
                Dim t1 As New System.Threading.Thread(AddressOf ImportarFichero)
                t1.Start(mvarRutaFicheroImportadoDesdeFrmSeleccion)
                mvarRutaFicheroImportadoDesdeFrmSeleccion = ""
            End If

            ' Models 3 and 5 start with the first solar panel option selected.
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                '10/05/2026 - Ponemos por defecto el tab BASE.
                f05Configuracion.cmbConfProPanelesSolares.SelectedIndex = TAM_PANELES_MF08.MCL360XS
            End If

        Catch ex As Exception
            MsgBoxOni("Load Error Main: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub SeleccionarMetodoDeComunicacion()

        Try

            If mvarTipoComunicacion = CTE_TIPO_COM_BT Then
                chkMainBluetooth.Checked = True

                '10/11/2023: Para que aparezca bien todo el UPDATE de BT
                Me.Show()

                ' Only TipoCom=1 triggers this. Any other value keeps serial communication.
                ConexionBluetooth(TipoConexionBluetooth.BTConectarMain, True)
            End If

        Catch ex As Exception
        End Try


    End Sub

    Public Sub Comprobar_Actualizaciones()
        Try

            'MFR35: 08/02/2024 
            If MySettings.ActualizacionAuto = True Then
                Dim respuesta As String
                Dim url As String = "https://updates.example/B360/ESTABLE/" & "smartcom_360.log"
                respuesta = BuscarActualizaciones(url, CTE_VERSION, True)
                ' Any reply other than these two, including other error replies, opens the
                ' download dialog.
                If Not respuesta = "VERSION_ACTUALIZADA_OK" And Not respuesta = "ERROR_CHANGELOG" Then
                    'URL de PROD
                    frmDownload.ShowDialog()
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Public Sub Inicializar_Textos_Formulario()

        '03/07/2023: IDIOMAS
        On Error Resume Next

        ' On Error Resume Next makes a missing translation or control skip just that line.
        lnkVersionSw.Text = mvarCadenaTraduccion(cFraseVersion) & " " & CTE_VERSION
        lnkPuertos.Text = mvarCadenaTraduccion(cFrase_130_PuertoCOM)

        lblTitulo.Text = mvarCadenaTraduccion(cFrase_948_TELSAREX)

        progBarMain.Text = mvarCadenaTraduccion(cA_CFR00)

        btnFotocelula.Text = mvarCadenaTraduccion(cCFR01)
        btnTelemandos.Text = mvarCadenaTraduccion(518)
        btnConfiguracion.Text = mvarCadenaTraduccion(cCFR02)
        btnRitmos.Text = mvarCadenaTraduccion(cCFR03)
        btnComunicacion.Text = mvarCadenaTraduccion(cCFR04)
        btnGPS.Text = mvarCadenaTraduccion(cA_249_GPS)
        btnTest.Text = mvarCadenaTraduccion(cCFR05)
        btnInformacion.Text = mvarCadenaTraduccion(cCFR06)

        lblMainDivergencia.Text = mvarCadenaTraduccion(cCFR07)
        lblMainColor.Text = mvarCadenaTraduccion(cCFR08)
        Label2.Text = mvarCadenaTraduccion(cCFR09)
        Label4.Text = mvarCadenaTraduccion(cCFR10)
        Label1.Text = mvarCadenaTraduccion(cCFR11)
        Label7.Text = mvarCadenaTraduccion(cCF12)
        Label8.Text = mvarCadenaTraduccion(cCF13)
        Label6.Text = mvarCadenaTraduccion(cCF14)
        Label5.Text = mvarCadenaTraduccion(cCFR15)
        Label3.Text = mvarCadenaTraduccion(cCFR16) & ":"

        mnuContextual.Text = mvarCadenaTraduccion(cVF_W_MAIN_MnuContextual)
        mnuOpcion1.Text = mvarCadenaTraduccion(cVF_W_MAIN_OPCIONMnu1)
        ToolStripMenuItem1.Text = mvarCadenaTraduccion(cVF_W_MAIN_OPCIONMnu2)

        'CONECTIVIDAD BLUETOOTH (MFR28 - 15/06/2023)
        lblOtrosDispositivos.Text = mvarCadenaTraduccion(cFrase_OtrosDispositivosBT)
        txtLogBT.Text = ""
        DarFormato_BordeBotones(btnBTCancelar)
        DarFormato_BordeBotones(btnBTConectar)
        DarFormato_BordeBotones(btnBTRefrescar)
        DarFormato_BordeBotones(btnBTConectarMain)
        lblTituloGrid.Text = mvarCadenaTraduccion(cFrase_TituloResultadoBT)
        lblBTEstadoConexion.Text = mvarCadenaTraduccion(cTextoConexion) & ": " & mvarCadenaTraduccion(cFraseDesconectado)
        ' The GPRS connect phrase is reused. If the translation lacks the text GPRS, it is shown
        ' unchanged.
        btnBTConectarMain.Text = mvarCadenaTraduccion(cFrase_702_ConnectGPRS).Replace("GPRS", "BLUETOOTH")
        btnBTRefrescar.Text = mvarCadenaTraduccion(cFrase_ConfDefecto_Refrescar)
        btnBTConectar.Text = mvarCadenaTraduccion(cFrase_TerminosConexion)
        btnBTCancelar.Text = mvarCadenaTraduccion(cFrase_CancelarEditar)

        dgvDispBT.Columns("cProducto").HeaderText = mvarCadenaTraduccion(cFRase_bt_producto)
        dgvDispBT.Columns("cMAC").HeaderText = "MAC"

        '23/10/2023 - He puesto el INFO para tadtar el RSSI, antes ponia MODELO
        dgvDispBT.Columns("cInfo").HeaderText = "dbm"

        'Dejamos el panel alineado con el grid general
        pnlGridBluetooth.Width = dgvDispBT.Left * 2 + dgvDispBT.Width

        'PONEMOS TEXTO "Seleccionar puerto"
        If InStr(cmbListaPuertos.Text, "COM") = 0 Then
            ' The prompt is shown only while no COM port text is selected.
            cmbListaPuertos.Text = mvarCadenaTraduccion(cFrase_SeleccionarPuerto)
        End If

        'Movemos todo el panel superior
        txtMainModoFotocelula.Left = Label4.Right + 6
        ' Each value box sits 6 px right of its label. This runs after the labels get their
        ' translated text, so the boxes follow the new widths.
        txtMainGpsActivo.Left = Label2.Right + 6
        txtMainBluetoothActivado.Left = Label5.Right + 6
        txtMainPaneles.Left = Label3.Right + 6
        txtMainDivergencia.Left = lblMainDivergencia.Right + 6
        txtMainIrdaActivado.Left = Label6.Right + 6
        txtMainColor.Left = lblMainColor.Right + 6
        txtMainVbat.Left = Label7.Right + 6

        'Ponemos la fuente por defecto de los COMBO a la letra más reducida de las opciones disponibles.
        'Roboto reducido es 9
        cmbIdiomas.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular)
        cmbListaPuertos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular)

        'Carga las alarmas informativas en el register plugin.
        'Como alarmas aparecerán si están activadas en la configuración protegida.
        mvarCadenaAlarmasInformativa = mvarCadenaTraduccion(cFrase_Alarmas) & ": " & vbNewLine &
                                        mvarCadenaTraduccion(cCFR11) & vbNewLine &
                                        mvarCadenaTraduccion(RF_CFR12) & vbNewLine &
                                        mvarCadenaTraduccion(RF_CFR13) & vbNewLine &
                                        mvarCadenaTraduccion(RF_CFR14)

        'Establezco los Tooltips
        AddNewToolTip(f05Telemandos.picTeleInfo, mvarCadenaAlarmasInformativa)

    End Sub

    '21/05/2026
    Private Sub Cargar_Combo_Tipos_HardWard_Leds()
        ' If mvarRutaDatos does not exist, the listing fails and the combo is left as it was.
        Try

            Dim directorio As String
            Dim directorioNombre As String
            Dim num As Integer
            Dim posInicio As Integer

            num = -1
            '--------------------------------------------

            'BUCLE: Buscamos las carpetas de dentro de la ruta con los datos de los HardWard Leds
            Dim listaDirectorios As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetDirectories(mvarRutaDatos)
            f05Configuracion.lstHwLed.Clear()
            For Each directorio In listaDirectorios
                ' The folder name is the text after the last backslash or slash (Mono lists
                ' folders with slashes). For example, ...\TablasDatos_MF08\LED_A gives LED_A.
                posInicio = InStrRev(directorio.Replace("/", "\"), "\", -1, vbBinaryCompare)
                directorioNombre = Mid(directorio, posInicio + 1, directorio.Length)

                'CARGO LAS CARPETAS DE LOS DIFERENTES TIPOS DE HARD WARD LED EN LA LISTA DE DIRECTORIOS DISPONIBLES EN EL COMBO DE HW LED
                'El Add de ListaTabla es independiente al de añadir un ítem al COMBO (que aparece en el control)
                f05Configuracion.lstHwLed.Add(directorioNombre)
                num = num + 1
            Next directorio

            '30/04/2026: Decimos que ponemos el cmbConfProHwLed para que nos lo detecte y traduzca.
            f05Configuracion.cmbConfProHwLed.DropDownListView.ItemHeight = 23
            f05Configuracion.cmbConfProHwLed.DataSource = f05Configuracion.lstHwLed

            ' num ends at the number of folders found minus one, or -1 when none are found. The
            ' last folder listed is selected.
            If Not IsNothing(f05Configuracion.lstHwLed) And f05Configuracion.lstHwLed.Count > 0 Then
                ' mvarRutaDatos is overwritten with the chosen folder, so the next listing depends
                ' on Modificar_Rutas_Ficheros resetting it first.
                f05Configuracion.cmbConfProHwLed.SelectedIndex = num '05/11/2024
                mvarRutaDatos = mvarRutaDatosContenedor & f05Configuracion.lstHwLed(num) & "\"
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
