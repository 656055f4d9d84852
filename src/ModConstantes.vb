' Holds the program-wide shared state and fixed values for working with the beacon flashers. These
' cover model numbers and frame headers, per-model memory address maps, command and subcommand
' numbers, indices into the translation table, data table file names and paths, colors, and one
' shared instance of each main form. Nearly every member is a public module field, so any form or
' routine reads and writes it directly, without locking. Mutable fields such as mvarTipoBaliza and
' mvarCabeceraTramaRespuesta keep their defaults until other code assigns them. Field initializers
' run once, when the module is first touched, which fixes the paths and the decimal separator at
' that moment. GetNombrePanel reads mvarTipoBaliza to choose a panel enum, and ListaZonasHorarias
' rebuilds the shared time zone list.
Imports System.DateTime
Imports System.Runtime.InteropServices
Imports Syncfusion.SfInput.WinForms.Implementation.TextBoxDropDownListAdapter
Imports Syncfusion.Windows.Forms.Tools
Imports System.Security.Cryptography
Imports System.Drawing


Module ModConstantes
#Region "Constantes"
    ' CTE_VERSION: Constante General que usaremos para poder verificar que todo está bien
    Public CTE_VERSION As String = "0.9.181"
    Public mvarEsFwSinWho As Boolean = False ' En la primera conexión deducimos si el FW es a partir del cual se incluye WHO
    ''' <summary>
    ''' The minimum firmware values are public String fields, not constants, so they can be
    ''' reassigned at run time and must be parsed before any numeric comparison.
    ''' </summary>
    Public CTE_FIRMWARE_MINIMO_VALIDO_MF07 As String = "0"
    Public CTE_FIRMWARE_MINIMO_VALIDO_MF08 As String = "3"
    Public CTE_FIRMWARE_MINIMO_VALIDO_MF09 As String = "0"
    Public Const CTE_FIRMWARE_MF09_BT_ALFANUM As Integer = 0
    Public Const CTE_FIRMWARE_MF08_BT_ALFANUM As Integer = 1000
    Public Const CTE_FIRMWARE_MF07_BT_ALFANUM As Integer = 1000
    Public Const CTE_FIRMWARE_MF07_MOD_24H As Double = 3.6
    Public Const CTE_FIRMWARE_MF09_LOG As Integer = 0
    Public GuardarFichero As String = ""
    ''' <summary>
    ''' mvarTipoBaliza starts at this value, and while it holds it, GetNombrePanel falls through to
    ''' its default branch and returns "-1".
    ''' </summary>
    Public Const CTE_AUTO_SCAN As Integer = -1    ' Indica que el puerto se seleccionará automáticamente


    ' TIPO DE BALIZA
    Public Const CTE_TIPO_BALIZA_ANTIGUA As Integer = 0 ' Desconocido
    ''' <summary>
    ''' These model numbers are what mvarTipoBaliza is compared against; TIPO_BALIZA below reuses
    ''' them, and GetNombrePanel branches on MF08 (3) and MF09 (5).
    ''' </summary>
    Public Const CTE_TIPO_BALIZA_B360 As Integer = 1 ' Desconocido
    Public Const CTE_TIPO_BALIZA_MF07 As Integer = 2

    ''' <summary>
    ''' MF20 takes 4, between MF08 (3) and MF09 (5), so the numbers do not follow model order and
    ''' must not be used to rank models.
    ''' </summary>
    Public Const CTE_TIPO_BALIZA_MF08 As Integer = 3
    Public Const CTE_TIPO_BALIZA_MF20 As Integer = 4
    Public Const CTE_TIPO_BALIZA_MF09 As Integer = 5


    ''' <summary>
    ''' Each header is four characters starting with '#'; mvarCabeceraTramaRespuesta defaults to the
    ''' #360 one.
    ''' </summary>
    Public Const CTE_CABECERA_B360 As String = "#360"
    Public Const CTE_CABECERA_MF20 As String = "#MF2"
    Public Const CTE_CABECERA_MF07 As String = "#MF7"
    Public Const CTE_CABECERA_MF08 As String = "#MF8"
    Public Const CTE_CABECERA_MF09 As String = "#MF9"
    Public Const CTE_CABECERA_WHO As String = "#WHO"

    ''' <summary>
    ''' The explicit values run from 5 to 8, and any other integer cast to this enum gives an
    ''' undefined member rather than an error.
    ''' </summary>
    Public Enum CTE_EQUIPAMIENTO
        CONSOLA = 5
        GPS = 6
        BLUETOOTH = 7
        IRDA = 8
    End Enum

    ''' <summary>
    ''' These constants have no As clause, so they take Integer from their literals;
    ''' mvarTipoComunicacion defaults to CTE_TIPO_COM_COM (0).
    ''' </summary>
    Public Const CTE_TIPO_COM_COM = 0
    Public Const CTE_TIPO_COM_BT = 1

    Public Enum CTE_TAB
        INFO
        FOTOCELULA
        COMUNICACION
        GPS
        RITMOS
        POWER
        PRO
        AIS
        IRIDIUM
        TODOS = 255
    End Enum

    ''' <summary>
    ''' Eight Boolean flags, all False in a fresh value. Because this is a structure, copying
    ''' mvarEquipamiento to a local and changing the copy leaves the shared field unchanged.
    ''' </summary>
    Public Structure Equipamiento
        Dim Bluetooth As Boolean
        Dim Gps As Boolean
        Dim Irda As Boolean
        Dim Ais As Boolean
        Dim Gsm As Boolean
        Dim Iridium As Boolean
        Dim Radio As Boolean
        Dim Consola As Boolean
    End Structure

    Public mvarEquipamiento As Equipamiento

    ''' <summary>
    ''' These arrays have no bounds, so they are Nothing until assigned; reading Length or an
    ''' element before the tables are loaded throws a NullReferenceException.
    ''' </summary>
    Public mvarTablaAlcances() As String
    Public mvarTablaIntensidadesBaliza() As String
    Public mvarTablaCuerpos() As String
    Public mvarTablaPowerBanks() As String
    Public mvarTablaLatitudHorasNoche() As String
    Public mvarTablaConsumosConstantes() As String
    ''' <summary>
    ''' Indexed by the cFrase, cCFR, RF and CTE_CADENA constants below. For example,
    ''' mvarCadenaTraduccion(cFrase_130_PuertoCOM) reads element 130, so the array needs at least
    ''' 1048 elements to cover the highest index declared here (1047).
    ''' </summary>
    Public mvarCadenaTraduccion() As String


    Public Const CTE_POSINI_DATOS_TRAMAS As Integer = 11

    Public Const LONGITUD_MAX_NOMBRE_DESTELLO As Integer = 16
    Public Const LONGITUD_MAX_SN_BALIZA As Integer = 8
    ''' <summary>
    ''' LONGITUD_MAX_SN_DEST (3) matches the gap from DIRECCION_MF05_MEMORIA_NUM_SERIE (91) to the
    ''' next address (94).
    ''' </summary>
    Public Const LONGITUD_MAX_SN_DEST As Integer = 3
    ''' <summary>
    ''' LONGITUD_MAX_PART_NUMBER (20) matches the gap from DIRECCION_MF05_MEMORIA_PART_NUMBER (47)
    ''' to the next address (67).
    ''' </summary>
    Public Const LONGITUD_MAX_PART_NUMBER As Integer = 20
    Public Const LONGITUD_MAX_NOTA_PRO As Integer = 100

    ' N serie del destellador ,3 caracteres con dos decimales.
    ' Segunda es un espacio
    ' Una alfanumérica leyendo de izquierda a derecha ,semana del año de fabricación (formato 01-52)
    ' Una alfanumérica de dos dígitos los dos últimos del año de fabricación


    ' DIRECCIONES DE MEMORIA

    Public Const DIRECCION_MEMORIA_MF09_PRO_BT As Integer = 165
    ' MF09 Fecha última configu 16 bytes
    Public Const DIRECCION_MEMORIA_MF09_FECHA_ULTIMA_CONF As Integer = 166 ' Fecha última configu 16 bytes
    ''' <summary>
    ''' With 16 bytes each, the date occupies 166–181 on MF09, 164–179 on MF08 and 158–173 on MF07,
    ''' so the start address must match the model in use.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_MF08_FECHA_ULTIMA_CONF As Integer = 164 ' Fecha última configu 16 bytes
    Public Const DIRECCION_MEMORIA_MF07_FECHA_ULTIMA_CONF As Integer = 158 ' Fecha última configu 16 bytes

    ' Memoria extendida
    ' -De momento serán las tablas de ritmos
    ' -Hay que tener en cuenta que solamente se incluyen las tablas base
    ' -Las tablas personales NO ESTÁN EN LA MARGEN
    Public Const DIRECCION_MEMORIA_RITMOS_VERSION As Integer = 18944

    ' Tabla de ritmos
    Public Const DIRECCION_MEMORIA_RITMOS As Integer = 512

    ''' <summary>
    ''' 18944 − 512 = 18432 bytes lie between the rhythm table and its version field, exactly 256
    ''' entries of this length.
    ''' </summary>
    Public Const CTE_RITMOS_LEN As Integer = 72

    ' Tabla de Log
    Public Const DIRECCION_MEMORIA_MF09_LOG As Integer = 20000
    ''' <summary>
    ''' The totals field at 20097 and the field at 20099 sit two addresses apart, and the incidence
    ''' area from MIN (20100) to MAX (20900) spans 800 addresses.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_MF09_INCIDENCIAS_TOTALES As Integer = 20097
    Public Const DIRECCION_MEMORIA_MF09_INCIDENCIAS As Integer = 20099
    Public Const DIRECCION_MEMORIA_MF09_INCIDENCIAS_MIN As Integer = 20100
    Public Const DIRECCION_MEMORIA_MF09_INCIDENCIAS_MAX As Integer = 20900


    Public Const DIRECCION_MEMORIA_RESPALDO As Integer = 42031


    ''' <summary>
    ''' Addresses here are byte offsets from 0. A field's size follows from the gap to the next
    ''' constant: for example, the battery-off voltage at 12 and the next field at 16 give 4 bytes.
    ''' </summary>
    Public Const DIRECCION_MF05_MEMORIA_PRO_PANELES As Integer = 0
    Public Const DIRECCION_MF05_MEMORIA_PRO_COLOR As Integer = 1
    Public Const DIRECCION_MF05_MEMORIA_PRO_DIVERGENCIA As Integer = 2
    ''' <summary>
    ''' Each _H/_L pair uses two consecutive addresses, with the _H one first, as here with 3 and 4.
    ''' </summary>
    Public Const DIRECCION_MF05_MEMORIA_PRO_INTENSIDAD_MAX_H As Integer = 3
    Public Const DIRECCION_MF05_MEMORIA_PRO_INTENSIDAD_MAX_L As Integer = 4
    Public Const DIRECCION_MF05_MEMORIA_PRO_TIPO As Integer = 5
    Public Const DIRECCION_MF05_MEMORIA_PRO_MINUTOS_TABLA_EPHEMERIDES As Integer = 6
    Public Const DIRECCION_MF05_MEMORIA_PRO_WAKEUP_IRDA As Integer = 7
    Public Const DIRECCION_MF05_MEMORIA_PRO_GPS_MINUTOS_SLEEP As Integer = 8
    Public Const DIRECCION_MF05_MEMORIA_PRO_GPS_MINUTOS_MAX_WAKEUP As Integer = 9
    Public Const DIRECCION_MF05_MEMORIA_PRO_GPS_SATELITES_MINIMOS As Integer = 10
    Public Const DIRECCION_MF05_MEMORIA_PRO_GPS_CALIDAD_MINIMA As Integer = 11
    Public Const DIRECCION_MF05_MEMORIA_PRO_TENSION_ALARMA_BATERIA_OFF As Integer = 12
    Public Const DIRECCION_MF05_MEMORIA_PRO_TENSION_ALARMA_BATERIA_BAJA As Integer = 16
    ''' <summary>
    ''' The eight characters fill 20–27, so the boost voltage starts at 28, and the three 4-byte
    ''' voltages end at 39, before the absorption minutes at 40.
    ''' </summary>
    Public Const DIRECCION_MF05_MEMORIA_PRO_NUM_SERIE_TELSAREX_C0 As Integer = 20         ' Menor Acoplamientos ESTE ES DE 8 CARACTERES
    Public Const DIRECCION_MF05_MEMORIA_PRO_TENSION_BOOST As Integer = 28            ' mV ESTE ES DE 4 BYTES
    Public Const DIRECCION_MF05_MEMORIA_PRO_TENSION_FLOTACION As Integer = 32        ' mV ESTE ES DE 4 BYTES
    Public Const DIRECCION_MF05_MEMORIA_PRO_TENSION_RECARGA As Integer = 36          ' mV ESTE ES DE 4 BYTES
    Public Const DIRECCION_MF05_MEMORIA_PRO_MINUTOS_ABSORCION As Integer = 40
    Public Const DIRECCION_MF05_MEMORIA_PRO_PANEL_FACTOR_1 As Integer = 41
    Public Const DIRECCION_MF05_MEMORIA_PRO_PANEL_FACTOR_2 As Integer = 42
    Public Const DIRECCION_MF05_MEMORIA_PRO_PANEL_FACTOR_3 As Integer = 43
    Public Const DIRECCION_MF05_MEMORIA_MINUTOS_AUTOSLEEP_H As Integer = 44
    Public Const DIRECCION_MF05_MEMORIA_MINUTOS_AUTOSLEEP_L As Integer = 45
    Public Const DIRECCION_MF05_MEMORIA_HARDWARD_LED As Integer = 46
    ''' <summary>
    ''' The 20-character part number fills 47–66, directly before the first calculation field at 67.
    ''' </summary>
    Public Const DIRECCION_MF05_MEMORIA_PART_NUMBER As Integer = 47


    ''' <summary>
    ''' The six calculation fields step by 4 from 67 to 87, and the last one ends at 90, so the
    ''' serial number at 91 follows without a gap.
    ''' </summary>
    Public Const DIRECCION_MF05_MEMORIA_CALCULOS_POTENCIA_SOLAR_F0 As Integer = 67   ' De 4 bytes (entero) Interpretar dividiendo entre 1000 ( mW )
    Public Const DIRECCION_MF05_MEMORIA_CALCULOS_ORIENTACION_F0 As Integer = 71      ' De 4 bytes (punto flotante) guardado como entero
    Public Const DIRECCION_MF05_MEMORIA_CALCULOS_PVMPP_F0 As Integer = 75            ' De 4 bytes (entero) Interpretar dividiendo entre 1000 ( mW )
    Public Const DIRECCION_MF05_MEMORIA_CALCULOS_TENSION_BALIZA_F0 As Integer = 79   ' De 4 bytes (entero) Interpretar dividiendo entre 1000 ( mW )
    Public Const DIRECCION_MF05_MEMORIA_CALCULOS_POTENCIA_LED_F0 As Integer = 83     ' De 4 bytes (punto flotante) guardado como entero
    Public Const DIRECCION_MF05_MEMORIA_CALCULOS_FACTOR_ENVEJECIMIENTO_F0 As Integer = 87
    ''' <summary>
    ''' The serial number fills 91–93, followed by the batch week at 94 and the batch year at 95.
    ''' </summary>
    Public Const DIRECCION_MF05_MEMORIA_NUM_SERIE As Integer = 91                    ' Lo hacemos coincidir con el MCL
    Public Const DIRECCION_MF05_MEMORIA_LOTE_SEMANA As Integer = 94
    Public Const DIRECCION_MF05_MEMORIA_LOTE_ANO As Integer = 95
    Public Const DIRECCION_MF05_MEMORIA_FOTOCELULA_UMBRAL_NOCHE As Integer = 96      ' mW/m2
    Public Const DIRECCION_MF05_MEMORIA_FOTOCELULA_UMBRAL_DIA As Integer = 97        ' mW/m2
    Public Const DIRECCION_MF05_MEMORIA_FOTOCELULA_SEGUNDOS_VERIF_FOTOCELULA As Integer = 98 ' segundos
    Public Const DIRECCION_MF05_MEMORIA_FOTOCELULA_ENABLE_HIBERNACION As Integer = 99        ' SI     NO DE MOMENTO
    Public Const DIRECCION_MF05_MEMORIA_FOTOCELULA_INICIO_HIBERNACION_MES As Integer = 100   ' mes
    Public Const DIRECCION_MF05_MEMORIA_FOTOCELULA_INICIO_HIBERNACION_DIA As Integer = 101   ' día
    Public Const DIRECCION_MF05_MEMORIA_FOTOCELULA_FIN_HIBERNACION_MES As Integer = 102   ' mes
    Public Const DIRECCION_MF05_MEMORIA_FOTOCELULA_FIN_HIBERNACION_DIA As Integer = 103   ' día
    Public Const DIRECCION_MF05_MEMORIA_FOTOCELULA_ENABLE_RELOJ_ASTRO As Integer = 104
    Public Const DIRECCION_MF05_MEMORIA_FOTOCELULA_MINUTOS_OFFSET_RELOJ_ASTRO As Integer = 105 ' -120 a +120
    Public Const DIRECCION_MF05_MEMORIA_COM_BT_ENABLE As Integer = 106
    Public Const DIRECCION_MF05_MEMORIA_COM_BT_PASS_H As Integer = 107
    Public Const DIRECCION_MF05_MEMORIA_COM_BT_PASS_L As Integer = 108
    Public Const DIRECCION_MF05_MEMORIA_COM_IRDA_PASS_H As Integer = 109
    Public Const DIRECCION_MF05_MEMORIA_COM_IRDA_PASS_L As Integer = 110
    Public Const DIRECCION_MF05_MEMORIA_GPS_ENABLE As Integer = 111
    Public Const DIRECCION_MF05_MEMORIA_GPS_OFFSET_SINCRONISMO As Integer = 112       ' En milis -130 ms +130 ms= 260 max
    Public Const DIRECCION_MF05_MEMORIA_GPS_DESVIO_HORARIO_HORAS As Integer = 113
    Public Const DIRECCION_MF05_MEMORIA_GPS_DESVIO_HORARIO_MINUTOS As Integer = 114   ' En formato +70
    Public Const DIRECCION_MF05_MEMORIA_GPS_MES_HORARIO_VERANO As Integer = 115
    Public Const DIRECCION_MF05_MEMORIA_GPS_MES_HORARIO_INVIERNO As Integer = 116
    Public Const DIRECCION_MF05_MEMORIA_RITMOS_ALCANCE As Integer = 117
    ''' <summary>
    ''' The I0 value takes 118–121, before the rhythm number pair at 122 and 123.
    ''' </summary>
    Public Const DIRECCION_MF05_MEMORIA_RITMOS_INTENSIDAD_EFECTIVA_I0 As Integer = 118
    Public Const DIRECCION_MF05_MEMORIA_RITMOS_NUM_RITMO_H As Integer = 122
    Public Const DIRECCION_MF05_MEMORIA_RITMOS_NUM_RITMO_L As Integer = 123
    Public Const DIRECCION_MF05_MEMORIA_RITMOS_HORAS_PICO As Integer = 124
    Public Const DIRECCION_MF05_MEMORIA_RITMOS_LATITUD As Integer = 125
    Public Const DIRECCION_MF05_MEMORIA_RITMOS_ENABLE_RITMO_CERO As Integer = 126
    Public Const DIRECCION_MF05_MEMORIA_POWER_LOWBAT_ALARMA_ATENUACION_PORCENTAJE As Integer = 127  ' De 30% a 100% (Usamos hexadecimal) int
    Public Const DIRECCION_MF05_MEMORIA_POWER_ENABLE_LOWBAT_ALARMA_BT_OFF As Integer = 128           ' SI NO
    Public Const DIRECCION_MF05_MEMORIA_POWER_ENABLE_LOWBAT_ALARMA_GPS_OFF As Integer = 129          ' SI NO
    Public Const DIRECCION_MF05_MEMORIA_NOMBRE_BALIZA_C0 As Integer = 130
    Public Const DIRECCION_MF05_MEMORIA_PRO_OFFSET_LUXES As Integer = 145
    ''' <summary>
    ''' This address is listed out of order; it comes after 145 numerically but is declared before
    ''' 146–148, so check the numbers, not the listing, when looking for a free address.
    ''' </summary>
    Public Const DIRECCION_MF05_MEMORIA_PRO_PWM_MINIMO As Integer = 156
    Public Const DIRECCION_MF05_MEMORIA_FPWM_H As Integer = 146
    Public Const DIRECCION_MF05_MEMORIA_FPWM_L As Integer = 147
    Public Const DIRECCION_MF05_MEMORIA_RITMOS_LATITUD_NS As Integer = 148

    ''' <summary>
    ''' Each model has its own Bluetooth power address (151, 157, 158), so the one used must match
    ''' mvarTipoBaliza.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_BLUETOOTH_POWER_MF07 As Integer = 151
    Public Const DIRECCION_MEMORIA_BLUETOOTH_POWER_MF08 As Integer = 157
    Public Const DIRECCION_MEMORIA_BLUETOOTH_POWER_MF09 As Integer = 158

    Public Const DIRECCION_MF05_MEMORIA_MODELO_FOTOCELULA As Integer = 255

    ''' <summary>
    ''' A mutable field, not a constant, defaulting to the #360 header until reassigned.
    ''' </summary>
    Public mvarCabeceraTramaRespuesta As String = CTE_CABECERA_B360

    Public mvarTipoComunicacion As Integer = CTE_TIPO_COM_COM


    ' Nombres de los ficheros de tablas
    Public mvarFileNameTabla_Alcances As String = "TablaConversionAlcanceBasica.dat"
    ''' <summary>
    ''' Bare file names with no folder; a full path needs one of the folder fields below in front of
    ''' them.
    ''' </summary>
    Public mvarFileNameTabla_IntensidadesDest360 As String = "TablaIntensidadesDestellador360.dat"
    Public mvarFileNameTabla_Cuerpos As String = "TablaCuerpos.dat"
    Public mvarFileNameTabla_PowerBanks As String = "TablaPowerBanks.dat"
    Public mvarFileNameTabla_HorasNoche As String = "TablaLatitudHorasNoche.dat"
    Public mvarFileNameTabla_Consumos As String = "TablaConsumosConstantes_mW.dat"

    ' Algunas variables que se rellenan dinámicamente

    Public mvarRutaDatosContenedor As String = ""
    ''' <summary>
    ''' These start empty, while the matching Aux fields below get values computed at startup.
    ''' </summary>
    Public mvarRutaDatos As String = ""
    Public mvarRutaRitmos As String = ""
    Public mvarRutaRitmosBase As String = ""
    Public mvarRutaRitmosPersonales As String = ""

    ' Variables que salen de la compilación
    Public mvarRutaDatosContenedorAux As String = My.Computer.FileSystem.CurrentDirectory & "\TablasDatos\"
    ''' <summary>
    ''' Built from the working directory at module initialization, not from the executable's folder,
    ''' so a different start directory moves every table path. The folder values end in a backslash,
    ''' so a file name can be appended directly; the two rhythm values are full file paths.
    ''' </summary>
    Public mvarRutaDatosAux As String = My.Computer.FileSystem.CurrentDirectory & "\TablasDatos\"
    Public mvarRutaRitmosAux As String = My.Computer.FileSystem.CurrentDirectory & "\TablasRitmos\"
    Public mvarRutaRitmosBaseAux As String = My.Computer.FileSystem.CurrentDirectory() & "\TablasRitmos\TablaRitmosVVV.rtm"
    Public mvarRutaRitmosPersonalesAux As String = My.Computer.FileSystem.CurrentDirectory() & "\TablasRitmos\rtmP.rtm"
    ''' <summary>
    ''' Every label is preceded by a tab, so the first tab-separated field is empty. It is followed
    ''' by 28 labels: RITMO, T=, DUTY% and Tdest, then 12 FL/OSC pairs, and the string ends with
    ''' CRLF.
    ''' </summary>
    Public mvarCadenaCabeceraRitmos As String = vbTab & "RITMO" & vbTab & "T=" &
                                                vbTab & "DUTY%" & vbTab & "Tdest" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbTab & "FL" & vbTab & "OSC" &
                                                vbCrLf
    ''' <summary>
    ''' Read once when the module initializes, for example "," under a Spanish culture and "." under
    ''' US English; a later culture change is not reflected here.
    ''' </summary>
    Public mvarNumberDecimalSeparator As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    ' Para el autocompletado
    Public mvarModificandoUsuario As Boolean = True


    ' Frases mostradas por el sistema
    Public mvarFraseAtencionModoFotocelula As String = ""
    Public mvarFraseAtencionRecalcularRitmo As String = ""

    ' Índices de mvarCadenaTraduccion (línea del fichero lng\*.lng) de los textos del formulario principal
    Public Const cFraseVersion As Integer = 3
    Public Const cFrase_130_PuertoCOM As Integer = 130
    Public Const cFrase_948_TELSAREX As Integer = 948
    Public Const cA_CFR00 As Integer = 900
    Public Const cCFR01 As Integer = 901
    Public Const cCFR02 As Integer = 902
    Public Const cCFR03 As Integer = 903
    Public Const cCFR04 As Integer = 904
    Public Const cA_249_GPS As Integer = 249
    Public Const cCFR05 As Integer = 905
    Public Const cCFR06 As Integer = 906
    Public Const cCFR07 As Integer = 907
    Public Const cCFR08 As Integer = 908
    ''' <summary>
    ''' The indices are neither ordered nor contiguous: cCFR09 and cCFR10 point to 154 and 155,
    ''' between 908 and 909. A new constant needs an index checked against all existing ones.
    ''' </summary>
    Public Const cCFR09 As Integer = 154
    Public Const cCFR10 As Integer = 155
    Public Const cCFR11 As Integer = 909
    Public Const cCF12 As Integer = 137
    Public Const cCF13 As Integer = 138
    Public Const cCF14 As Integer = 910
    Public Const cCFR15 As Integer = 911
    Public Const cCFR16 As Integer = 103
    Public Const cVF_W_MAIN_MnuContextual As Integer = 912
    Public Const cVF_W_MAIN_OPCIONMnu1 As Integer = 913
    Public Const cVF_W_MAIN_OPCIONMnu2 As Integer = 914
    Public Const cFrase_OtrosDispositivosBT As Integer = 747
    Public Const cFrase_TituloResultadoBT As Integer = 915
    Public Const cTextoConexion As Integer = 703
    Public Const cFraseDesconectado As Integer = 698
    Public Const cFrase_702_ConnectGPRS As Integer = 702
    Public Const cFrase_ConfDefecto_Refrescar As Integer = 916
    Public Const cFrase_TerminosConexion As Integer = 917
    Public Const cFrase_CancelarEditar As Integer = 182
    Public Const cFRase_bt_producto As Integer = 918
    Public Const cFrase_SeleccionarPuerto As Integer = 919
    Public Const cFrase_Alarmas As Integer = 318
    Public Const RF_CFR12 As Integer = 920
    Public Const RF_CFR13 As Integer = 921
    Public Const RF_CFR14 As Integer = 922

    ' Índices de mvarCadenaTraduccion de los mensajes de revisión y lectura de la baliza
    Public Enum CTE_CADENA
        ''' <summary>
        ''' Each value is an index into mvarCadenaTraduccion, so converting a member to Integer
        ''' gives the element to read, for example TEXTO_BALIZA_REQUERIDO gives 930.
        ''' </summary>
        TEXTO_BALIZA_REQUERIDO = 930
        TEXTO_CONTRASEÑA_IRDA = 931
        TEXTO_CONTRASEÑA_BLUETOOTH_REQUERIDO = 1047
        TEXTO_CONTRASEÑA_BLUETOOTH_REQUERIDO_NEW = 1038
        CUADRO_HIBERNACION_FECHAS_IGUALES = 932
        CUADRO_FOTOCELULA_ERROR_ATENUADO = 933
        CUADRO_FOTOCELULA_ERROR_ATENUADO_2 = 934
        CUADRO_FOTOCELULA_ERROR_ATENUADO_3 = 935
        CUADRO_GPS_ZONAS_HORARIAS = 936
        CUADRO_GPS_ZONA_VERANO_FORZAR_COLOR = 937
        CUADRO_GPS_ZONA_VERANO_FORZAR_COLOR_2 = 938
        CUADRO_RITMOS_SUGERENCIA_AUTOMATICO = 939
        CUADRO_RITMOS_TEXTO_POWER_PWM_1 = 940
        ERROR_LECTURA_TRAMAS_TECNICO = 941
        ERROR_LECTURA_TRAMAS_TECNICO_2 = 942
        TEXTO_LECTURA_DATOS = 943
        MENSAJE_LECTURA_RITMOS_CORRECTA = 944
        MENSAJE_LECTURA_RITMOS_ERROR = 945
        MENSAJE_LECTURA_CORRECTA = 946
    End Enum

    ' Índices de mvarCadenaTraduccion de los colores del combo cmbConfProColor
    Public Enum Registro
        ''' <summary>
        ''' 283–287 run in the same order as COLOR_DESTELLADOR BLANCO to AZUL (0–4), so the text for
        ''' a color value c is element 283 + c, for example ROJO (2) gives 285.
        ''' </summary>
        f07_Blanca = 283
        f07_Verde = 284
        f07_Roja = 285
        f07_Amarilla = 286
        f07_Azul = 287
    End Enum

