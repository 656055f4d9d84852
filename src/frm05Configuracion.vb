' Declares the controls and shared state of a Windows Forms configuration window built from
' standard and Syncfusion controls. The constructor runs InitializeComponent, which must happen
' before any control field is used, because every control field starts as Nothing. The public
' list, the three flags and DivRojaCasos are open to any code that holds the form. Dispose
' releases the components container and then the base form.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports FontAwesome.Sharp
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.WinForms.Controls
Imports Syncfusion.WinForms.ListView
Imports Syncfusion.WinForms.ListView.Enums
Imports Syncfusion.WinForms.ListView.Events

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm05Configuracion
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new control to a
    ''' field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents txtProPartNumber As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents btnConfNotaInfo As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnLeerFicheroPro As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnEscribirFicheroPro As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents picExisteNota As System.Windows.Forms.PictureBox
    Friend WithEvents cmbConfProHwLed As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbConfProTipoDestellador As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents nudProFactorC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents nudProFactorB As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents nudProFactorA As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents nudProTiempoAbsorcionBateria As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents nudProVrecarga As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents nudProVflotacion As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents nudProVboost As System.Windows.Forms.NumericUpDown
    Friend WithEvents picVboost As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' This field is declared as a Label, not a NumericUpDown, so it exposes Text and has no Value.
    ''' </summary>
    Friend WithEvents nudProFenvejecimiento As System.Windows.Forms.Label
    Friend WithEvents lblSubiendoArchivos As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents nudProOffsetLuxes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents nudConfProFpwm As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblIoMinPorcentaje As System.Windows.Forms.Label
    Friend WithEvents chkRotarDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents btnMF09_LeerLog As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnMF09_InicializarLog As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents chkProBluetoothActivo As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Empty when the form is created; the form does not fill it on its own.
    ''' </summary>
    Public lstHwLed As New List(Of String)

    ''' <summary>
    ''' These start as False, True and False, and any caller can change them because they are
    ''' public.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False
    Public mvarExisteNota As Boolean = True
    Public mvarConfiguracionNotaLeida As Boolean = False


    '' Variables para la divergencia Roja
    '' ----------------------------------------------------------------------------------------------------------
    Public DivRojaCasos() As String =
    {
        0,
        0,
        0,
        0
    }

    ''' <summary>
    ''' InitializeComponent has to run first so that the control fields refer to real controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if components.Dispose throws.
        Try
            ' components can be Nothing, and when disposing is False (the finalizer path) managed
            ' objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
