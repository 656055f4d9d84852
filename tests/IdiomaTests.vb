Public Class IdiomaTests

    ' El programa carga lng\ENG.lng por defecto; la línea n es el texto n que leen los formularios.
    <Fact>
    Public Sub Cargar_Lista_Idiomas_General_ENG_DaTextoACadaIndice()
        Cargar_Lista_Idiomas_General(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "lng", "ENG.lng"))

        ' El relleno del cargador llega a 1000; la página de comunicaciones lee hasta 1050.
        Assert.Equal("Bluetooth power", mvarCadenaTraduccion(1050))
        ' El botón Bluetooth cambia GPRS por BLUETOOTH en este texto.
        Assert.Contains("GPRS", mvarCadenaTraduccion(cFrase_702_ConnectGPRS))
        For Each n As Integer In [Enum].GetValues(GetType(CTE_CADENA))
            Assert.False(String.IsNullOrEmpty(mvarCadenaTraduccion(n)), "CTE_CADENA " & n)
        Next
    End Sub

    ' The window's title, which every message box copies, has its own line (not the Information page's
    ' "Name"); the rhythm-read notices say what the read found: rhythms that differ from the screen.
    <Fact>
    Public Sub TituloYAvisosDeRitmosLeidos_TienenSuPropioTexto()
        Cargar_Lista_Idiomas_General(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "lng", "ENG.lng"))
        Assert.NotEqual(mvarCadenaTraduccion(131), mvarCadenaTraduccion(cFrase_948_TELSAREX))
        Assert.Contains("differ", mvarCadenaTraduccion(469))
        Assert.Contains("differ", mvarCadenaTraduccion(480))
    End Sub

End Class
