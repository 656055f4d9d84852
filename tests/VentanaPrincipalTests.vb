Public Class VentanaPrincipalTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        VentanaPrincipal.Hide()
    End Sub

    ' Built, the main window holds the saved language's texts, the seven pages docked in its
    ' container and the system's serial ports, sorted, in the port list (links to pseudo-terminals,
    ' which port tests make and remove while tests run, are left out of the comparison).
    <Fact>
    Public Sub Arranque_TextosPaginasYPuertos()
        Dim v = VentanaPrincipal()
        Dim lineas = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "lng", MySettings.Idioma & ".lng"))
        Assert.Equal(lineas(102), f05Informacion.lblTitulo.Text)
        For Each pagina In New Form() {f05Informacion, f05Comunicacion, f05Ritmos, f05Telemandos, f05Configuracion, f05Fotocelula, f05GPS}
            Assert.Same(v.pnlContenedorFormularios, pagina.Parent)
            Assert.Equal(DockStyle.Fill, pagina.Dock)
        Next
        Dim puertos = CType(v.cmbListaPuertos.DataSource, List(Of String))
        Dim Real = Function(p As String) IO.File.Exists(p) AndAlso Not IO.File.GetAttributes(p).HasFlag(IO.FileAttributes.ReparsePoint)
        Assert.Equal(puertos.OrderBy(Function(p) p), puertos)
        Assert.Equal(IO.Ports.SerialPort.GetPortNames().Where(Real).OrderBy(Function(p) p), puertos.Where(Real))
    End Sub

    ' A menu button shows its page and hides the one shown before.
    <Fact>
    Public Sub BotonDelMenu_MuestraSuPaginaYOcultaLaAnterior()
        Dim v = VentanaMostrada()
        v.btnFotocelula.PerformClick()
        Assert.True(f05Fotocelula.Visible)
        v.btnGPS.PerformClick()
        Assert.True(f05GPS.Visible)
        Assert.False(f05Fotocelula.Visible)
    End Sub

    ' Choosing another language (tests/lng/PRUEBA.lng) saves it in the settings file, and the
    ' notice that follows already comes from its texts; choosing ENG again restores everything.
    <Fact>
    Public Sub OtroFicheroLng_SeGuardaYDaSusTextos()
        Dim v = VentanaMostrada()
        Dim avisos As New List(Of String)
        Dim idiomas = CType(v.cmbIdiomas.DataSource, List(Of String))
        Dim guardado As String
        Using AlAbrirse(Of frmMsgbox)(Sub(f)
                                          avisos.Add(f.lblCuerpo.Text)
                                          f.Close()
                                      End Sub)
            v.cmbIdiomas.SelectedIndex = idiomas.IndexOf("PRUEBA")
            Establecer_Fichero_Configuracion()
            guardado = MySettings.Idioma
            v.cmbIdiomas.SelectedIndex = idiomas.IndexOf("ENG")
        End Using
        Assert.Equal("PRUEBA", guardado)
        Assert.Equal({"Idioma de prueba.", "Language changed."}, avisos)
    End Sub

    ' Double-clicking the logo and giving the password (the InputBox, a plain Form under Mono)
    ' enters PRO mode: the Configuración button shows and the user type is saved; double-clicking
    ' again leaves it, hides the button and saves that.
    <Fact>
    Public Sub ModoPro_EntraYSale()
        Dim v = VentanaMostrada()
        Dim logo = v.pnlLogo.Controls.OfType(Of PictureBox)().Single()
        ' A run stopped halfway may have left PRO mode saved: leave it first.
        If mvarModoUsuario <> MODO_USUARIO.BASICO Then Lanzar(logo, "DoubleClick")
        Using AlAbrirse(Of Form)(Sub(f) If f.GetType() Is GetType(Form) Then f.Controls.OfType(Of TextBox)().First().Text = "3666" : f.AcceptButton.PerformClick())
            Lanzar(logo, "DoubleClick")
        End Using
        Assert.True(v.btnConfiguracion.Visible)
        Establecer_Fichero_Configuracion()
        Assert.Equal(CInt(MODO_USUARIO.TELSAREX), MySettings.TipoUsuario)

        Lanzar(logo, "DoubleClick")
        Assert.False(v.btnConfiguracion.Visible)
        Establecer_Fichero_Configuracion()
        Assert.Equal(CInt(MODO_USUARIO.BASICO), MySettings.TipoUsuario)
    End Sub

End Class
