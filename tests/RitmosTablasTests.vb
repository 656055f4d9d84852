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
        Dim temporizador = elnevo.My.MyProject.Forms.frmMain.tmrGetCursor
        mvarRutaDatos = mvarRutaDatosAux.Replace("\TablasDatos\", "\TablasDatos_MF08\") & "LED_A\"
        f05Ritmos.Inicializar_Formulario()
        mvarPermitirCambioDeColorControles = True
        f05Ritmos.mvarRitmoVerficado = True
        f05Ritmos.nudRitmoAlcanceMillas.Value += 1
        Assert.False(f05Ritmos.mvarRitmoVerficado)
        Assert.True(temporizador.Enabled)
        temporizador.Enabled = False
    End Sub

End Class
