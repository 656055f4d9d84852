Option Strict Off
Option Explicit On
Public Class frm05Fotocelula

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

            ' Both hibernation dates start at 1 January of the current year.
            DarFormato_DateTimeEdit_General(dtpFotoHibernacion_FechaIni)
            DarFormato_DateTimeEdit_General(dtpFotoHibernacion_FechaFin)

            Me.KeyPreview = True

            'Detectar cambios
            DetectarCambioDeContenido(Me)

        Catch ex As Exception
            Console.WriteLine("IniForm_Fotocelula: " & ex.Message)
        End Try
    End Sub

    Public Sub Inicializar_Textos_Formulario()
        ' A failing lookup does not stop the rest of the setup.
        On Error Resume Next
        ' Index 1 is the attenuated mode (frmMain.LecturaEscrituraBaliza.vb); index 0 is the mode it falls back to.
        Dim lstModos As New List(Of String)
        lstModos.Add("Adaptativo")
        lstModos.Add("Atenuado")

        cmbFotoModoFuncionamiento.DropDownListView.ItemHeight = 23
        cmbFotoModoFuncionamiento.DataSource = lstModos
        cmbFotoModoFuncionamiento.SelectedIndex = -1
        cmbFotoModoFuncionamiento.SelectedIndex = 0
    End Sub

End Class
