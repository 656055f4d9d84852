Option Explicit On
Option Strict On

Imports System.Runtime.InteropServices
Imports FontAwesome.Sharp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm05Ritmos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose sits in Finally so the form is still released if disposing the
        ' component container throws.
        Try
            ' The container is Nothing when the designer added no components, and it is skipped
            ' when called from the finalizer (disposing False).
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTituloPanel As Label
    Friend WithEvents txtRitmoInfoDivergencia As Label
    Friend WithEvents nudRitmoHorasPico As NumericUpDown
    Friend WithEvents pnlAvisoCargandoTabla As Panel
    Friend WithEvents pnlIn As Panel
    Friend WithEvents lblAvisoMensaje As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents pnlRitmosPRO As Panel
    Friend WithEvents picGif As PictureBox
    Friend WithEvents pnlAuxiliarTabla As Panel
    Friend WithEvents lblAvisoRecalcular As Label
    Friend WithEvents lblMensajeExtra As Label
    Friend WithEvents progressBar As Syncfusion.Windows.Forms.Tools.ProgressBarAdv
    Friend WithEvents pnlFondoAzul As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents TabPageAdv3 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents IconButton14 As FontAwesome.Sharp.IconButton
    Friend WithEvents pnlFondoBajo As Panel
    Friend WithEvents btnRitmosVerificar As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnRitmosRitmosPersonalesGuardarEnFichero As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnRitmosRitimosPersonalesEscribirEnDispositivo As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnRitmosRitmosPersonalesLeerDeDispositivo As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnPopUpCancelar As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnPopUp_PasoSiguiente As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents txtRitmoInfoColor As Label
    Friend WithEvents picRitmoInfo As PictureBox
    Friend WithEvents Label24 As Label
    Friend WithEvents nudRitmoCeroActivado As NumericUpDown
    Friend WithEvents btnCancelarDescargaRitmos As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pnlRitmosEdicion As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents lblTituloEdicionRitmos As Label
    Friend WithEvents btnRitmosRitmosPersonalesAbrirDeFichero As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents dgvRitmosPersonalesEdicion As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents btnRitmosPersonalesEdicion As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnCerrar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents picRitmoAviso As PictureBox
    Friend WithEvents gboxAlarmaTemperatura As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudPowerAlTemp_Atenuacion As NumericUpDown
    Friend WithEvents chkPowerAlTemp_Atenuacion As CheckBox
    Friend WithEvents Label13 As Label
    Friend WithEvents nudPowerAlarmaTemperatura As NumericUpDown

    ''' <summary>
    ''' The user32 ReleaseCapture import takes no arguments, and its return value is discarded
    ''' because it is declared as a Sub.
    ''' </summary>
    <DllImport("user32.DLL")>
    Private Shared Sub ReleaseCapture()
    End Sub

    ''' <summary>
    ''' The parameters are declared as Integer, so wParam and lParam carry 32-bit values only, and
    ''' the result of the message is discarded.
    ''' </summary>
    <DllImport("user32.DLL")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    ''' <summary>
    ''' This stays an empty string until a table has been read from the device.
    ''' </summary>
    Public mvarTablaRitmos_LeidaDeDispositivo As String = ""

    Public mvarCancelarCalculos As Boolean = False
    Private Hilo1 As Threading.Thread                       'Define un objeto de clase Thread para realziar calculos de alcance.

    Public mvarFormularioModificado As Boolean = False
    Public dtRitmos As New DataTable                        ' data table con informacion de los ritmos
    Public dtRitmosPersonales As New DataTable              ' data table con informacion sobre los ritmos personalizados
    ''' <summary>
    ''' Keys are unique and kept in ordinal string order, so "10" sorts before "9". Adding a key
    ''' that is already present throws ArgumentException.
    ''' </summary>
    Public lstVersiones As New SortedList(Of String, String)         ' se introducen tuplas para identificar la version de tablas
    ''' <summary>
    ''' This stays 0 until a version number has been taken from the combo items.
    ''' </summary>
    Public mvarMaxVersionRitmos As Integer = 0                  ' Ultima version que aparece entre los cmbRitmoVersionTabla.items
    Private mvarModificacionUsuario As Boolean = False
    Public mvarRitmoVerficado As Boolean = False
    Public mvarTeclaSalvacion As Boolean = False
    Public mvarMostrarMsgBox As Boolean = True 'El usuario decide si mostrar el cuadro de dialogo al salvar la entrada actual
    Public mvarRecargarTabla As Boolean = False 'Sirve para marcar que hay que recargar la tabla desde disco de datos, ocurre cuando alteramos el formato de aparacion

    ''' <summary>
    ''' Together with IndCol and ValorPrevio, a value of -1 means no cell change is being tracked.
    ''' </summary>
    Private IndFila As Integer = -1 'seguimiento del cambio para evitar bucles inifinitos al salvar
    Private IndCol As Integer = -1
    Private ValorPrevio As String = ""

    ''' <summary>
    ''' These are fixed column positions in the rhythm tables. Any change to the column layout must
    ''' keep these numbers in step with it.
    ''' </summary>
    Private Const COL_IND As Integer = 0
    Private Const COL_NOMBRE As Integer = 1
    Private Const COL_T_SUM As Integer = 2
    Private Const COL_DUTY As Integer = 3
    Private Const COL_T_MIN As Integer = 4
    ''' <summary>
    ''' This is the column index 5, the sixth column of the table.
    ''' </summary>
    Private Const COL_LUZ_0 As Integer = 5
    Public mvarModificacionEnRitmosPersonales As Boolean = False
    Public mvarModificacionEnRitmosPersonales_AvisoAlUsuario As Boolean = False
    ''' <summary>
    ''' Both phase values are 0 until a table has been obtained, so any calculation that uses them
    ''' earlier works with zero.
    ''' </summary>
    Private mvarFasesDuty As Double = 0 '17.11.21 SE CALCULAN AL OBTENER LA TABLA
    Private mvarFasesPWM As Double = 0

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
