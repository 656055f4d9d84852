Imports System.IO
Imports System.Text
Imports Microsoft.Win32

Imports Syncfusion.WinForms.Controls

Module ModToolTip
    ' ModToolTip version:2021_05_04
    Public mvarIdiomaActual As String

    ''' <summary>
    ''' These defaults apply until Cargar_idioma_Formularios replaces them with entries 314, 304,
    ''' 273 and 319.
    ''' </summary>
    Public mvarMsgBoxButton_OK As String = "OK"
    Public mvarMsgBoxButton_SI As String = "SI"
    Public mvarMsgBoxButton_NO As String = "NO"
    Public mvarMsgBoxButton_ACEPTAR As String = "ACEPTAR"

    ''' <summary>
    ''' 1 means 96 DPI, the same value GetEscala returns when it cannot read the scale.
    ''' </summary>
    Public mvarEscalaDPI As Single = 1

    Public Sub Cargar_ToolTips()
        Try
            frmMain.SfToolTip1.ShadowVisible = False

            Dim ListaControles As List(Of Control) = Lista_Controles()
            Dim ListaCadenas As List(Of String) = Lista_Cadenas()

            Dim mTooltipInfo As ToolTipInfo
            Dim mTooltipItem As ToolTipItem
            ' Controls and strings are paired by position, so Lista_Controles and Lista_Cadenas
            ' must keep the same order and length (24 entries each). If the string list is
            ' shorter, the lookup throws once the strings run out, and the controls after that
            ' point get no tooltip.
            For cc = 0 To ListaControles.Count - 1
                mTooltipItem = New ToolTipItem
                With mTooltipItem
                    .Text = ListaCadenas(cc)
                End With

                mTooltipInfo = New ToolTipInfo()
                mTooltipInfo.BorderColor = COLOR_TELSAREX_NARANJA
                mTooltipInfo.BorderThickness = 2

                mTooltipInfo.Items.Add(mTooltipItem)
                frmMain.SfToolTip1.SetToolTipInfo(ListaControles(cc), mTooltipInfo)

            Next

        Catch ex As Exception
            ' Errors are only written to the console. Tooltips already set before the failure stay
            ' on their controls.
            Console.WriteLine("Cargar_ToolTips: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The existing tooltip is removed first, so calling this again replaces the text instead of
    ''' adding to it. The border colour and thickness match Cargar_ToolTips, so both paths look the
    ''' same. Any error is ignored.
    ''' </summary>
    Public Sub AddNewToolTip(ControlIn As Control, TextoIn As String)
        Try
            frmMain.SfToolTip1.RemoveToolTip(ControlIn)
            frmMain.SfToolTip1.ShadowVisible = False
            Dim mTooltipItem As New ToolTipItem
            With mTooltipItem
                .Text = TextoIn
            End With

            Dim mTooltipInfo As New ToolTipInfo()
            mTooltipInfo.BorderColor = COLOR_TELSAREX_NARANJA
            mTooltipInfo.BorderThickness = 2
            mTooltipInfo.Items.Add(mTooltipItem)

            frmMain.SfToolTip1.SetToolTipInfo(ControlIn, mTooltipInfo)

        Catch ex As Exception

        End Try
    End Sub

    Private Function Lista_Controles() As List(Of Control)
        Try
            Dim ListaControlesOut As List(Of Control) = New List(Of Control) From {frmMain.btnLeerFichero, frmMain.btnEscribirFichero, frmMain.btnLeerBaliza,
       frmMain.btnEscribirBaliza, frmMain.btnAyuda,
       f05Ritmos.btnRitmosFiltrarDestellos, f05Ritmos.btnRitmosMostrarTodosRitmos,
       f05Ritmos.btnRitmoAjusteAlcance, f05Ritmos.btnRitmosVerificar, f05Ritmos.picRitmoInfo,
       f05Ritmos.btnRitmosRitimosPersonalesEscribirEnDispositivo,
       f05Ritmos.btnRitmosRitmosPersonalesLeerDeDispositivo,
       f05Ritmos.btnRitmosEscribirRitimosEnDispositivo,
       f05Ritmos.btnRitmosLeerRitmosDeDispositivo,
       f05Ritmos.btnRitmosRitmosPersonalesGuardarEnFichero,
       f05Ritmos.btnRitmosRitmosPersonalesAbrirDeFichero,
       f05Fotocelula.picFotoHibernacionFechasInfo, f05Fotocelula.picFotoOrtoOcasoMinutosOffset,
       f05Fotocelula.picFotoModoFotoInfo,
       f05Configuracion.picRitmo23Info,
       f05Configuracion.picExisteNota, f05Configuracion.picVboost,
       f05Informacion.txtInfoNombre, f05Ritmos.picRitmoAviso}

            Return ListaControlesOut
        Catch ex As Exception
            Console.WriteLine("Lista_Controles: " & ex.Message)
            ' Returning Nothing makes Cargar_ToolTips fail at .Count, and no tooltip is set.
            Return Nothing
        End Try
    End Function

    Private Function Lista_Cadenas() As List(Of String)
        Try
            Dim ListaCadenasOut As List(Of String) = New List(Of String)
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(373))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(374))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(375))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(376))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(377))

            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(378))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(379))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(380))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(381))

            ' This is a side effect of building the tooltips. mvarFraseAtencionRecalcularRitmo is
            ' only set when Cargar_ToolTips runs, and it keeps its old text until the language
            ' file is loaded and this runs again.
            ModConstantes.mvarFraseAtencionRecalcularRitmo = ModConstantes.mvarCadenaTraduccion(382) + vbCrLf + vbCrLf + ModConstantes.mvarCadenaTraduccion(383) + vbCrLf

            Dim mReset As String = ModConstantes.mvarCadenaTraduccion(384)

            ' Entry 385 is skipped. The reset word from 384 sits between 387 and 388 with a space
            ' on each side, so "A" / "B" / "reset" / "C" gives "A" + line break + "B reset C".
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(386) + vbCrLf + ModConstantes.mvarCadenaTraduccion(387) + " " + mReset + " " + ModConstantes.mvarCadenaTraduccion(388))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(389))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(390))
            ' These two texts are not taken from the language file, so they show in Spanish
            ' whatever language is loaded.
            ListaCadenasOut.Add("Escribir ritmos en dispositivo (PRO).")
            ListaCadenasOut.Add("Leer ritmos del dispositivo (PRO).")
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(391))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(392))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(394) + vbCrLf + vbCrLf + ModConstantes.mvarCadenaTraduccion(575))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(74))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(829))

            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(774))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(771))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(772))

            ' Each colon in entry 395 is followed by the characters shown, and text without a
            ' colon is unchanged. If entry 395 is Nothing, Replace throws. The whole list then
            ' returns Nothing and no tooltip is set at all.
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(395).Replace(":", ":×÷£€¿¡"))
            ListaCadenasOut.Add(ModConstantes.mvarCadenaTraduccion(718) + ModConstantes.mvarCadenaTraduccion(719))

            Return ListaCadenasOut
        Catch ex As Exception
            Console.WriteLine("Lista_Cadenas: " & ex.Message)
            ' Returning Nothing makes Cargar_ToolTips fail at .Count, and no tooltip is set.
            Return Nothing
        End Try
    End Function

    Public Sub Cargar_Lista_Idiomas_General(RutaIn As String)
        Try
            ' One entry per file line, and the zero-based line number is the index used everywhere
            ' through mvarCadenaTraduccion(n). Inserting or removing a line shifts every later
            ' text.
            mvarCadenaTraduccion = File.ReadAllLines(RutaIn,
              System.Text.Encoding.UTF8)

            ' ReDim to 1000 gives indices 0 to 1000 (1001 entries). Any new entry is Nothing, so
            ' short language files do not fail on index lookups up to 1000. A file of 1000 lines
            ' or more is kept as it is, and higher indices such as 1050 exist only if the file has
            ' that many lines.
            If mvarCadenaTraduccion.Length < 1000 Then
                ReDim Preserve mvarCadenaTraduccion(1000)
            End If

        Catch ex As Exception
            ' If reading fails, the previous array is kept and only padded. If the array is
            ' Nothing, .Length throws here and the exception leaves this sub.
            If mvarCadenaTraduccion.Length < 1000 Then
                ReDim Preserve mvarCadenaTraduccion(1000)
            End If
        End Try

    End Sub

    Public Sub Cargar_idioma_Formularios()
        ' A failing line, such as an index beyond the array or a Nothing string used with Replace,
        ' is skipped and the next line runs. The affected control keeps its previous text.
        On Error Resume Next
        mvarMsgBoxButton_OK = mvarCadenaTraduccion(314)
        mvarMsgBoxButton_SI = mvarCadenaTraduccion(304)
        mvarMsgBoxButton_NO = mvarCadenaTraduccion(273)
        mvarMsgBoxButton_ACEPTAR = mvarCadenaTraduccion(319)
        '0  'Acerca de
        frmAcercaDe.lblTitulo.Text = mvarCadenaTraduccion(0)
        frmAcercaDe.lnkCondicionesUso.Text = mvarCadenaTraduccion(1)
        frmAcercaDe.Label4.Text = mvarCadenaTraduccion(2)
        frmAcercaDe.lblVersionSw.Text = mvarCadenaTraduccion(cFraseVersion)
        frmAcercaDe.Label3.Text = mvarCadenaTraduccion(4)
        frmAcercaDe.Label2.Text = mvarCadenaTraduccion(5)

        frmAcercaDe.Label1.Text = mvarCadenaTraduccion(6)

        '7	Configuracion de la comunicación entre el teléfono y la baliza.
        f05Comunicacion.lblTitulo.Text = mvarCadenaTraduccion(7)
        f05Comunicacion.Label1.Text = mvarCadenaTraduccion(8)

        f05Comunicacion.Label10.Text = mvarCadenaTraduccion(16)

        f05Comunicacion.Label9.Text = mvarCadenaTraduccion(17)
        f05Comunicacion.Label2.Text = mvarCadenaTraduccion(20)
        f05Comunicacion.chkComBluetoothActivo.Text = mvarCadenaTraduccion(21)

        '30	Configuración general del dispositivo
        f05Configuracion.lblTitulo.Text = mvarCadenaTraduccion(30)
        f05Configuracion.lblSubiendoArchivos.Text = mvarCadenaTraduccion(31)
        f05Configuracion.btnShowConsola.Text = mvarCadenaTraduccion(32)

        '33	Función modo fotocélula hibernación
        f05Configuracion.Label19.Text = mvarCadenaTraduccion(33)

        '34	Modo de funcionamiento de la fotocélula
        f05Configuracion.Label25.Text = mvarCadenaTraduccion(34)

        '35	Filamento de 2 waff o pérdida de potencia en el cableado ?
        f05Configuracion.Label26.Text = mvarCadenaTraduccion(35)

        '36	Tiempo que se tarda en subir el circuito Vboost al valor del umbral
        f05Configuracion.Label29.Text = mvarCadenaTraduccion(36)

        '38	Selección del modo de funcionamiento de la fotocélula.
        f05Configuracion.Label12.Text = mvarCadenaTraduccion(38)

        '39	Desea dar de alta un nuevo dispositivo
        f05Configuracion.Label20.Text = mvarCadenaTraduccion(39)

        '40	Consola Actividad Bluetooth.
        f05Configuracion.Label11.Text = mvarCadenaTraduccion(40)

        '41	Función consola sensor lineal.
        f05Configuracion.Label10.Text = mvarCadenaTraduccion(41)

        '42	Consola comandos AT.
        f05Configuracion.Label9.Text = mvarCadenaTraduccion(42)

        '43	Consola Log.
        f05Configuracion.Label8.Text = mvarCadenaTraduccion(43)

        '44	Fichero de la baliza cargado en memoria (Config+Telem+Ritmos)

        f05Configuracion.Label6.Text = mvarCadenaTraduccion(44)

        '45	Actualiza ficheros de la baliza con los ficheros del Móvil / Tablet.
        f05Configuracion.btnConfigProEscribirBaliza.Text = mvarCadenaTraduccion(45)

        '46	Muestra el formulario de información de la baliza.
        f05Configuracion.Label5.Text = mvarCadenaTraduccion(46)

        f05Configuracion.Label3.Text = mvarCadenaTraduccion(135)

        '124	   Versión
        f05Configuracion.Label22.Text = mvarCadenaTraduccion(124)

        '48	Conexión con la baliza activa
        f05Configuracion.Label18.Text = mvarCadenaTraduccion(48)


        '50	Tiempo	(Vboost)
        f05Configuracion.Label13.Text = mvarCadenaTraduccion(50)

        '51	Función no detectada el GPS La memoria EEPROM AK280
        f05Configuracion.Label15.Text = mvarCadenaTraduccion(51)

        '52	Función area GPS? Seleccionado el fichero GPS AK280
        f05Configuracion.Label16.Text = mvarCadenaTraduccion(52)

        '53	Función filtrado de destellos? AK280 (Orto+Ocaso+Minutos) con la llamada
        f05Configuracion.Label2.Text = mvarCadenaTraduccion(53)

        '54	Función consumo pequeño sensor lineal detectado (menor de 5 a 15 ma)
        f05Configuracion.Label4.Text = mvarCadenaTraduccion(54)

        ' 55	Lectura de la memoria EEPROM AK280
        f05Configuracion.Label23.Text = mvarCadenaTraduccion(55)

        ' 56	Lectura ficheros flash AK280
        f05Configuracion.Label24.Text = mvarCadenaTraduccion(56)

        ' 57	Resetea la baliza. Conexión con la baliza. 
        f05Configuracion.Label21.Text = mvarCadenaTraduccion(57)

        '58	Formulario historial de comunicaciones
        f05Configuracion.Label1.Text = mvarCadenaTraduccion(58)

        '59	Nivel Batería Nv1 AK280
        f05Configuracion.Label17.Text = mvarCadenaTraduccion(59)

        '103	Modelo
        f05Configuracion.Label7.Text = mvarCadenaTraduccion(103)
        f05Configuracion.Label14.Text = mvarCadenaTraduccion(776) ' "Portador (PRO):" - Portador:

        '373	Leer fichero del dispositivo (Ritmos+Config+Telem)
        '374	Escribir fichero desde el móvil al dispositivo (Ritmo+Config+Telem)
        f05Configuracion.btnLeerFicheroPro.Text = mvarCadenaTraduccion(373)
        f05Configuracion.btnEscribirFicheroPro.Text = mvarCadenaTraduccion(374)

        f05Configuracion.Label31.Text = mvarCadenaTraduccion(753)
        f05Configuracion.Label28.Text = mvarCadenaTraduccion(743)
        f05Configuracion.Label32.Text = mvarCadenaTraduccion(733)
        f05Telemandos.btnTelemandoTempoVerboso.Text = mvarCadenaTraduccion(752)

        '744	Minutos de precalentamiento?
        f05Configuracion.Label27.Text = mvarCadenaTraduccion(744)
        '745	Precalentamiento
        f05Configuracion.Label30.Text = mvarCadenaTraduccion(745)
        f05Configuracion.Label33.Text = mvarCadenaTraduccion(746)
        f05Configuracion.Label34.Text = mvarCadenaTraduccion(748)


        '749	Avisar inmediatamente de la activación de consola?
        f05Configuracion.Label35.Text = mvarCadenaTraduccion(749)
        '750	Función modo mixto de telégrafo+ modo continua ?
        f05Configuracion.Label36.Text = mvarCadenaTraduccion(750)

        '1050	Para acceder a la consola de datos, deberá seleccionar la baliza de comunicación en la actividad Bluetooth.
        f05Comunicacion.Label41.Text = mvarCadenaTraduccion(1050)


        'Fotocélula
        '144	Configuración Fotocélula
        f05Fotocelula.lblTitulo.Text = mvarCadenaTraduccion(144)

        ' 65	Hibernación
        f05Fotocelula.Label16.Text = mvarCadenaTraduccion(65)

        f05Fotocelula.Label13.Text = mvarCadenaTraduccion(67)

        '68	Procesada
        f05Fotocelula.Label12.Text = mvarCadenaTraduccion(68)

        '70	Modo funcionamiento
        f05Fotocelula.Label1.Text = mvarCadenaTraduccion(70)
        f05Fotocelula.Label7.Text = mvarCadenaTraduccion(828)

        '71	Permitir modo hibernación
        f05Fotocelula.Label2.Text = mvarCadenaTraduccion(71)
        f05Fotocelula.Label3.Text = mvarCadenaTraduccion(69)

        f05Fotocelula.Label4.Text = mvarCadenaTraduccion(70)
        f05Fotocelula.chkFotoHibernacion.Text = mvarCadenaTraduccion(71)

        ' 73	Modo reloj astronómico
        f05Fotocelula.Label11.Text = mvarCadenaTraduccion(73)

        '  570 Permitir modo reloj astronómico
        f05Fotocelula.Label9.Text = mvarCadenaTraduccion(570)
        '75	Modo reloj astronómico
        f05Fotocelula.chkFotoRelojAstronomico.Text = mvarCadenaTraduccion(75)


        f05GPS.lblTitulo.Text = mvarCadenaTraduccion(78)  '78	GPS

        '79	Está asociados los valor de longitud, latitud y zona horaria
        '80	con las coordenadas del dispositivo GPS.
        f05GPS.Label8.Text = mvarCadenaTraduccion(79)
        f05GPS.Label9.Text = mvarCadenaTraduccion(80)

        '81	Latitud
        f05GPS.Label1.Text = mvarCadenaTraduccion(81)

        '82	Longitud
        f05GPS.Label2.Text = mvarCadenaTraduccion(82)

        '83	Zona horaria
        f05GPS.Label3.Text = mvarCadenaTraduccion(83)

        '84	Satélites
        f05GPS.Label4.Text = mvarCadenaTraduccion(84)

        '85	Número de satélites válidos. 
        f05GPS.RatingControlGPS.Text = mvarCadenaTraduccion(85)

        '86	Estado de sincronismo
        f05GPS.lblGpsSincronismo.Text = mvarCadenaTraduccion(86)

        '87	Tiempo que se han mantenido los minutos del sincronismo
        f05GPS.Label5.Text = mvarCadenaTraduccion(87)

        '88	Tiempo máximo que sin sincronismo
        f05GPS.Label6.Text = mvarCadenaTraduccion(88)
        f05GPS.chkGpsConZonaVerano.Text = mvarCadenaTraduccion(89)
        f05GPS.Label10.Text = mvarCadenaTraduccion(90)

        '92	Activar sincronización con la fotocélula astronómica
        f05GPS.chkGpsActivarSincro.Text = mvarCadenaTraduccion(92)

        '99	 "Sincronizar con
        f05GPS.Label19.Text = mvarCadenaTraduccion(99)

        '100	Resetear configuración del GPS?
        f05GPS.Label20.Text = mvarCadenaTraduccion(100)

        '101	Lectura Satélites 
        f05GPS.Label21.Text = mvarCadenaTraduccion(101)

        'Formulario Información AK280-3G9
        '102	Información
        f05Informacion.lblTitulo.Text = mvarCadenaTraduccion(102)

        '103	Modelo
        f05Informacion.lblInfoModelo.Text = mvarCadenaTraduccion(103)

        '111	 Ubicación
        f05Informacion.Label22.Text = mvarCadenaTraduccion(111)

        '112 	 Id del cliente
        f05Informacion.Label23.Text = mvarCadenaTraduccion(112)

        '113	Fecha última configuración
        f05Informacion.Label9.Text = mvarCadenaTraduccion(113)

        '114	Haga clic en el icono para cambiar la imagen en el combo de ritmos.
        f05Informacion.Label19.Text = mvarCadenaTraduccion(114)

        '115	"Haga clic en el icono para cambiar la imagen en el combo de idiomas."
        f05Informacion.Label20.Text = mvarCadenaTraduccion(115)

        '116	Haga clic en el icono para cambiar la imagen en el combo de sincronizar area."
        f05Informacion.Label21.Text = mvarCadenaTraduccion(116)

        '117	"Versión de la Tabla de Ritmos:"
        f05Informacion.lblInfoVersionTablaRitmos.Text = mvarCadenaTraduccion(117)

        '118	"Descargar Tabla Ritmos"
        f05Informacion.Label5.Text = mvarCadenaTraduccion(118)

        '120	Versión
        f05Informacion.lblInfoVersion.Text = mvarCadenaTraduccion(120)

        '121	"Versión del Hardware:"
        f05Informacion.Label18.Text = mvarCadenaTraduccion(121)

        '123	Voltio
        f05Informacion.Label17.Text = mvarCadenaTraduccion(123)

        '124	Vatio
        f05Informacion.Label10.Text = mvarCadenaTraduccion(124)

        '125	"Haga clic en el icono para obtener la información del fotoeléctrico."
        f05Informacion.Label16.Text = mvarCadenaTraduccion(125)

        '126	Haga clic en el icono para obtener la información del GPS
        f05Informacion.Label14.Text = mvarCadenaTraduccion(126)

        '128	Haga clic en el icono para obtener la información de la bobina de la baliza.
        f05Informacion.Label12.Text = mvarCadenaTraduccion(128)


        '131	Parámetros de comunicación
        f05Informacion.Label1.Text = mvarCadenaTraduccion(131)

        '103	Modelo
        f05Informacion.Label7.Text = mvarCadenaTraduccion(103)
        f05Informacion.Label3.Text = mvarCadenaTraduccion(135)
        f05Informacion.Label2.Text = mvarCadenaTraduccion(136)

        '137	Haga clic en el icono para obtener la información de actividades.
        f05Informacion.Label31.Text = mvarCadenaTraduccion(137)

        '138	Haga clic en el icono para obtener la información de los parámetros de comunicación.
        f05Informacion.Label33.Text = mvarCadenaTraduccion(138)


        'f05Ritmos

        '168	Edición de Ritmos
        f05Ritmos.lblTitulo.Text = mvarCadenaTraduccion(168)

        '169	Ritmos Personalizados
        f05Ritmos.tabRitmosPrincipal.Text = mvarCadenaTraduccion(169)

        '170	Editor de Ritmos
        f05Ritmos.Label2.Text = mvarCadenaTraduccion(170)

        f05Ritmos.btnRitmosRitmosPersonalesAbrirDeFichero.Text = mvarCadenaTraduccion(171)

        '172	Editor de Ritmos
        f05Ritmos.lblTituloEdicionRitmos.Text = mvarCadenaTraduccion(172)

        'Guardar 
        f05Ritmos.btnRitmosRitmosPersonalesGuardarEnFichero.Text = mvarCadenaTraduccion(173)

        'Leer del dispositivo
        f05Ritmos.btnRitmosRitmosPersonalesLeerDeDispositivo.Text = mvarCadenaTraduccion(174)

        'Escribir en dispositivo
        f05Ritmos.btnRitmosRitimosPersonalesEscribirEnDispositivo.Text = mvarCadenaTraduccion(175)

        'La función de lectura "encendido" (Activado) solo está para compatibilidad. Desactivada
        f05Ritmos.nudRitmoCeroActivado.Controls(0).Enabled = False

        '210	Ritmos Activos
        '766	(1 ciclo=20 parpadeos)"
        f05Ritmos.Label24.Text = mvarCadenaTraduccion(210) + " (" + mvarCadenaTraduccion(766) + ")"

        '176	VerificarActivar. 
        f05Ritmos.btnRitmosVerificar.Text = mvarCadenaTraduccion(176)

        '177	"Observación:"
        f05Ritmos.Label6.Text = mvarCadenaTraduccion(177)

        '178	Cancela Descarga"
        f05Ritmos.btnCancelarDescargaRitmos.Text = mvarCadenaTraduccion(178)

        '179	Los Ritmos de la Baliza han cambiado.
        f05Ritmos.lblAvisoRecalcular.Text = mvarCadenaTraduccion(179)

        '180	Lanzamos pantalla programación de Ritmos.
        f05Ritmos.lblAvisoMensaje.Text = mvarCadenaTraduccion(180)

        '181	Observación
        f05Ritmos.Label23.Text = mvarCadenaTraduccion(181)

        '182	Cancelar
        f05Ritmos.btnPopUpCancelar.Text = mvarCadenaTraduccion(182)

        '183	Seguir leyendo
        f05Ritmos.btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(183)

        '184	Deseas . . .
        f05Ritmos.Label22.Text = mvarCadenaTraduccion(184)

        '185	calcular alcance?
        f05Ritmos.rbtCalcularAlcance.Text =
            mvarCadenaTraduccion(185)


        '186	cerrar?
        f05Ritmos.rbtCerrar.Text = mvarCadenaTraduccion(186)

        '187	Guardado con Exito.
        f05Ritmos.lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(187)

        '188	Edición de Ritmos
        f05Ritmos.lblTituloPanel.Text = mvarCadenaTraduccion(188)

        '189	Estándar
        f05Ritmos.Label8.Text = mvarCadenaTraduccion(189)

        '190	Centro
        f05Ritmos.Label3.Text = mvarCadenaTraduccion(190)

        '191	Normal
        f05Ritmos.Label17.Text = mvarCadenaTraduccion(191)

        '192	Tamaño
        f05Ritmos.Label1.Text = mvarCadenaTraduccion(192)

        '193	 Tipo Letra
        f05Ritmos.Label19.Text = mvarCadenaTraduccion(193)

        '194	 Color
        f05Ritmos.lblColor.Text = mvarCadenaTraduccion(194)

        '195	Edición de codigo de Ritmos personalizado.
        f05Ritmos.Label12.Text = mvarCadenaTraduccion(195)

        'Versión de la tabla de Ritmos:
        f05Ritmos.txtRitmosVersionTabla.Text = mvarCadenaTraduccion(196)

        '197	Comenzar edición
        f05Ritmos.btnRitmosPersonalesEdicion.Text = mvarCadenaTraduccion(197)

        '198	Ajustes de escenarios en estado de alimentación Alimentado por bateria
        f05Ritmos.tabRitmosPower.Text = mvarCadenaTraduccion(198)

        '206	alimentado por GPS 
        f05Ritmos.chkPowerAlBat_GPS.Text = mvarCadenaTraduccion(206)

        '207	alimentado por modulo Bluetooth
        f05Ritmos.chkPowerAlBat_BT.Text = mvarCadenaTraduccion(207)

        '201	alimentado por sensor temperatura (atenuación)
        f05Ritmos.chkPowerAlBat_Atenuacion.Text = mvarCadenaTraduccion(201)

        ' The numeric box is placed after the check box's new text is assigned, so it follows the
        ' width of the translated caption. Moving this above the text assignment would place it by
        ' the old caption.
        f05Ritmos.nudPowerAlBat_Atenuacion.Left =
            f05Ritmos.chkPowerAlBat_Atenuacion.Right + 10


        '203	Temperatura
        f05Ritmos.Label13.Text = mvarCadenaTraduccion(203)

        '209	Potencia Neoled
        f05Ritmos.Label15.Text = mvarCadenaTraduccion(209)

        '211	Potencia óptica
        f05Ritmos.Label4.Text = mvarCadenaTraduccion(211)

        '212	Potencia óptica de los ritmos como porcentaje de la potencia óptica: . . .
        ' 776	(*) Estos aumentos no serán efectivos si los ritmos impares son díptongos.")
        f05Ritmos.Label18.Text = mvarCadenaTraduccion(212) + vbNewLine + mvarCadenaTraduccion(776)

        '215	Log
        f05Ritmos.tabRitmosLog.Text = mvarCadenaTraduccion(215)

        '216	Atenuación Temperatura
        f05Ritmos.TabPageAdv3.Text = mvarCadenaTraduccion(216)

        f05Ritmos.Label13.Text = mvarCadenaTraduccion(203)

        f05Ritmos.chkPowerAlTemp_Atenuacion.Text = mvarCadenaTraduccion(208)

        '217	Telemandos de baliza AK280-3G9
        f05Telemandos.lblTitulo.Text = mvarCadenaTraduccion(217)

        '218	Lectura parámetros baliza
        f05Telemandos.btnTestLecturaParametros.Text = mvarCadenaTraduccion(218)

        '219	Sensor de luz (LUXES)
        f05Telemandos.Label20.Text = mvarCadenaTraduccion(219)

        ' The colons of entry 155 are removed before the unit is appended, so "Luz:" becomes "Luz
        ' (lx)".
        f05Telemandos.Label21.Text = mvarCadenaTraduccion(155).Replace(":", "") + " (lx)"

        '669	Growattt/KWh
        f05Telemandos.Label1.Text = mvarCadenaTraduccion(669)

        '670	Pct Carga
        f05Telemandos.Label2.Text = mvarCadenaTraduccion(670) + " (%)"

        '223	Temperatura	AK280Nv1_3
        f05Telemandos.lblTemperatura.Text = mvarCadenaTraduccion(223)

        f05Telemandos.txtTestTensionBateria.Left = f05Telemandos.Label2.Right + 10
        f05Telemandos.txtTestFotocelulaLux.Left = f05Telemandos.Label2.Right + 10
        ' This depends on the position of txtTestFotocelulaLux set on the line before.
        f05Telemandos.lblTipoLuxes.Left = f05Telemandos.txtTestFotocelulaLux.Right + 1
        f05Telemandos.txtPWMAplicadoLeds.Left = f05Telemandos.Label2.Right + 10
        f05Telemandos.txtTestPwmEstadoBateria.Left = f05Telemandos.Label2.Right + 10
        f05Telemandos.txtTestEstadoCarga.Left = f05Telemandos.Label2.Right + 10


        '226	Próximo testeo
        f05Telemandos.Label26.Text = mvarCadenaTraduccion(226)

        '236	Interruptor circuito LEDs
        f05Telemandos.lblTelePWMtest.Text = mvarCadenaTraduccion(236)

        '237	Test óptico (%)
        f05Telemandos.btnTeleTestOpticoPorcentaje.Text = mvarCadenaTraduccion(237)

        '241	Reset
        f05Telemandos.btnTelemandoReset.Text = mvarCadenaTraduccion(241)

        '240	Test óptico
        f05Telemandos.btnTeleTestOpticoConfig.Text = mvarCadenaTraduccion(240)

        '242	Enviar modo fotocélula
        f05Telemandos.btnTelemandoFotocelula.Text = mvarCadenaTraduccion(242)

        '243	Forzar encendido
        f05Telemandos.btnTelemandoForzarEncendido.Text = mvarCadenaTraduccion(243)

        '244	Forzar apagado
        f05Telemandos.btnTelemandoForzarApagado.Text = mvarCadenaTraduccion(244)

        ' This copies the width of the switch-on button after its translated text is set, so the
        ' four command buttons stay the same width.
        f05Telemandos.btnTelemandoForzarApagado.Width = f05Telemandos.btnTelemandoForzarEncendido.Width
        f05Telemandos.btnTelemandoFotocelula.Width = f05Telemandos.btnTelemandoForzarEncendido.Width
        f05Telemandos.btnTelemandoReset.Width = f05Telemandos.btnTelemandoForzarEncendido.Width


        '973	Leer baliza
        f05Telemandos.lblFechaUltimaConfig.Text = mvarCadenaTraduccion(973)

        ' A fixed-pitch font is set on every call, whatever the language.
        f05Ritmos.cmbRitmoVersionTabla.Font =
           New Font("Courier New", 9)

    End Sub

    ''' <summary>
    ''' AppliedDPI is read under HKEY_CURRENT_USER and divided by 96, which is 100 %. For example,
    ''' 120 gives 1.25 and 144 gives 1.5. A missing key or value, or a value CInt cannot convert,
    ''' gives 1.
    ''' </summary>
    Public Function GetEscala() As Single
        Try
            'Comprueba la escala elegida de Windows 150,125,100 %
            Using reg As RegistryKey = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop\WindowMetrics")
                If reg IsNot Nothing Then
                    Dim val = reg.GetValue("AppliedDPI")
                    If val IsNot Nothing Then
                        ' "/" divides as floating point, so 120 / 96 gives 1.25 rather than 1.
                        Return CInt(val) / 96
                    End If
                End If
            End Using
            Return 1.0
        Catch ex As Exception
            Return 1
        End Try
    End Function

End Module
