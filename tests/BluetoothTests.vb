Public Class BluetoothTests

    ' The module's reply to AT+INQ becomes the grid rows {product, MAC, dBm}; a line still arriving is left for later.
    <Fact>
    Public Sub LaBusquedaDaUnaFilaPorDispositivoCompleto()
        Dim filas = ModBluetooth.Leer_DispositivosBT("OK" & vbCrLf & "+DEV:1=3C4A92E10A01,-58,MF09-NORTE" & vbCrLf &
                                                   "+DEV:2=3C4A92E10A02,-71,FARO, SUR" & vbCrLf & "+DEV:3=3C4A92E10A03,-80,MF0")
        Assert.Equal(2, filas.Count)
        Assert.Equal({"MF09-NORTE", "3C4A92E10A01", "-58"}, filas(0))
        Assert.Equal({"FARO, SUR", "3C4A92E10A02", "-71"}, filas(1))
    End Sub

    ' The module's "+DISCONNECT" arrives on the port's thread; message 849 is shown on the window's
    ' thread, the link is marked down and the pages stay in the window.
    <Fact>
    Public Sub Desconexion_AvisaDesdeElHiloDeLaVentana()
        Dim puerto As String = Environment.GetEnvironmentVariable("PUERTO_PRUEBA")
        Dim h = VentanaPrincipal.Handle
        RellenarComboComs_V2(VentanaPrincipal.cmbListaPuertos)
        VentanaPrincipal.cmbListaPuertos.Text = puerto & "A"
        Assert.True(ConectarCom())
        mvarConectadoxBT = True
        Using modulo As New IO.Ports.SerialPort(puerto & "B")
            modulo.Open()
            modulo.Write("+DISCONNECT" & vbCrLf)
            Assert.True(EsperarMensaje(mvarCadenaTraduccion(849)))
        End Using
        DesconectarCom()
        Assert.False(mvarConectadoxBT)
        Assert.Same(VentanaPrincipal, f05Informacion.TopLevelControl)
    End Sub

End Class
