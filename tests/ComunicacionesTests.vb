Public Class ComunicacionesTests

    ' Writing the rhythm table version on an MF09: "@MF9", total length, command 1, subcommand 4,
    ' address 18944 in three bytes high first, data count, the data and the CRC-16/Modbus high first.
    <Fact>
    Public Sub TramaEscritura_SigueElFormatoDelDispositivo()
        mvarCabeceraTramaRespuesta = "#MF9"
        Dim t() As Byte = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.VERSION_TABLA_RITMOS, {7}, DIRECCION_MEMORIA_RITMOS_VERSION)
        Assert.Equal(New Byte() {64, 77, 70, 57, 14, 1, 4, 0, 74, 0, 1, 7, 72, 17}, t)
    End Sub

    ' A reply is taken only with the expected header, the request's bytes 5 to 9 echoed and a valid
    ' CRC; bytes before the header are dropped. A WHO reply is checked on its own header.
    <Fact>
    Public Sub Respuesta_SeAceptaSoloSiEsLaDeLaPeticion()
        mvarCabeceraTramaRespuesta = "#MF9"
        Dim peticion() As Byte = {64, 77, 70, 57, 14, 1, 4, 0, 74, 0, 1, 7, 72, 17}
        Dim respuesta() As Byte = {35, 77, 70, 57, 13, 1, 4, 0, 74, 0, 1, 148, 36}
        Dim ok As Boolean

        Assert.Equal(respuesta, FiltrarInicioTrama_VerificarTrama(New Byte() {0, 17}.Concat(respuesta).ToArray(), peticion, ok))
        Assert.True(ok)

        Dim crcMal() As Byte = respuesta.ToArray()
        crcMal(12) = 37
        FiltrarInicioTrama_VerificarTrama(crcMal, peticion, ok)
        Assert.False(ok)

        ' Subcommand 3 echoed instead of 4, with its own valid CRC.
        FiltrarInicioTrama_VerificarTrama(New Byte() {35, 77, 70, 57, 13, 1, 3, 0, 74, 0, 1, 84, 145}, peticion, ok)
        Assert.False(ok)

        Dim who() As Byte = Text.Encoding.ASCII.GetBytes("#WHO" & ChrW(28) & ",MF09,2.0,1100,0.9.0,").Concat({175, 155}).ToArray()
        FiltrarInicioTrama_VerificarTrama(who, MontarTramaWho(), ok, True)
        Assert.True(ok)
    End Sub

    ' Opening the port list fills it again and keeps the chosen port, also the first of the list.
    <Fact>
    Public Sub ListaDePuertos_AlRellenarseConservaElElegido()
        Dim combo = VentanaPrincipal.cmbListaPuertos
        RellenarComboComs_V2(combo)
        Dim puertos = CType(combo.DataSource, List(Of String))
        For Each i In {0, puertos.Count - 1}
            combo.SelectedIndex = i
            RellenarComboComs_V2(combo)
            Assert.Equal(puertos(i), combo.Text)
        Next
    End Sub

End Class