#End Region


#Region "Ventanas"
    ''' <summary>
    ''' Each form is created once, in the module's initialization, and every caller gets that same
    ''' instance, so state left on a form persists between uses.
    ''' </summary>
    Public f05Informacion As New frm05Informacion
    Public f05Comunicacion As New frm05Comunicacion
    Public f05Ritmos As New frm05Ritmos
    Public f05Telemandos As New frm05Telemandos
    Public f05Configuracion As New frm05Configuracion
    Public f05Fotocelula As New frm05Fotocelula
    Public f05GPS As New frm05GPS
    Public fTest As New frmTest

#End Region

#Region "Paleta Color"
    ''' <summary>
    ''' Color values cannot be Const in Visual Basic, so these are public fields; any code can
    ''' reassign one and change the palette for every later reader.
    ''' </summary>
    Public COLOR_AZUL_TELSAREX As Color = Color.FromArgb(0, 74, 108)
    Public COLOR_AZUL_TELSAREX_MEDIO As Color = Color.FromArgb(149, 181, 197)
    Public COLOR_AZUL_TELSAREX_CLARO As Color = Color.FromArgb(230, 236, 240)

    Public COLOR_TELSAREX_NARANJA As Color = Color.FromArgb(236, 172, 0)

    Public COLOR_INHABILITADO_TEXTO As Color = Color.FromArgb(215, 215, 215)
    Public COLOR_INHABILITADO_FONDO As Color = Color.FromArgb(235, 235, 235)

