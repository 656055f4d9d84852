Option Strict Off
Option Explicit On
Public Class frm05GPS

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        'Para que no cause flicker
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, which paints the form and all its child controls
            ' double-buffered in one pass.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Public mvarFormularioModificado As Boolean = False

    Public Sub Inicializar_Formulario()
        Try
            Inicializar_Textos_Formulario()

            Me.KeyPreview = True

            'Detectar cambios
            DetectarCambioDeContenido(Me)

        Catch ex As Exception
            Console.WriteLine("IniForm_GPS: " & ex.Message)
        End Try
    End Sub

    Public Sub Inicializar_Textos_Formulario()
        ' A failing lookup does not stop the rest of the setup.
        On Error Resume Next
        ' "(UTC ±hh:mm)" entries: the write frame reads the hour at characters 5-7 and the
        ' minutes at 9-10, and RevisionPreviaDeDatos checks the text against this list.
        ListaZonasHorarias()
        cmbGpsZonasHorarias.DropDownListView.ItemHeight = 23
        cmbGpsZonasHorarias.DataSource = mvarZonasHorarias
        ' No zone until one is chosen or read, as after Inicializar_Controles.
        cmbGpsZonasHorarias.SelectedIndex = -1
    End Sub

End Class
