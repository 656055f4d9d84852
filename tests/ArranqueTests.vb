Imports Xunit.Abstractions

' The start-up import runs from Load, which runs once, at the main window's first show; other tests
' show the window too, so this class runs first.
<Assembly: TestCollectionOrderer("elnevo.Tests.ArranqueTests+Orden", "elnevo.Tests")>

Public Class ArranqueTests

    Public Class Orden
        Implements ITestCollectionOrderer
        Public Function OrderTestCollections(colecciones As IEnumerable(Of ITestCollection)) As IEnumerable(Of ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
            Return colecciones.OrderBy(Function(c) Not c.DisplayName.Contains("ArranqueTests"))
        End Function
    End Class

    ' RutaImp= at start: Load imports the file on its own thread; the import reaches the window's
    ' thread, fills the pages (which stay in the window) and shows message 416.
    <Fact>
    Public Sub ImportacionAlArrancar_RellenaLasPaginasDesdeElHiloDeLaVentana()
        Dim principal = VentanaPrincipal()
        Dim fichero As String = IO.Path.GetTempFileName()
        Dim datos As String = ""
        f05Informacion.txtInfoNombre.Text = "FARO7"
        RecopilarDatosForm_FILE("NomBaliza", datos)
        IO.File.WriteAllText(fichero, mvarTipoBaliza & "TIPO_BALIZA@#@" & vbCrLf & datos)
        f05Informacion.txtInfoNombre.Text = ""

        mvarRutaFicheroImportadoDesdeFrmSeleccion = fichero
        principal.Show()
        Assert.True(EsperarMensaje(mvarCadenaTraduccion(416)))
        principal.Hide()
        Assert.Equal("FARO7", f05Informacion.txtInfoNombre.Text)
        Assert.Same(principal, f05Informacion.TopLevelControl)
    End Sub

End Class