#End Region


#Region "Enumeraciones"

    ''' <summary>
    ''' Only one MF08 model is defined, at 0; NINGUNO uses the same -1 as CTE_NINGUNO.
    ''' </summary>
    Public Enum TIPO_MF08
        NINGUNO = -1
        MCL360XS = 0
    End Enum

    Public Enum TAM_PANELES_MF08
        NINGUNO = -1
        MCL360XS = 0
    End Enum

    ''' <summary>
    ''' M has the value 2, the same number as CTE_TIPO_BALIZA_MF07, and GetNombrePanel relies on
    ''' that equality.
    ''' </summary>
    Public Enum TIPO_MF07
        NINGUNO = -1
        A = 0
        B = 1
        M = 2
    End Enum

    ''' <summary>
    ''' The order MCL100, MCL120, MCL180, MBL120 matches the rows of
    ''' RELACION_BALIZA_DESTELLADOR_MF07, so a panel value is also its row index there.
    ''' </summary>
    Public Enum TAM_PANELES_MF07
        NINGUNO = -1
        MCL100 = 0
        MCL120 = 1
        MCL180 = 2
        MBL120 = 3
    End Enum

    ''' <summary>
    ''' Unlike the other NINGUNO members, this one is 0, not -1, so comparing it with CTE_NINGUNO
    ''' does not detect "none".
    ''' </summary>
    Public Enum TAM_POWER_BANK
        NINGUNO = 0
        S_PLUS = 1
        M = 2
        L = 3
    End Enum

    Public mvarTipoBaliza As Integer = CTE_AUTO_SCAN

    Public PUERTO_COM_SELECCION_ACTUAL As String = ""
#Region "Diccionarios"

    ''' <summary>
    ''' Each row is {beacon, flasher}, read with COL_BALIZA and COL_DESTELLADOR. For example, (2,
    ''' COL_DESTELLADOR) gives "MF07B". This table and the MF07 one hold the same four rows.
    ''' </summary>
    Public RELACION_BALIZA_DESTELLADOR =
        New String(,) _
        {
            {"MCL100", "MF07A"},
            {"MCL120", "MF07A"},
            {"MCL180", "MF07B"},
            {"MBL120", "MF07M"}
        }


    Public RELACION_BALIZA_DESTELLADOR_MF07 =
        New String(,) _
        {
            {"MCL100", "MF07A"},
            {"MCL120", "MF07A"},
            {"MCL180", "MF07B"},
            {"MBL120", "MF07M"}
        }

    Public COL_BALIZA = 0
    Public COL_DESTELLADOR = 1

    ''' <summary>
    ''' A single row, so the only valid row index is 0; the MF09 table below has the same shape.
    ''' </summary>
    Public RELACION_BALIZA_DESTELLADOR_MF08 =
        New String(,) _
        {{"MCL360XS", "MF08"}}

    Public RELACION_BALIZA_DESTELLADOR_MF09 =
        New String(,) _
        {
            {"MCL360XS", "MF09"}
        }


    ''' <summary>
    ''' Filled by ListaZonasHorarias; it stays empty until that method runs.
    ''' </summary>
    Public mvarZonasHorarias As New List(Of String)

#End Region


    Public mvarTimeOutDuranteLecturaBaliza As Boolean = False

    Public mvarPrimeraConexionConBaliza As Boolean = True


    Public Enum COMANDO
        LECTURA
        ESCRITURA
        TELEMADOS
    End Enum

    ''' <summary>
    ''' CONFIGURACION to ESTADO_AIS take 0–10 implicitly, while the reading groups jump to 20–22,
    ''' leaving 11–19 unused.
    ''' </summary>
    Public Enum SUBCOMANDO_LECTURA
        CONFIGURACION
        ESTADO
        ESTADO_EXTRAS
        PARAM_TEST
        ALARMAS
        POSICION_GPS
        RITMOS_PERSONALES
        RITMOS
        VERSION_TABLA_RITMOS
        NOTA_PRO
        ESTADO_AIS
        'Grupos de lectura (no coinciden con los subcomandos 0..10 que también se piden)
        LECTURA_MODO_PRODUCCION = 20
        LECTURA_VERIFICACION_ALIMENTACION_CONFIRMACION = 21
        LECTURA_SEGURIDAD_BALIZA_PLACA_ALIMENTACION = 22
    End Enum

    'Llamada a EnviarConfiguracion_Baliza desde el formulario PRO: la escritura de la configuración PRO
    Public Enum TipoLLamadaEnviarConfiguracion_Baliza
        ''' <summary>
        ''' CONFIGURACION_PRO is 1, the second member of SUBCOMANDO_ESCRITURA.
        ''' </summary>
        FormularioAcual = SUBCOMANDO_ESCRITURA.CONFIGURACION_PRO
    End Enum

    'Tablas de la baliza que se leen por registro
    Public Enum TABLAS
        ''' <summary>
        ''' CONFIGURACION is 0, so HW is 0 too.
        ''' </summary>
        HW = SUBCOMANDO_LECTURA.CONFIGURACION
    End Enum

    'Resultado de la lectura de ritmos personales: cualquier valor distinto de OK es fallo
    Public Enum RESULTADO_LECTURA
        ''' <summary>
        ''' RITMOS_PERSONALES is 0, the default of any new variable of this type, so an unassigned
        ''' result is neither OK nor ERROR_NO_OK.
        ''' </summary>
        RITMOS_PERSONALES = 0
        OK = 1
        ERROR_NO_OK = 2
    End Enum

    'Tipos de baliza, con los números de CTE_TIPO_BALIZA_*. Las de producción: MF08 con Bluetooth, MF09 por cable
    Public Enum TIPO_BALIZA
        ''' <summary>
        ''' PRODUCCION_BLUETOOTH shares 3 with MF08 and PRODUCCION_CABLE shares 5 with MF09. With
        ''' duplicate values, [Enum].GetName or ToString may return either name, so compare by
        ''' value, not by name. ANTIGUA and MF20 have no member here.
        ''' </summary>
        TEXTO360 = CTE_TIPO_BALIZA_B360
        MF07 = CTE_TIPO_BALIZA_MF07
        MF08 = CTE_TIPO_BALIZA_MF08
        MF09 = CTE_TIPO_BALIZA_MF09
        PRODUCCION_BLUETOOTH = CTE_TIPO_BALIZA_MF08
        PRODUCCION_CABLE = CTE_TIPO_BALIZA_MF09
    End Enum

    ''' <summary>
    ''' Members 0–6 are implicit, then CONFIGURACION_NO_BASICA jumps to 9, leaving 7 and 8 unused.
    ''' </summary>
    Public Enum SUBCOMANDO_ESCRITURA
        CONFIGURACION_BASICA
        CONFIGURACION_PRO
        RITMOS_PERSONALES
        RITMOS
        VERSION_TABLA_RITMOS
        FICHEROS
        NOTA_PRO
        CONFIGURACION_NO_BASICA = 9
        INICIALIZAR_LOGS_MF09 = 10
    End Enum

    ''' <summary>
    ''' RECARGAR_CONFIG to TEST_LUMINOSO_PWM take 0–8, and 9 is skipped. The members after
    ''' SUSTITUIR_RITMO_PERSONAL continue from 10, giving 11–14, so inserting a member there
    ''' renumbers the rest.
    ''' </summary>
    Public Enum SUBCOMANDO_TELEMANDO
        RECARGAR_CONFIG
        RESET
        TEST_LUMINOSO_CONFIG
        FORZAR_NOCHE
        FORZAR_DIA
        FOTOCELULA
        EMERGENCIA
        AUTO_POSICION
        TEST_LUMINOSO_PWM
        SUSTITUIR_RITMO_PERSONAL = 10
        INICIALIZAR_EEPROM_BALIZA
        CREAR_RESPALDO
        RECUPERAR_RESPALDO
        TIEMPO_DEBUG
    End Enum

    ''' <summary>
    ''' The numbers run 0–6, and mvarUltimoBotonPulsado starts at CTE_BOTON_INFORMACION (0).
    ''' </summary>
    Public Const CTE_BOTON_INFORMACION = 0
    Public Const CTE_BOTON_FOTOCELULA = 1
    Public Const CTE_BOTON_COMUNICACIONES = 2
    Public Const CTE_BOTON_GPS = 3
    Public Const CTE_BOTON_RITMOS = 4
    Public Const CTE_BOTON_TELEMANDOS = 5
    Public Const CTE_BOTON_PRO = 6

    Public mvarUltimoBotonPulsado As Integer = CTE_BOTON_INFORMACION

    ''' <summary>
    ''' Integer flags, 1 and 0, kept apart from the Boolean type.
    ''' </summary>
    Public Const SI As Integer = 1
    Public Const NO As Integer = 0


    Public Enum MODO_USUARIO
        BASICO = 0
        TELSAREX = 1
        TELLELIO = 2
        AVANZADO = 3
    End Enum

    Public mvarModoUsuario As MODO_USUARIO = MODO_USUARIO.BASICO

    Public Enum CTE_FASE_CARGA
        GRUESO = 0
        VERIFICACION_ABS = 1
        ABSORCION = 2
        FLOTACION = 3
        VERIFICACION_RECARGA = 4
        SIN_CARGA = 5
    End Enum

    Public Enum CTE_ESTADO_FOTO
        DIA = 0
        NOCHE = 1
        FORZADA_DIA_IR = 2
        FORZADA_NOCHE_IR = 3
        FORZADA_DIA_TELEMANDO = 4
        FORZADA_NOCHE_TELEMANDO = 5
        FORZADA_TEST_LUMINOSO_TELEMANDO = 6
    End Enum

    Public Enum CTE_MODO_FOTO
        DIA_NOCHE = 0
        EMERGENCIA = 1
    End Enum

    Enum COLOR_DESTELLADOR
        NINGUNO = -1
        BLANCO = 0
        VERDE = 1
        ROJO = 2
        AMBAR = 3
        AZUL = 4
    End Enum

    Public Enum COLS_TABLA_CUERPOS
        TAM_PANEL = 0
        POTENCIAL_LED = 1
        ORIENTACION = 2
        TENSION_SISTEMA = 3
        TENSION_MPPV = 4
        POTENCIA_SOLAR = 5
        BATERIA = 6
    End Enum

    ''' <summary>
    ''' Column positions within a row of the intensity table, for example I_MAX (7) is the eighth
    ''' field.
    ''' </summary>
    Public Enum COLS_TABLA_INTENSIDADES
        COLOR = 0
        LED = 1
        DIV_REAL = 2
        DIV_PROGRAMA = 3
        LENTE = 4
        TAM_PANEL = 5
        POTENCIA_MAX = 6
        I_MAX = 7
        POTENCIA_MIN = 8
        I_MIN = 9
    End Enum

    ''' <summary>
    ''' Column positions within a row of the power bank table; TAM_POWER_BANK (0) is the first
    ''' field.
    ''' </summary>
    Public Enum COLS_TABLA_POWER_BANKS
        TAM_POWER_BANK = 0
        ORIENTACION = 1
        TENSION_SISTEMA = 2
        TEMSION_MPPV = 3
        POTENCIA_SOLAR = 4
        PERDIDA_DIODOS = 5
        POTENCIA_ADICIONAL = 6
        BATERIA = 7
    End Enum


    Public Const CTE_TIPO_FOTOCELULA As String = "Fotocelula"
    Public Const CTE_TIPO_COMUNICACION As String = "Comunicacion"
    Public Const CTE_TIPO_GPS As String = "GPS"
    Public Const CTE_TIPO_ESTADO_GPS_PARTE_1 As String = "EstGPSp1"
    Public Const CTE_TIPO_ESTADO_GPS_PARTE_2 As String = "EstGPSp2"
    Public Const CTE_TIPO_ESTADO_GPS_PARTE_3 As String = "EstGPSp3"
    Public Const CTE_TIPO_ESTADO_GPS_PARTE_4 As String = "EstGPSp4"
    Public Const CTE_TIPO_RITMOS As String = "Ritmos"
    Public Const CTE_TIPO_POWER_PARTE_1 As String = "Power1"
    Public Const CTE_TIPO_POWER_PARTE_2 As String = "Power2"
    Public Const CTE_TIPO_POWER_PARTE_3 As String = "Power3"
    Public Const CTE_TIPO_ESTADO As String = "Informacion"
    Public Const CTE_TIPO_TEST As String = "Test"
    Public Const CTE_TIPO_ALARMAS_TEST As String = "Alarmas_Test"
    Public Const CTE_TIPO_ALARMAS_INFO As String = "Alarmas_Info"
    Public Const CTE_TIPO_CONFIG As String = "Config"
    Public Const CTE_TIPO_NOMBRE_BALIZA As String = "NomBaliza"
    Public Const CTE_TIPO_VERSION_TABLA_RITMOS As String = "VtblRitmos"
    Public Const CTE_TIPO_VERSION_SISTEMA As String = "vSist"
    Public Const CTE_TIPO_ESTADO_ACTUAL As String = "Estado"
    Public Const CTE_TIPO_TELEMANDOS As String = "Tel"
    Public Const CTE_TIPO_CONFIG_PRO As String = "ConfigPro"
    Public Const CTE_TIPO_CALCULOS As String = "Calculos"
    Public Const CTE_TIPO_INFO_RITMO_23 As String = "Rtm23"


    Public Const CTE_COLGRID_RITMOS_INDICE = 0

    Public Enum ESTADO_PANEL_SOLAR
        MPPT_DISABLE = 0
        MPPT_EN_CARGA = 1
        MPPT_CARGA_FINALIZADA = 2
        MPPT_SIN_CARGA = 3
    End Enum


