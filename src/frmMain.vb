' Declares the main window's controls as WithEvents fields so event handlers can attach to them
' with Handles clauses, keeps references to the currently selected button and a child form, and
' imports three native Win32 functions. Dispose frees the components container before the base
' form does its own cleanup.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

  'Requerido por el Diseñador de Windows Forms
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' The fields mix Syncfusion and FontAwesome.Sharp controls with standard WinForms controls, so
  ''' changing any declared type here also changes which events and properties the handlers can use.
  ''' </summary>
  Friend WithEvents gboxInfrarojo As Syncfusion.Windows.Forms.Tools.GradientPanelExt
  Friend WithEvents Label1 As Label
  Friend WithEvents txtMainDivergencia As Label
  Friend WithEvents txtMainModoFotocelula As Label
  Friend WithEvents txtMainColor As Label
  Friend WithEvents txtMainGpsActivo As Label
  Friend WithEvents txtMainPaneles As Label
  Friend WithEvents Label3 As Label
  Friend WithEvents lnkVersionSw As LinkLabel
  Friend WithEvents lblMovimiento As Label
  Friend WithEvents Label5 As Label
  Friend WithEvents txtMainBluetoothActivado As Label
  Friend WithEvents progBarMain As Syncfusion.Windows.Forms.Tools.ProgressBarAdv
  Friend WithEvents txtMainVbat As Label
  Friend WithEvents Label7 As Label
  Friend WithEvents btnRefrescarEstado As FontAwesome.Sharp.IconButton
  Friend WithEvents pnlInferior As Panel
  Friend WithEvents Label6 As Label
  Friend WithEvents txtMainIrdaActivado As Label
  Friend WithEvents pnlLogoApp As PictureBox
  Friend WithEvents Label9 As Label
  Friend WithEvents Label8 As Label
  Friend WithEvents btnEscribirFichero As FontAwesome.Sharp.IconButton
  Friend WithEvents btnLeerFichero As FontAwesome.Sharp.IconButton
  Friend WithEvents lblInfoModoTest As Label
  Friend WithEvents pnlMF07 As Panel
  Friend WithEvents lblOtrosDispositivos As Label
  Friend WithEvents Panel1 As Panel
  Friend WithEvents pnlGridBluetooth As Panel
  Friend WithEvents pnlTituloGrid As Panel
  Friend WithEvents lblTituloGrid As Label
  Friend WithEvents btnPanelBTcerrar As Button
  Friend WithEvents Panel5 As Panel
  Friend WithEvents txtLogBTPanel As TextBox
  Friend WithEvents pnlProgressbarFondo As Panel
  Friend WithEvents pnlProgressbar As Panel
  Friend WithEvents pbarBluetooth As Syncfusion.Windows.Forms.Tools.ProgressBarAdv
  Friend WithEvents lblReintentosBT As Label
  Friend WithEvents btnBTCancelar As Syncfusion.WinForms.Controls.SfButton
  Friend WithEvents btnBTConectar As Syncfusion.WinForms.Controls.SfButton
  Friend WithEvents btnBTRefrescar As Syncfusion.WinForms.Controls.SfButton
  Friend WithEvents dgvDispBT As DataGridView
  Friend WithEvents cProducto As DataGridViewTextBoxColumn
  Friend WithEvents cMAC As DataGridViewTextBoxColumn
  Friend WithEvents cInfo As DataGridViewTextBoxColumn
  Friend WithEvents nudPINBT As Syncfusion.Windows.Forms.Tools.TextBoxExt
  Friend WithEvents Label15 As Label
  Friend WithEvents pnlBT As Panel
  Friend WithEvents txtLogBT As Label
  Friend WithEvents lblBTEstadoConexion As Label
  Friend WithEvents btnBTConectarMain As Syncfusion.WinForms.Controls.SfButton
  Friend WithEvents pboxConBTEstadoConexion As PictureBox
  ''' <summary>
  ''' A WinForms Timer raises Tick on the UI thread, so its handler can update controls such as the
  ''' progress bar directly without Invoke.
  ''' </summary>
  Friend WithEvents tmrpbarBT As System.Windows.Forms.Timer
  Friend WithEvents chkMainBluetooth As CheckBox
  Friend WithEvents lblMainStop As Label

  ''' <summary>
  ''' Raster operation code passed as dwRop to BitBlt, telling it to copy the source pixels straight
  ''' onto the destination.
  ''' </summary>
  Private Const SRCCOPY As Integer = &HCC0020

  Public Graphic As Drawing.Graphics

  'BOTON PRESIONADO ACTUALMENTE
  Dim currentBtn As Syncfusion.WinForms.Controls.SfButton

  'BORDE LATERAL PARA EL BOTON SELECCIONADO
  Private leftBorderBtn As Panel

  Dim currentChildForm As Form

  ''' <summary>
  ''' With SetLastError set to True, Marshal.GetLastWin32Error can read the failure reason after a
  ''' False return.
  ''' </summary>
  <DllImport("gdi32.dll", EntryPoint:="BitBlt", CharSet:=CharSet.Auto, SetLastError:=True)>
  Private Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Int32,
                                 ByVal nYDest As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32,
                                 ByVal hdcSrc As IntPtr, ByVal nXSrc As Int32, ByVal nYSrc As Int32, ByVal dwRop As Int32) As Boolean
  End Function

  ''' <summary>
  ''' Releases mouse capture from whichever window of the current thread holds it.
  ''' </summary>
  <DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
  Private Shared Sub ReleaseCapture()
  End Sub

  ''' <summary>
  ''' Declared as a Sub, so the message result is discarded, and wParam and lParam are 32-bit
  ''' Integers here.
  ''' </summary>
  <DllImport("user32.DLL", EntryPoint:="SendMessage")>
  Private Shared Sub SendMessage(ByVal hWnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
  End Sub

  'Form reemplaza a Dispose para limpiar la lista de componentes.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The Finally block makes sure the base form is disposed even if disposing the components
    ' throws.
    Try
      ' disposing is False when the call comes from the finalizer, and managed components are only
      ' released on explicit disposal. components stays Nothing if the designer added no
      ' components.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

End Class
