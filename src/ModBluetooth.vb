'Conexión por el módulo Bluetooth serie (JDY-25M) que está en el mismo puerto que el cable.
Module ModBluetooth

    Public mvarDetenerBusquedaDispositivos As Boolean = False
    Public mvarEstableciendoConexionBT As Boolean = False
    Public mvarLastTramaRecibida As String = ""
    Public mvarResetRealizadoPorCodigo As Boolean = False
    Public mvarModuloBluetoothConfigurado As Boolean = False
    Public mvarNombreBalizaBluetooth As String = ""
    Public mvarMacBalizaBluetooth As String = ""

    'Por cable siempre se puede enviar; por Bluetooth, solo con el enlace establecido
    Public Function VerificarConexionBluetooth() As Boolean
        If Not frmMain.chkMainBluetooth.Checked Then Return True
        Return mvarConectadoxBT
    End Function

    Public Sub ConexionBluetooth(ByVal TipoConexion As Integer, ByVal ConexionInicial As Boolean)
        Throw New NotImplementedException("ConexionBluetooth: issue 7")
    End Sub

    Public Sub DetenerDescubrimiento_DispositivosBluetooth()
        Throw New NotImplementedException("DetenerDescubrimiento_DispositivosBluetooth: issue 7")
    End Sub

End Module
