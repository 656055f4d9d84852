Imports System.Threading

'Conexión por el módulo Bluetooth serie (JDY-25M) que está en el mismo puerto que el cable.
'Las órdenes AT van por frmMain.comActivo y sus respuestas se juntan en mvarLastTramaRecibida (comActivo_DataReceived)
'mientras mvarEstableciendoConexionBT está activo. Búsqueda y conexión corren en un hilo aparte para no parar la pantalla.
Module ModBluetooth

    Public mvarDetenerBusquedaDispositivos As Boolean = False
    Public mvarEstableciendoConexionBT As Boolean = False
    Public mvarLastTramaRecibida As String = ""
    Public mvarResetRealizadoPorCodigo As Boolean = False
    Public mvarModuloBluetoothConfigurado As Boolean = False
    Public mvarNombreBalizaBluetooth As String = ""
    Public mvarMacBalizaBluetooth As String = ""

    Private Const CTE_REINTENTOS_BT As Integer = 3
    'El formulario se toma en el hilo de la pantalla: en otro hilo frmMain sería otra instancia
    Private mvarFormBT As frmMain
    Private mvarHiloBT As Thread
    Private mvarMostradoLogBT As Integer = 0

    'Por cable siempre se puede enviar; por Bluetooth, solo con el enlace establecido
    Public Function VerificarConexionBluetooth() As Boolean
        If Not frmMain.chkMainBluetooth.Checked Then Return True
        Return mvarConectadoxBT
    End Function

    ''' <summary>
    ''' 1 busca dispositivos y los lista en dgvDispBT, 2 conecta con la fila elegida (PIN de nudPINBT), 3 desconecta,
    ''' BTConectarMain conecta con la baliza de BTmac= (o la que se llama BTnombre=). ConexionInicial: la conexión del
    ''' arranque no abre el panel de búsqueda.
    ''' </summary>
    Public Sub ConexionBluetooth(ByVal TipoConexion As Integer, ByVal ConexionInicial As Boolean)
        Try
            mvarFormBT = frmMain
            If TipoConexion = CONEXION.DESCONECTAR Then
                DesconectarBluetooth()
                Exit Sub
            End If
            If mvarHiloBT IsNot Nothing AndAlso mvarHiloBT.IsAlive Then Exit Sub
            Dim Nombre As String = mvarNombreBalizaBluetooth
            Dim Mac As String = mvarMacBalizaBluetooth
            With mvarFormBT
                If TipoConexion = CONEXION.CONECTAR Then
                    If .dgvDispBT.SelectedRows.Count = 0 Then Exit Sub
                    Nombre = .dgvDispBT.SelectedRows(0).Cells("cProducto").Value
                    Mac = .dgvDispBT.SelectedRows(0).Cells("cMAC").Value
                Else
                    .dgvDispBT.Rows.Clear()
                End If
                If Not ConectarCom() Then Exit Sub
                Dim Pin As String = .nudPINBT.Text.Trim
                Dim MaxMs As Integer = .pbarBluetooth.Maximum * .tmrpbarBT.Interval
                mvarDetenerBusquedaDispositivos = False
                .btnBTConectarMain.Enabled = False
                .btnBTCancelar.Tag = IIf(TipoConexion = CONEXION.BUSCAR, "DESCUBRIENDO_DISPOSITIVOS", "")
                .txtLogBTPanel.Clear()
                If Not ConexionInicial Then
                    .pnlGridBluetooth.Visible = True
                    .pnlGridBluetooth.BringToFront()
                End If
                .pnlProgressbarFondo.Visible = True
                .pnlProgressbarFondo.BringToFront()
                .pbarBluetooth.Value = 0
                .tmrpbarBT.Start()
                mvarHiloBT = New Thread(Sub() HiloBluetooth(TipoConexion, Nombre, Mac, Pin, MaxMs)) With {.IsBackground = True}
                mvarHiloBT.Start()
            End With
        Catch ex As Exception
            frmMain.EscribirLogBT("ERROR: " & ex.Message)
        End Try
    End Sub

    'AT+STOP detiene la búsqueda del módulo (el módulo responde +STOP:SCAN)
    Public Sub DetenerDescubrimiento_DispositivosBluetooth()
        mvarFormBT = frmMain
        EnviarAT("AT+STOP")
    End Sub

    ''' <summary>
    ''' Dispositivos de la respuesta a AT+INQ, líneas "+DEV:n=MAC,RSSI,NOMBRE", como filas de dgvDispBT
    ''' {producto, MAC, dBm}. Solo se leen las líneas completas.
    ''' </summary>
    Public Function Leer_DispositivosBT(ByVal Texto As String) As List(Of String())
        Dim Lista As New List(Of String())
        Texto = Texto.Substring(0, Texto.LastIndexOf(vbLf) + 1)
        For Each Linea As String In Texto.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim Ini As Integer = Linea.IndexOf("+DEV:")
            If Ini < 0 OrElse Linea.IndexOf("=", Ini) < 0 Then Continue For
            Dim Campos() As String = Linea.Substring(Linea.IndexOf("=", Ini) + 1).Split(","c)
            If Campos.Length >= 3 Then Lista.Add({String.Join(",", Campos.Skip(2)).Trim, Campos(0).Trim, Campos(1).Trim})
        Next
        Return Lista
    End Function

    Private Sub HiloBluetooth(Tipo As Integer, Nombre As String, Mac As String, Pin As String, MaxMs As Integer)
        Dim f As frmMain = mvarFormBT
        Try
            If Not mvarModuloBluetoothConfigurado Then
                'El módulo trabaja como maestro (AT+ROLE1), lo que vale tras reiniciarlo (AT+RESET → +JDY-25M-START)
                mvarModuloBluetoothConfigurado = ComandoAT("AT+ROLE1", "OK", 2000) AndAlso ComandoAT("AT+RESET", "+JDY-25M-START", 3000)
                If Not mvarModuloBluetoothConfigurado Then Throw New Exception("AT+ROLE1 / AT+RESET")
            End If
            If Tipo = CONEXION.BUSCAR OrElse (Tipo = TipoConexionBluetooth.BTConectarMain AndAlso Mac = "") Then
                Dim Encontrados As List(Of String()) = BuscarDispositivos(MaxMs)
                If Tipo = CONEXION.BUSCAR OrElse mvarDetenerBusquedaDispositivos Then Exit Sub
                Dim Baliza() As String = Encontrados.Find(Function(d) d(0) = Nombre)
                If Baliza Is Nothing Then Throw New Exception(Nombre)
                Mac = Baliza(1)
            End If
            If Nombre = "" Then Nombre = Mac
            ConectarDispositivo(Nombre, Mac, Pin)
        Catch ex As Exception
            If Not mvarDetenerBusquedaDispositivos Then f.EscribirLogBT("ERROR: " & ex.Message)
        Finally
            If Not mvarConectadoxBT Then mvarEstableciendoConexionBT = False
            f.EscribirReintentos("")
            f.BeginInvoke(Sub()
                              f.tmrpbarBT.Stop()
                              f.pnlProgressbarFondo.Visible = False
                              f.btnBTCancelar.Tag = ""
                              f.btnBTConectarMain.Enabled = True
                          End Sub)
        End Try
    End Sub

    'AT+INQ: el módulo da una línea +DEV por dispositivo y termina con +STOP:SCAN; se corta antes con AT+STOP
    Private Function BuscarDispositivos(MaxMs As Integer) As List(Of String())
        Dim f As frmMain = mvarFormBT
        Dim Encontrados As New List(Of String())
        Dim Fin As DateTime = Now.AddMilliseconds(MaxMs - 1000)
        Dim Terminada As Boolean = ComandoAT("AT+INQ", "+STOP:SCAN", 0)
        Do
            For Each Dispositivo As String() In Leer_DispositivosBT(mvarLastTramaRecibida)
                If Not Encontrados.Exists(Function(d) d(1) = Dispositivo(1)) Then
                    Encontrados.Add(Dispositivo)
                    f.BeginInvoke(Sub() f.dgvDispBT.Rows.Add(Dispositivo))
                End If
            Next
            If Terminada OrElse mvarDetenerBusquedaDispositivos OrElse Now > Fin Then Exit Do
            Terminada = Esperar("+STOP:SCAN", 500)
        Loop
        If Not Terminada Then EnviarAT("AT+STOP")
        f.EscribirLogBT("+DEV: " & Encontrados.Count)
        Return Encontrados
    End Function

    'AT+PIN fija la clave con la que se conecta; AT+CONA<MAC> conecta y el módulo responde +CONNECTED>>0x<MAC>
    Private Sub ConectarDispositivo(Nombre As String, Mac As String, Pin As String)
        Dim f As frmMain = mvarFormBT
        If Pin <> "" AndAlso Not ComandoAT("AT+PIN" & Pin, "OK", 2000) Then Throw New Exception("AT+PIN")
        For Intento As Integer = 1 To CTE_REINTENTOS_BT
            f.EscribirReintentos(Intento & "/" & CTE_REINTENTOS_BT)
            If ComandoAT("AT+CONA" & Mac, "+CONNECTED", 6000) Then
                mvarNombreBalizaBluetooth = Nombre
                mvarMacBalizaBluetooth = Mac
                mvarConectadoxBT = True
                mvarEstableciendoConexionBT = False
                f.EscribirLogBT(Nombre & " (" & Mac & ")")
                f.BeginInvoke(Sub()
                                  f.btnBTConectarMain.Tag = "CONECTADO"
                                  f.lblBTEstadoConexion.Text = mvarCadenaTraduccion(cTextoConexion) & ": " & Nombre
                                  f.pboxConBTEstadoConexion.BackgroundImage = My.Resources.iBT_Verde
                                  f.chkMainBluetooth.Enabled = False
                                  f.pnlGridBluetooth.Visible = False
                              End Sub)
                Exit Sub
            End If
            If mvarDetenerBusquedaDispositivos Then Exit Sub
        Next
        Throw New Exception(mvarCadenaTraduccion(858) & ": " & Nombre)
    End Sub

    'AT+DISC corta el enlace (+DISCONNECT); antes se quita mvarConectadoxBT para que no se avise como un corte
    Private Sub DesconectarBluetooth()
        mvarDetenerBusquedaDispositivos = True
        If mvarConectadoxBT AndAlso ConectarCom() Then
            mvarConectadoxBT = False
            ComandoAT("AT+DISC", "+DISCONNECT", 2000)
        End If
        mvarFormBT.Inicializar_BotonBlueTooth()
        DesconectarCom()
    End Sub

    Private Function ComandoAT(Orden As String, Respuesta As String, MaxMs As Integer) As Boolean
        mvarLastTramaRecibida = ""
        mvarMostradoLogBT = 0
        mvarEstableciendoConexionBT = True
        EnviarAT(Orden)
        Return Esperar(Respuesta, MaxMs)
    End Function

    Private Sub EnviarAT(Orden As String)
        If Not mvarFormBT.comActivo.IsOpen Then Exit Sub
        mvarFormBT.EscribirLogBT_Panel(Orden & vbCrLf)
        mvarFormBT.comActivo.Write(Orden & vbCrLf)
    End Sub

    'Espera a que el texto del módulo contenga Respuesta, y lo va copiando en el registro del panel
    Private Function Esperar(Respuesta As String, MaxMs As Integer) As Boolean
        Dim Fin As DateTime = Now.AddMilliseconds(MaxMs)
        Do
            Dim Texto As String = mvarLastTramaRecibida
            If Texto.Length > mvarMostradoLogBT Then
                mvarFormBT.EscribirLogBT_Panel(Texto.Substring(mvarMostradoLogBT))
                mvarMostradoLogBT = Texto.Length
            End If
            If Texto.Contains(Respuesta) Then Return True
            If mvarDetenerBusquedaDispositivos OrElse Now > Fin Then Return False
            Thread.Sleep(100)
        Loop
    End Function

End Module
