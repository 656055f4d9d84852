Public Class RitmosTablasTests

    ' The Ritmos page loads the shipped MF08 tables and converts a range in miles to candelas and back.
    <Fact>
    Public Sub AlcanceEnMillasDaCandelasYVuelta()
        mvarRutaDatos = mvarRutaDatosAux.Replace("\TablasDatos\", "\TablasDatos_MF08\") & "LED_A\"
        Assert.True(f05Ritmos.ComprobarExistenciaTablasCalculosRitmos())
        f05Ritmos.Actualizar_Tablas_Calculos_Segun_HwLed()

        f05Ritmos.nudRitmoAlcanceMillas.Value = 5
        Assert.Equal(77D, f05Ritmos.nudRitmoAlcanceCandelas.Value)

        f05Ritmos.nudRitmoAlcanceCandelas.Value = 150
        Assert.Equal(6D, f05Ritmos.nudRitmoAlcanceMillas.Value)

        ' At or above the last limit the range is the table's last line.
        f05Ritmos.nudRitmoAlcanceCandelas.Value = f05Ritmos.nudRitmoAlcanceCandelas.Maximum
        Assert.Equal(19D, f05Ritmos.nudRitmoAlcanceMillas.Value)
    End Sub

    ' An edit on the main rhythm tab marks the rhythm unverified and starts the timer that keeps the
    ' cursor beside "Verify".
    <Fact>
    Public Sub EdicionEnLaPestanaPrincipal_ArrancaElAvisoDeVerificar()
        Dim temporizador = VentanaPrincipal.tmrGetCursor
        mvarRutaDatos = mvarRutaDatosAux.Replace("\TablasDatos\", "\TablasDatos_MF08\") & "LED_A\"
        f05Ritmos.Inicializar_Formulario()
        mvarPermitirCambioDeColorControles = True
        f05Ritmos.mvarRitmoVerficado = True
        f05Ritmos.nudRitmoAlcanceMillas.Value += 1
        Assert.False(f05Ritmos.mvarRitmoVerficado)
        Assert.True(temporizador.Enabled)
        temporizador.Enabled = False
    End Sub

    ' The base table as "write table" sends it (the version frame, then one frame a rhythm), read
    ' back from a lantern that answers with what it stored, gives the version and the file's 250
    ' rows, the rows the grid shows for that version.
    <Fact>
    Public Sub TablaBase_EscritaYLeida_DaLasMismasFilas()
        mvarCabeceraTramaRespuesta = "#MF8"
        Dim fichero As String = mvarRutaRitmosBaseAux.Replace("\TablasRitmos\", "\TablasRitmos_MF08\").Replace("VVV", "1")
        f05Ritmos.mvarTablaRitmos_LeidaDeDispositivo = ""
        Dim version = MontarGrupoTramas_EscrituraDispositivo(SUBCOMANDO_ESCRITURA.VERSION_TABLA_RITMOS, fichero)
        Assert.True(Completar_FicheroVirtual_Ritmos_versionTabla(LecturaTests.RespuestaDeLectura(version(0))))
        For Each escritura In MontarGrupoTramas_EscrituraDispositivo(SUBCOMANDO_ESCRITURA.RITMOS, fichero)
            Assert.True(Completar_FicheroVirtual_Ritmos(LecturaTests.RespuestaDeLectura(escritura)))
        Next

        Dim leidas() As String = Split(f05Ritmos.mvarTablaRitmos_LeidaDeDispositivo.Replace(",", "."), vbCrLf)
        Dim filas() As String = IO.File.ReadAllLines(fichero)
        Assert.Equal(filas(0), leidas(0))
        Assert.Equal(250, filas.Length - 2)
        Assert.Equal(filas.Skip(2), leidas.Skip(1).Take(250))
    End Sub

End Class
