' Handles language selection, the side menu, child-panel switching and the borderless window for
' the main form. Languages come from the .lng files in the lng folder under the startup path. The
' chosen language is saved in MySettings and copied into a user.config file under
' LocalApplicationData. Each menu click stores a button constant in mvarUltimoBotonPulsado, moves
' the highlight through ActivateButton and DisableButton, and then calls OpenChildForm.
' OpenChildForm hides every panel through Reset_Panel_Controles, sets the scroll size and shows
' one panel through Mostrar_Formulario. VolverAlUltimo_FormularioSeleccionado replays the stored
' click.
Imports System.IO
Imports System.IO.Ports
Imports System.Resources
Imports System.Windows.Forms.LinkLabel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only after a language file has been found, saved to MySettings and loaded
    ''' through Cargar_Lista_Idiomas_General. It clears the saved language and returns False when
    ''' there are no .lng files or the chosen file is missing. It does the same on any exception,
    ''' including a missing lng folder, because GetFiles throws in that case.
    ''' </summary>
    Private Function Cargar_Seleccion_Idiomas() As Boolean

        Try

            Dim miFicheroSinExtension As String = ""
            Dim miFichero As String = ""
            Dim miFicheroDefecto As String = ""

            Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(
              System.Windows.Forms.Application.StartupPath & "\lng", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.lng")

            ' A saved language is used even when it is not among the listed files; whether its
            ' file exists is only checked further down.
            If MySettings.Idioma <> "" Then
                miFichero = Application.StartupPath & "\lng\" & MySettings.Idioma & ".lng"
                miFicheroDefecto = MySettings.Idioma
            Else
                If files.Count = 0 Then
                    MySettings.Idioma = ""
                    MySettings.Save()
                    Return False
                Else
                    ' With no saved language, the first path GetFiles returns becomes the default,
                    ' in whatever order the file system lists them.
                    miFichero = files(0)
                    miFicheroDefecto = Path.GetFileNameWithoutExtension(miFichero)
                End If

            End If
            ' mvarIdiomaActual is assigned before the existence check, so it keeps this name even
            ' when the function later returns False.
            mvarIdiomaActual = miFicheroDefecto

            ' The combo is filled only when it exists; the language is still resolved and loaded
            ' without it.
            If Not IsNothing(cmbIdiomas) Then

                Dim idiomasDisponibles As New List(Of String)

                Dim File As String

                For Each foundFile As String In files

                    ' The extension is already stripped, so Replace removes every remaining "lng"
                    ' anywhere in the name; for example, "lngES.lng" becomes "ES".
                    miFicheroSinExtension = System.IO.Path.GetFileNameWithoutExtension(foundFile).Replace("lng", "")
                    File = miFicheroSinExtension
                    idiomasDisponibles.Add(File)

                Next

                cmbIdiomas.DropDownListView.ItemHeight = 23.0
                cmbIdiomas.DataSource = idiomasDisponibles

            End If
            ' This check matters mainly for a saved language whose file has since been removed; a
            ' file taken from the listing exists.
            If Not File.Exists(miFichero) Then
                MySettings.Idioma = ""
                MySettings.Save()

                Return False
            End If

            ' Setting Text selects the matching combo item. It has its own Try so a failure here,
            ' such as cmbIdiomas being Nothing, does not stop the language from loading.
            Try
                'Comprobamos si existe el idioma guardado
                cmbIdiomas.Text = miFicheroDefecto

            Catch ex As Exception

            End Try
            MySettings.Idioma = miFicheroDefecto
            MySettings.Save()

            Cargar_Lista_Idiomas_General(miFichero)

            Return True

        Catch ex As Exception
            MySettings.Idioma = ""
            MySettings.Save()

            Return False
        End Try


    End Function
    ''' <summary>
    ''' Treats the combo text as a file base name and ignores any selection without a matching .lng
    ''' file. It then saves the choice, reloads the strings and copies the choice into the external
    ''' config. Finally it shows translated message 561; errors are swallowed.
    ''' </summary>
    Private Sub cmbIdiomas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIdiomas.SelectedIndexChanged
        Try

            Dim miFichero As String = Application.StartupPath & "\lng\" & cmbIdiomas.Text & ".lng"
            If Not File.Exists(miFichero) Then Exit Sub

            MySettings.Idioma = cmbIdiomas.Text
            MySettings.Save()
            Cargar_Lista_Idiomas_General(miFichero)

            ModificarConfiguracionB360_IDIOMA(cmbIdiomas.Text)

            MsgBoxOni(mvarCadenaTraduccion(561), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the Idioma value inside a user.config file found under LocalApplicationData. The
    ''' file's other text stays untouched. Every error is swallowed, including a missing root
    ''' folder, which makes GetDirectories throw.
    ''' </summary>
    Private Sub ModificarConfiguracionB360_IDIOMA(mIdioma As String)
        Try

            Dim miUltimoDirectorio As String = ""

            Dim miDirectorioRaiz As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\TELSAREX"
            ' Directories are sorted by creation time and reversed, so the newest one whose path
            ' contains the searched text wins.
            For Each Foundfile As String In My.Computer.FileSystem.GetDirectories(miDirectorioRaiz).OrderBy(Function(d) New DirectoryInfo(d).CreationTime).ToArray.Reverse
                If InStr(Foundfile, "smartcom360.exe_Url") > 0 Then
                    miUltimoDirectorio = Foundfile
                    ' fecha ultima modificación
                    Dim d1 As Date = IO.Directory.GetLastWriteTime(Foundfile)
                    Exit For
                End If
            Next

            Dim miSettings As String = miUltimoDirectorio & "\1.0.0.0\user.config"
            If IO.File.Exists(miSettings) Then

                ' The whole file is read into memory and the reader is closed before the same path
                ' is reopened for writing.
                Dim objStreamReader As New StreamReader(miSettings)
                Dim miContenidoSettings As String = objStreamReader.ReadToEnd()
                objStreamReader.Close()

                If InStr(miContenidoSettings, "Idioma") > 0 Then
                    ' Takes the text after the first "Idioma". For `<setting name="Idioma"
                    ' serializeAs="String"><value>ES</value>` this gives `"
                    ' serializeAs="String"><value>ES</value>`.
                    Dim miBloque As String = Split(miContenidoSettings, "Idioma")(1)

                    ' Splitting that block on ">" gives `" serializeAs="String"` at index 0,
                    ' `<value` at index 1 and `ES</value` at index 2. The value is the part of
                    ' index 2 before "<".
                    Dim miVectorIdioma As String() = Split(miBloque, ">")
                    If miVectorIdioma.Length >= 2 Then
                        Dim miBloqueIdioma As String() = Split(miVectorIdioma(2), "<")
                        Dim miValorIdioma As String = miBloqueIdioma(0)
                        ' The start position is the index of "Idioma" plus its 6 characters, plus
                        ' the lengths of pieces 0 and 1, plus 2 for the two ">" characters removed
                        ' by Split. That lands on the first character of "ES".
                        Dim miInicioValor As Integer = miContenidoSettings.IndexOf("Idioma", StringComparison.Ordinal) + "Idioma".Length + miVectorIdioma(0).Length + miVectorIdioma(1).Length + 2
                        ' Remove and then Insert swap only the old value for mIdioma, so a value
                        ' of a different length still fits.
                        miContenidoSettings = miContenidoSettings.Remove(miInicioValor, miValorIdioma.Length).Insert(miInicioValor, mIdioma)

                        'Grabamos el ficherooo
                        Dim objStreamWriter As New StreamWriter(miSettings)
                        objStreamWriter.Write(miContenidoSettings)
                        objStreamWriter.Close()

                    End If

                End If


            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Puts "-" placeholders in the GPS and Bluetooth status boxes until real values arrive.
    ''' </summary>
    Private Sub Inicializar_Valores_Ventana_Estado()

        Try


            txtMainGpsActivo.Text = "-"
            txtMainBluetoothActivado.Text = "-"

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub
    ''' <summary>
    ''' Strips every border state from the Syncfusion buttons in pnlMenu. It then stretches the
    ''' button background panel and repositions the Bluetooth panel; errors are ignored.
    ''' </summary>
    Private Sub Formatear_Botones_Menu()

        Try

            For Each ctrl In pnlMenu.Controls

                If TypeOf ctrl Is Syncfusion.WinForms.Controls.SfButton Then

                    ' ctrl is typed Object, so these Style members are reached by late binding.
                    With ctrl
                        .Style.Border = Nothing
                        .Style.HoverBorder = Nothing
                        .Style.FocusedBorder = Nothing
                        .Style.PressedBorder = Nothing
                    End With

                End If
            Next

            ' The background ends one pixel below pnlPuerto; for example, Top 400 and Height 50
            ' give a height of 451.
            pnlFondoBotonesMain.Height = pnlPuerto.Top + pnlPuerto.Height + 1

            PosicionarPanelBluetoothMain()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub LnkPuertos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkPuertos.LinkClicked
        ' Refills the port list in cmbListaPuertos2 on demand.
        RellenarComboComs(cmbListaPuertos2)
    End Sub

    ''' <summary>
    ''' Highlights the clicked button in blue with white text for every state: normal, hover,
    ''' pressed and focused. It then remembers that button as currentBtn.
    ''' </summary>
    Private Sub ActivateButton(ByVal senderBtn As Object)

        If senderBtn IsNot Nothing Then
            ' DisableButton must run before currentBtn is replaced; otherwise the previously
            ' highlighted button would keep its blue colours.
            DisableButton()

            '//Botón
            senderBtn.BackColor = COLOR_AZUL_TELSAREX
            senderBtn.ForeColor = Color.White


            '//Efecto
            senderBtn.Style.HoverBackColor = COLOR_AZUL_TELSAREX
            senderBtn.Style.HoverForeColor = Color.White
            senderBtn.Style.PressedBackColor = COLOR_AZUL_TELSAREX
            senderBtn.Style.PressedForeColor = Color.White
            senderBtn.Style.FocusedBackColor = COLOR_AZUL_TELSAREX
            senderBtn.Style.FocusedForeColor = Color.White

            ' CType throws when sender is not an SfButton, but only after the colours are set;
            ' each caller's Try shows the error.
            currentBtn = CType(senderBtn, Syncfusion.WinForms.Controls.SfButton)

        End If
    End Sub

    ''' <summary>
    ''' Restores the remembered button to white with blue text for every state, the reverse of
    ''' ActivateButton.
    ''' </summary>
    Private Sub DisableButton()

        If currentBtn IsNot Nothing Then

            '//Botón
            currentBtn.BackColor = Color.White
            currentBtn.ForeColor = COLOR_AZUL_TELSAREX

            '//Efecto
            currentBtn.Style.HoverBackColor = Color.White
            currentBtn.Style.HoverForeColor = COLOR_AZUL_TELSAREX
            currentBtn.Style.PressedBackColor = Color.White
            currentBtn.Style.PressedForeColor = COLOR_AZUL_TELSAREX
            currentBtn.Style.FocusedBackColor = Color.White
            currentBtn.Style.FocusedForeColor = COLOR_AZUL_TELSAREX

        End If
    End Sub

    ''' <summary>
    ''' Hides every panel and sets the container's minimum scroll size for the chosen panel before
    ''' showing it. Above 100% DPI the panels' own sizes are used; otherwise fixed sizes are used.
    ''' </summary>
    Private Sub OpenChildForm(formulario As Opciones_Controles)


        Reset_Panel_Controles()


        If mvarEscalaDPI > 1 Then

            ' This default scales the configuration panel by the DPI factor; for example, a width
            ' of 800 at 1.25 gives 1000. Every listed case then overwrites it.
            pnlContenedorFormularios.AutoScrollMinSize = New Point(f05Configuracion.Size.Width * mvarEscalaDPI, f05Configuracion.Size.Height * mvarEscalaDPI)

            Select Case formulario

                Case Opciones_Controles.Informacion
                    pnlContenedorFormularios.AutoScrollMinSize = f05Informacion.Size

                Case Opciones_Controles.Comunicacion

                    pnlContenedorFormularios.AutoScrollMinSize = f05Comunicacion.Size

                Case Opciones_Controles.Test

                    ' Test keeps the fixed 890 x 520 size in both DPI branches.
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 520)

                Case Opciones_Controles.Ritmos
                    pnlContenedorFormularios.AutoScrollMinSize = f05Ritmos.Size

                Case Opciones_Controles.Telemandos
                    pnlContenedorFormularios.AutoScrollMinSize = f05Telemandos.Size

                Case Opciones_Controles.Configuracion
                    pnlContenedorFormularios.AutoScrollMinSize = f05Configuracion.Size

                Case Opciones_Controles.Fotocelula
                    pnlContenedorFormularios.AutoScrollMinSize = f05Fotocelula.Size

                Case Opciones_Controles.GPS
                    pnlContenedorFormularios.AutoScrollMinSize = f05GPS.Size

            End Select


        Else

            pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 470)

            Select Case formulario

                Case Opciones_Controles.Informacion
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 490)

                Case Opciones_Controles.Comunicacion

                    pnlContenedorFormularios.AutoScrollMinSize = New Point(950, 570)

                Case Opciones_Controles.Test

                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 520)

                Case Opciones_Controles.Ritmos

                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 570)

                Case Opciones_Controles.Telemandos
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 520)

                Case Opciones_Controles.Configuracion
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(930, 570)

                Case Opciones_Controles.Fotocelula
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 510)

                Case Opciones_Controles.GPS
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 570)

            End Select
        End If

        Mostrar_Formulario(formulario)

    End Sub

    ''' <summary>
    ''' Each case makes only its own panel visible; both branches of the mvarTipoBaliza check do the
    ''' same thing.
    ''' </summary>
    Private Sub Mostrar_Formulario(formulario As Opciones_Controles)


        Try

            Select Case formulario

                Case Opciones_Controles.Informacion
                    If mvarTipoBaliza = 1 Then
                        f05Informacion.Visible = True
                    Else
                        f05Informacion.Visible = True
                    End If

                Case Opciones_Controles.Comunicacion
                    If mvarTipoBaliza = 1 Then
                        f05Comunicacion.Visible = True
                    Else
                        f05Comunicacion.Visible = True
                    End If

                Case Opciones_Controles.Test
                    fTest.Visible = True

                Case Opciones_Controles.Ritmos
                    If mvarTipoBaliza = 1 Then
                        f05Ritmos.Visible = True
                    Else
                        f05Ritmos.Visible = True
                    End If

                Case Opciones_Controles.Telemandos
                    If mvarTipoBaliza = 1 Then
                        f05Telemandos.Visible = True
                    Else
                        f05Telemandos.Visible = True
                    End If

                Case Opciones_Controles.Configuracion
                    If mvarTipoBaliza = 1 Then
                        f05Configuracion.Visible = True
                    Else
                        f05Configuracion.Visible = True
                    End If

                Case Opciones_Controles.Fotocelula
                    If mvarTipoBaliza = 1 Then
                        f05Fotocelula.Visible = True
                    Else
                        f05Fotocelula.Visible = True
                    End If

                Case Opciones_Controles.GPS
                    If mvarTipoBaliza = 1 Then
                        f05GPS.Visible = True
                    Else
                        f05GPS.Visible = True
                    End If

            End Select

        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Hides all eight child panels so that at most one is visible after Mostrar_Formulario runs.
    ''' </summary>
    Public Sub Reset_Panel_Controles()

        Try

            f05Informacion.Visible = False
            f05Comunicacion.Visible = False
            f05Telemandos.Visible = False
            f05Configuracion.Visible = False
            f05Fotocelula.Visible = False
            f05GPS.Visible = False
            f05Ritmos.Visible = False
            fTest.Visible = False


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
    End Sub
#Region " Paneles "

    ''' <summary>
    ''' Lets the borderless window be dragged from the logo and title areas.
    ''' </summary>
    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlLogoApp.MouseDown, lblMovimiento.MouseDown, picLogoTELSAREXInv.MouseDown
        ' The control keeps mouse capture after MouseDown; releasing it lets the system move
        ' command take over the drag.
        ReleaseCapture()
        ' Sends WM_SYSCOMMAND (&H112) with the move command &HF012, so Windows moves the form as
        ' if its caption were dragged.
        SendMessage(Me.Handle, &H112&, &HF012&, 0)


    End Sub

#Region " Botones "

    Private Sub btnInformacion_Click(sender As Object, e As EventArgs) Handles btnInformacion.Click

        Try
            ' The constant is stored first so that VolverAlUltimo_FormularioSeleccionado can later
            ' return to this panel.
            mvarUltimoBotonPulsado = CTE_BOTON_INFORMACION
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Informacion)


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub
    Private Sub btnComunicaciones_Click(sender As Object, e As EventArgs) Handles btnComunicacion.Click

        Try
            mvarUltimoBotonPulsado = CTE_BOTON_COMUNICACIONES
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Comunicacion)



        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try


    End Sub

    ''' <summary>
    ''' The Test button does not update mvarUltimoBotonPulsado, so the previously stored button
    ''' stays the one to return to.
    ''' </summary>
    Public Sub btnSensores_Click(sender As Object, e As EventArgs) Handles btnTest.Click

        Try

            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Test)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub



    Public Sub btnRitmos_Click(sender As Object, e As EventArgs) Handles btnRitmos.Click

        Try
            ' The button is recorded only when event args are present. Replays from
            ' VolverAlUltimo_FormularioSeleccionado pass Nothing and leave the stored value as it
            ' is.
            If Not IsNothing(e) Then
                mvarUltimoBotonPulsado = CTE_BOTON_RITMOS
            End If
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Ritmos)


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub

    Private Sub btnConfiguracion_Click(sender As Object, e As EventArgs) Handles btnConfiguracion.Click

        Try
            mvarUltimoBotonPulsado = CTE_BOTON_PRO
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Configuracion)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub

    Private Sub btnTelemandos_Click(sender As Object, e As EventArgs) Handles btnTelemandos.Click

        Try
            mvarUltimoBotonPulsado = CTE_BOTON_TELEMANDOS
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Telemandos)


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub

    Private Sub btnFotocelula_Click(sender As Object, e As EventArgs) Handles btnFotocelula.Click

        Try
            mvarUltimoBotonPulsado = CTE_BOTON_FOTOCELULA
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Fotocelula)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub
    Private Sub btnGPS_Click(sender As Object, e As EventArgs) Handles btnGPS.Click

        Try
            mvarUltimoBotonPulsado = CTE_BOTON_GPS
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.GPS)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the border while maximized and restores a sizable border otherwise.
    ''' </summary>
    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize


        If WindowState = FormWindowState.Maximized Then
            FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        End If


    End Sub

    ''' <summary>
    ''' Calls the stored button's click handler with that button as sender and Nothing as args. An
    ''' unmatched value does nothing, and errors are swallowed.
    ''' </summary>
    Private Sub VolverAlUltimo_FormularioSeleccionado()

        Try
            Select Case mvarUltimoBotonPulsado
                Case CTE_BOTON_INFORMACION
                    btnInformacion_Click(btnInformacion, Nothing)
                Case CTE_BOTON_FOTOCELULA
                    btnFotocelula_Click(btnFotocelula, Nothing)
                Case CTE_BOTON_COMUNICACIONES
                    btnComunicaciones_Click(btnComunicacion, Nothing)
                Case CTE_BOTON_GPS
                    btnGPS_Click(btnGPS, Nothing)
                Case CTE_BOTON_PRO
                    btnConfiguracion_Click(btnConfiguracion, Nothing)
                Case CTE_BOTON_TELEMANDOS
                    btnTelemandos_Click(btnTelemandos, Nothing)
                Case CTE_BOTON_RITMOS
                    btnRitmos_Click(btnRitmos, Nothing)

            End Select


        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Botones Cerrar ventana "
    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click, btnCerrar2.Click

        Try

            ' An open serial port triggers a confirmation question (string 413); answering No
            ' cancels the close and leaves the port open.
            If comActivo.IsOpen Then
                If MsgBoxOni(mvarCadenaTraduccion(413), MsgBoxStyle.Question, MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

                comActivo.Close()
            End If

            ' The form is disposed and the application exits, also when the close path throws.
            Me.Dispose()
            Application.Exit()

        Catch ex As Exception
            Me.Dispose()
            Application.Exit()
        End Try

    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click, btnMinimizar2.Click
        ' The value 1 is Minimized.
        Me.WindowState = 1 ' FormWindowState.Minimized
    End Sub

    Private Sub btnMaximizar_Click(sender As Object, e As EventArgs) Handles btnMaximizar.Click, btnMaximizar2.Click
        ' Only Normal (0) switches to Maximized; Maximized or Minimized switches back to Normal.
        If Me.WindowState = 0 Then ' FormWindowState.Normal
            Me.WindowState = 2 ' FormWindowState.Maximized
        Else
            Me.WindowState = 0 ' FormWindowState.Normal
        End If
    End Sub
#End Region

#End Region

#Region " Variables "


#End Region

#Region " Propiedades y Métodos "

#Region " (Métodos) (Formulario) "

#End Region

#Region " (Métodos) (Controles) "

#End Region


#End Region

End Class