#End Region

#Region "Constantes"

    ' Factor de envejecimiento de los LEDS
    Public Const CTE_FACTOR_ENVEJECIMIENTO = 0.75


    ' Longitud máxima de Passwords
    Public Const MAX_LEN_PASS_BT_ALFANUM = 6

#End Region


    ''' <summary>
    ''' Matches the NINGUNO members of TIPO_MF07, TIPO_MF08, TAM_PANELES_MF07 and TAM_PANELES_MF08
    ''' (-1), but not TAM_POWER_BANK.NINGUNO (0).
    ''' </summary>
    Public Const CTE_NINGUNO As Integer = -1

    ' Texto de alarmas informativas
    Public mvarCadenaAlarmasInformativa As String = ""


    ' COMPATIBILIDAD MF-07 conviene guardar los parámetros
    Public mvarCadenaValidacionBt As String = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$"

    ''' <summary>
    ''' Initialized as empty arrays (Length 0), not Nothing, unlike the unbounded table arrays
    ''' above.
    ''' </summary>
    Public vCandelasEfectivasMin As Integer() = {}
    Public vCandelasEfectivasMax As Integer() = {}


    Public CTE_COLOR_ROJO As Integer = 0
    Public CTE_COLOR_VERDE As Integer = 1

    ''' <summary>
    ''' Starts True and stays so until other code sets it.
    ''' </summary>
    Public PRIMER_INTENTO_DE_CONEXION As Boolean = True


    ''' <summary>
    ''' Returns the panel name for Index from the enum that matches the current model. Any other
    ''' model, or an exception, gives "-1".
    ''' </summary>
    Public Function GetNombrePanel(Index As Integer) As String
        Try

            ' TIPO_MF07.M is 2, the same number as CTE_TIPO_BALIZA_MF07, so this branch is taken
            ' for MF07.
            If mvarTipoBaliza = TIPO_MF07.M Then
                ' GetName returns Nothing for a number with no member, for example 4, while 2
                ' gives "MCL180".
                Return [Enum].GetName(GetType(TAM_PANELES_MF07), Index)
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                ' Only Index 0 yields a name ("MCL360XS"); any other index gives Nothing.
                Return [Enum].GetName(GetType(TAM_PANELES_MF08), Index)
            Else
                ' CTE_NINGUNO is the Integer -1, converted to the String "-1" on return, so
                ' callers get "-1", not Nothing.
                Return CTE_NINGUNO
            End If
        Catch ex As Exception
            ' Any exception gives the same "-1" as an unsupported model, so callers cannot tell
            ' the two apart.
            Return CTE_NINGUNO
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds mvarZonasHorarias with 37 UTC offsets in ascending order, including half-hour and
    ''' quarter-hour offsets such as +05:45. Index 14 is "(UTC +00:00)".
    ''' </summary>
    Public Sub ListaZonasHorarias()

        ' Clearing first means repeated calls replace the list instead of appending duplicates.
        mvarZonasHorarias.Clear()

        mvarZonasHorarias.Add("(UTC -12:00)")
        mvarZonasHorarias.Add("(UTC -11:00)")
        mvarZonasHorarias.Add("(UTC -10:00)")
        mvarZonasHorarias.Add("(UTC -09:30)")
        mvarZonasHorarias.Add("(UTC -09:00)")
        mvarZonasHorarias.Add("(UTC -08:00)")
        mvarZonasHorarias.Add("(UTC -07:00)")
        mvarZonasHorarias.Add("(UTC -06:00)")
        mvarZonasHorarias.Add("(UTC -05:00)")
        mvarZonasHorarias.Add("(UTC -04:00)")
        mvarZonasHorarias.Add("(UTC -03:30)")
        mvarZonasHorarias.Add("(UTC -03:00)")
        mvarZonasHorarias.Add("(UTC -02:00)")
        mvarZonasHorarias.Add("(UTC -01:00)")
        mvarZonasHorarias.Add("(UTC +00:00)")
        mvarZonasHorarias.Add("(UTC +01:00)")
        mvarZonasHorarias.Add("(UTC +02:00)")
        mvarZonasHorarias.Add("(UTC +03:00)")
        mvarZonasHorarias.Add("(UTC +04:00)")
        mvarZonasHorarias.Add("(UTC +04:30)")
        mvarZonasHorarias.Add("(UTC +05:00)")
        mvarZonasHorarias.Add("(UTC +05:30)")
        mvarZonasHorarias.Add("(UTC +05:45)")
        mvarZonasHorarias.Add("(UTC +06:00)")
        mvarZonasHorarias.Add("(UTC +06:30)")
        mvarZonasHorarias.Add("(UTC +07:00)")
        mvarZonasHorarias.Add("(UTC +08:00)")
        mvarZonasHorarias.Add("(UTC +08:45)")
        mvarZonasHorarias.Add("(UTC +09:00)")
        mvarZonasHorarias.Add("(UTC +09:30)")
        mvarZonasHorarias.Add("(UTC +10:00)")
        mvarZonasHorarias.Add("(UTC +10:30)")
        mvarZonasHorarias.Add("(UTC +11:00)")
        mvarZonasHorarias.Add("(UTC +12:00)")
        mvarZonasHorarias.Add("(UTC +12:45)")
        mvarZonasHorarias.Add("(UTC +13:00)")
        mvarZonasHorarias.Add("(UTC +14:00)")
    End Sub
End Module
