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

End Class
