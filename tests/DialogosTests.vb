''' <summary>
''' Tests the program's own dialogs: each test arms AlAbrirse so the form that opens inside the
''' Using block is read and closed, or has a button pressed, instead of waiting for a click; then it
''' triggers the dialog and checks what it returned or showed. Dispose hides the main window after
''' each test.
''' </summary>
Public Class DialogosTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        VentanaPrincipal.Hide()
    End Sub

    ' The help button opens the About window with the version after its caption.
    <Fact>
    Public Sub AcercaDe_MuestraLaVersion()
        ' Stays Nothing if the About window never opens, so the final assertion fails.
        Dim version As String = Nothing
        Using AlAbrirse(Of frmAcercaDe)(Sub(f)
                                                                   version = f.lblVersionSw.Text
                                                                   f.Close()
                                                               End Sub)
            VentanaMostrada().btnAyuda.PerformClick()
        End Using
        Assert.Equal(mvarCadenaTraduccion(cFraseVersion) & " " & CTE_VERSION, version)
    End Sub

    ' The program's message box returns the button pressed: Yes, No or OK.
    <Theory>
    <InlineData(MsgBoxStyle.YesNo, "btnSi", MsgBoxResult.Yes)>
    <InlineData(MsgBoxStyle.YesNo, "btnNo", MsgBoxResult.No)>
    <InlineData(MsgBoxStyle.OkOnly, "btnAceptar", MsgBoxResult.Ok)>
    Public Sub Mensaje_DevuelveElBotonPulsado(botones As MsgBoxStyle, boton As String, respuesta As MsgBoxResult)
        ' Find with True also searches nested containers, and (0) takes the first control with
        ' that name.
        Using AlAbrirse(Of frmMsgbox)(Sub(f) CType(f.Controls.Find(boton, True)(0), Button).PerformClick())
            Assert.Equal(respuesta, MsgBoxOni("?", MsgBoxStyle.Question, botones))
        End Using
    End Sub

End Class
