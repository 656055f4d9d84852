' Prepares the beacon configuration form. Inicializar_Formulario first calls
' Inicializar_Textos_Formulario, which sets the group titles and the colour list. It then builds
' the flasher, solar panel and divergence dropdowns from RELACION_BALIZA_DESTELLADOR and the
' beacon type. When panel, colour and divergence are all set, it fills the maximum intensity
' label. It also hooks a draw handler that paints some divergence entries red, styles buttons and
' shows or hides the note icon from the module's note flags.
Imports Syncfusion.WinForms.ListView.Events
Imports Syncfusion.WinForms.ListView

Partial Public Class frm05Configuracion
    Inherits System.Windows.Forms.Form

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' The composited extended style double-buffers the form and all its child controls
            ' together, which reduces flicker when many controls repaint.
            cp.ExStyle = cp.ExStyle Or &H2000000   ' Turn on WS_EX_COMPOSITED 
            Return cp
        End Get
    End Property

    ''' <summary>
    '''     Es el formulario que permite configurar la baliza.
    '''     Antes de saltar al formulario se a borrado la variable ControlNota y desactivado el timer
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Inicializar_Formulario()
        Try

            ' This must run before the intensity check below, because it loads cmbConfProColor,
            ' whose SelectedIndex that check reads.
            Inicializar_Textos_Formulario()

            'Otros ajustes
            nudProFenvejecimiento.Text = CorreccionDecimal(0.75)

            Dim cmbDataSource = New List(Of String)
            ' Length counts every cell of the two-dimensional table, so halving it gives the row
            ' count for a two-column table; 10 cells gives rows 0 to 4. The Contains test lists
            ' each flasher name once, even when several rows share it.
            For lngTabla = 0 To (RELACION_BALIZA_DESTELLADOR.Length / 2) - 1 Step 1
                If Not (cmbDataSource.Contains(RELACION_BALIZA_DESTELLADOR(lngTabla, COL_DESTELLADOR))) Then cmbDataSource.Add(RELACION_BALIZA_DESTELLADOR(lngTabla, COL_DESTELLADOR))
            Next
            cmbConfProTipoDestellador.DropDownListView.ItemHeight = 23
            cmbConfProTipoDestellador.DataSource = cmbDataSource

            Dim cmbDataSource_panelSolar = New List(Of String)
            For lngTabla = 0 To (RELACION_BALIZA_DESTELLADOR.Length / 2) - 1 Step 1
                ' This walks the same rows but reads the beacon column, again skipping duplicates.
                If Not (cmbDataSource_panelSolar.Contains(RELACION_BALIZA_DESTELLADOR(lngTabla, COL_BALIZA))) Then cmbDataSource_panelSolar.Add(RELACION_BALIZA_DESTELLADOR(lngTabla, COL_BALIZA))
            Next

            cmbConfProPanelesSolares.DropDownListView.ItemHeight = 23
            cmbConfProPanelesSolares.DataSource = cmbDataSource_panelSolar

            Dim cmbDataSource_divergencia = New List(Of String)
            ' Divergence choices depend on the beacon type. Any other type leaves the list empty,
            ' so the divergence text stays "" and the intensity calculation below is skipped.
            If (mvarTipoBaliza = CTE_TIPO_BALIZA_MF07) Then
                cmbDataSource_divergencia.Add("5")
                cmbDataSource_divergencia.Add("12")
                cmbDataSource_divergencia.Add("15")
            ElseIf (mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Or mvarTipoBaliza = CTE_TIPO_BALIZA_MF09) Then
                cmbDataSource_divergencia.Add("5")
                cmbDataSource_divergencia.Add("8")
                cmbDataSource_divergencia.Add("10")
            End If
            cmbConfProDivergencia.DropDownListView.ItemHeight = 23
            cmbConfProDivergencia.DataSource = cmbDataSource_divergencia

            ' The maximum intensity is computed only when a panel, a colour and a divergence are
            ' all present. The panel and colour indexes are positions in their lists.
            If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And cmbConfProDivergencia.Text <> "" Then
                lblIoMaxima.Text = f05Ritmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, cmbConfProDivergencia.Text)
                RellenarPorcentajeIoMinima()

            End If

            ' Divergence entries that match DivRojaCasos are drawn in red.
            AddHandler cmbConfProDivergencia.DropDownListView.DrawItem, AddressOf DropDownListView_DrawItem

            ' This runs only after every data source above has been assigned.
            DetectarCambioDeContenido(Me)

            'Estilos botones
            DarFormato_BordeBotones(btnConfigProEscribirBaliza)
            DarFormato_BordeBotones(btnShowConsola)
            DarFormato_BordeBotones(btnConfNotaInfo)
            DarFormato_BordeBotones(btnLeerFicheroPro)
            DarFormato_BordeBotones(btnEscribirFicheroPro)
            DarFormato_BordeBotones(btnMF09_InicializarLog)
            DarFormato_BordeBotones(btnMF09_LeerLog)

            'Gestion de la nota
            AvisoExistecia_NotaPro()

            'Cases donde:
            If nudProVboost.Value = 0 Then  'Normalmente se baja este cuando se coje una baliza de almacen
                ' When Vboost is zero, the float and recharge voltages cannot be edited.
                nudProVflotacion.Enabled = False
                nudProVrecarga.Enabled = False
            End If

            'Configura la recepcion de los eventos KeyDown.
            KeyPreview = True

        Catch ex As Exception
            ' Errors are only written to the console, and every step after the failing one is
            ' skipped.
            Console.WriteLine("IniForm_Configuracion: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Muestra o cierra la notificación de que existe nota en la baliza
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AvisoExistecia_NotaPro()
        Try
            ' The icon appears only when the note has been read from the configuration and a note
            ' exists.
            If mvarConfiguracionNotaLeida And mvarExisteNota Then
                'Presenta el icono
                Me.picExisteNota.Visible = True
                'Posiciona el icono
                Me.picExisteNota.Anchor = AnchorStyles.None
                ' The icon sits 10 px left of the button and is centred vertically; a button with
                ' Top 300 and Height 30 and an icon 16 high gives an icon Top of 307.
                Me.picExisteNota.Left = btnConfNotaInfo.Left - Me.picExisteNota.Width - 10
                Me.picExisteNota.Top = btnConfNotaInfo.Top + (btnConfNotaInfo.Height - Me.picExisteNota.Height) / 2
                ' Anchor is cleared while the icon is moved, then set to bottom-right so the icon
                ' follows the button when the form is resized.
                Me.picExisteNota.Anchor = AnchorStyles.Bottom + AnchorStyles.Right
            Else
                Me.picExisteNota.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Introduce los textos en el formulario segun el codigo de idioma
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Inicializar_Textos_Formulario()
        ' A failing translation lookup or title call does not stop the rest, so the colour list is
        ' still loaded.
        On Error Resume Next

        'Titulos de maxima categoria
        ' - Panel lateral
        ' 200 es el color de fondo del texto

        AddTitleGbox(gboxConfiguracion, mvarCadenaTraduccion(288), 200)
        AddTitleGbox(gboxInfrarojo, mvarCadenaTraduccion(262), 200)
        ' Only the GPS title is converted to upper case.
        AddTitleGbox(gboxGPS, UCase(mvarCadenaTraduccion(289)), 200)


        '--CARGA LISTA DE COLORES
        Dim clrDataSource = New List(Of String)

        clrDataSource.Add(mvarCadenaTraduccion(Registro.f07_Blanca))
        clrDataSource.Add(mvarCadenaTraduccion(Registro.f07_Verde))
        clrDataSource.Add(mvarCadenaTraduccion(Registro.f07_Roja))
        clrDataSource.Add(mvarCadenaTraduccion(Registro.f07_Amarilla))
        'Solo los multidestello pueden ser tipo amarilla
        If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then
            ' The list order gives the indexes: white 0, green 1, red 2, yellow 3 and blue 4 (MF07
            ' only). GetIoMaxBaliza receives these indexes.
            clrDataSource.Add(mvarCadenaTraduccion(Registro.f07_Azul))
        End If

        cmbConfProColor.DropDownListView.ItemHeight = 23
        cmbConfProColor.DataSource = clrDataSource
    End Sub

    Private Sub DropDownListView_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
        ' Only the first four entries of DivRojaCasos are compared. Any match is drawn red, and
        ' every other item black.
        If e.ItemData = DivRojaCasos(0) Or e.ItemData = DivRojaCasos(1) Or e.ItemData = DivRojaCasos(2) Or e.ItemData = DivRojaCasos(3) Then
            e.Style.ForeColor = Color.Red
        Else
            e.Style.ForeColor = Color.Black
        End If
    End Sub

End Class
