Imports System.IO.Ports

Public Class HiloVentanaTests

    ' The program's main window: the default instance of the thread that built the pages into it.
    ' A default instance asked for on another thread is a second main window that takes the pages.
    Private Shared Function Ventana() As frmMain
        Return elnevo.My.MyProject.Forms.frmMain
    End Function

    ' Handles the window's messages until a box of the program shows the text (it is then closed)
    ' or 15 s pass; returns whether the box was shown on the window's thread.
    Private Shared Function EsperarMensaje(texto As String) As Boolean
        Dim visto As Boolean? = Nothing
        Dim cierre As New Timer With {.Interval = 200}
        AddHandler cierre.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of frmMsgbox)().ToList()
                                        If f.mvarCuerpo = texto Then visto = Not f.InvokeRequired
                                        If Not f.InvokeRequired Then f.Close()
                                    Next
                                End Sub
        cierre.Start()
        Dim sw = Stopwatch.StartNew()
        While visto Is Nothing AndAlso sw.ElapsedMilliseconds < 15000
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        cierre.Stop()
        Return visto.GetValueOrDefault()
    End Function

    ' RutaImp= at start: Load imports the file on its own thread; the import reaches the window's
    ' thread, fills the pages and shows message 416.
    <Fact>
    Public Sub ImportacionAlArrancar_RellenaLasPaginasDesdeElHiloDeLaVentana()
        Dim principal = Ventana()
        Dim fichero As String = IO.Path.GetTempFileName()
        Dim datos As String = ""
        f05Informacion.txtInfoNombre.Text = "FARO7"
        RecopilarDatosForm_FILE("NomBaliza", datos)
        IO.File.WriteAllText(fichero, mvarTipoBaliza & "TIPO_BALIZA@#@" & vbCrLf & datos)
        f05Informacion.txtInfoNombre.Text = ""

        mvarRutaFicheroImportadoDesdeFrmSeleccion = fichero
        principal.Show()
        Assert.True(EsperarMensaje(mvarCadenaTraduccion(416)))
        Assert.Equal("FARO7", f05Informacion.txtInfoNombre.Text)
        Assert.Same(principal, f05Informacion.TopLevelControl)
    End Sub

    ' The Bluetooth module's "+DISCONNECT" arrives on the port's thread; message 849 is shown on the
    ' window's thread and the pages stay in the window.
    <Fact>
    Public Sub DesconexionBluetooth_AvisaDesdeElHiloDeLaVentana()
        Dim puerto As String = Environment.GetEnvironmentVariable("PUERTO_PRUEBA")
        Dim h = Ventana().Handle
        RellenarComboComs_V2(Ventana().cmbListaPuertos)
        Ventana().cmbListaPuertos.Text = puerto & "A"
        Assert.True(ConectarCom())
        mvarConectadoxBT = True
        Using modulo As New SerialPort(puerto & "B")
            modulo.Open()
            modulo.Write("+DISCONNECT" & vbCrLf)
            Assert.True(EsperarMensaje(mvarCadenaTraduccion(849)))
        End Using
        DesconectarCom()
        Assert.False(mvarConectadoxBT)
        Assert.Same(Ventana(), f05Informacion.TopLevelControl)
    End Sub

End Class
