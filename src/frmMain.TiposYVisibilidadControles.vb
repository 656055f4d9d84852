' Adjusts the main form's Bluetooth panel and the child forms' controls to match the connected
' beacon. The Bluetooth check box drives its own icon, the panel's visibility and the connection
' flag mvarConectadoxBT. VisualizarControles_SegunFw reads mvarTipoBaliza and mvarFirmwareBaliza,
' then sets the password rule in mvarCadenaValidacionBt, the password box length, and which
' buttons on f05Comunicacion, f05Ritmos and f05Configuracion are shown, so it needs both values
' set before it runs.
Imports System.IO.Ports
Imports Syncfusion.Windows.Forms
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Delegate types for methods taking one String, or none for the button one; any method bound
    ''' to them must match that signature exactly.
    ''' </summary>
    Public Delegate Sub Delegado_EscribirLogBT(ByVal TextoIn As String)
    Public Delegate Sub Delegado_EscribirLogBT_Panel(ByVal TextoIn As String)
    Public Delegate Sub Delegado_EscribirReintentos(ByVal TextoIn As String)
    Public Delegate Sub Delegado_InicializarBotonBT()

    ''' <summary>
    ''' Explicit values tie each option to a fixed Integer from 0 to 7, so casts between number and
    ''' option survive reordering the members.
    ''' </summary>
    Public Enum Opciones_Controles As Integer
        Informacion = 0
        Comunicacion = 1
        Test = 2
        Ritmos = 3
        Telemandos = 4
        Configuracion = 5
        Fotocelula = 6
        GPS = 7
    End Enum

    ''' <summary>
    ''' Any exception is swallowed, leaving the icon and panel in whatever state they reached.
    ''' </summary>
    Private Sub ChkMainBluetooth_CheckedChanged(sender As Object, e As EventArgs) Handles chkMainBluetooth.CheckedChanged
        Try
            If chkMainBluetooth.Checked Then
                chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOn
                pnlBT.Visible = True
                pnlBT.BorderStyle = BorderStyle.FixedSingle
            Else
                chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOff
                'reseteando el Flag de configuracion BT, ya que se ha desconectado el dispositivo
                mvarConectadoxBT = False
                pnlBT.Visible = False
                pnlBT.BorderStyle = BorderStyle.None
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Public Sub VisualizarControles_SegunFw()
        Try
            'Cargando Logs solo en caso de Satelital paa que no de estorbo
            f05Configuracion.btnMF09_InicializarLog.Visible = False
            f05Configuracion.btnMF09_LeerLog.Visible = False
            If mvarTipoBaliza = CTE_TIPO_BALIZA_MF07 Then
                ' AndAlso keeps CDbl from running on a non-numeric firmware string, which instead
                ' takes the Else branch. For example, "950" gives the numeric PIN rule, while
                ' "1200" or "A1" gives the six-character rule.
                If IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) < 1000 Then
                    f05Comunicacion.cmbComPotenciaBluetooth.Visible = False
                    f05Comunicacion.Label41.Visible = False
                    ' Accepts decimal numbers up to 65535, and MaxLength 5 matches its widest
                    ' value.
                    mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$"
                    f05Comunicacion.txtComBluetoothPass.MaxLength = 5
                Else
                    f05Comunicacion.cmbComPotenciaBluetooth.Visible = True
                    f05Comunicacion.Label41.Visible = True
                    ' Exactly six letters or digits, matching MaxLength 6.
                    mvarCadenaValidacionBt = "^[a-zA-Z0-9]{" & 6 & "}$"
                    f05Comunicacion.txtComBluetoothPass.MaxLength = 6
                End If

                f05Ritmos.btnRitmosEscribirRitimosEnDispositivo.Visible = False
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF08 Then
                If IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) < 1000 Then
                    f05Comunicacion.cmbComPotenciaBluetooth.Visible = False
                    f05Comunicacion.Label41.Visible = False
                    mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$"
                    f05Comunicacion.txtComBluetoothPass.MaxLength = 5
                Else
                    f05Comunicacion.cmbComPotenciaBluetooth.Visible = True
                    f05Comunicacion.Label41.Visible = True
                    mvarCadenaValidacionBt = "^[a-zA-Z0-9]{" & 6 & "}$"
                    f05Comunicacion.txtComBluetoothPass.MaxLength = 6
                End If
                f05Ritmos.btnRitmosEscribirRitimosEnDispositivo.Visible = False
            ElseIf mvarTipoBaliza = CTE_TIPO_BALIZA_MF09 Then
                ' Here the numeric PIN rule applies only when the firmware parses below 0, so
                ' firmware "0" or any non-numeric value takes the six-character rule.
                If IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) < 0 Then
                    f05Comunicacion.cmbComPotenciaBluetooth.Visible = False
                    f05Comunicacion.Label41.Visible = False
                    mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$"
                    f05Comunicacion.txtComBluetoothPass.MaxLength = 5
                Else
                    f05Comunicacion.cmbComPotenciaBluetooth.Visible = True
                    f05Comunicacion.Label41.Visible = True
                    mvarCadenaValidacionBt = "^[a-zA-Z0-9]{" & 6 & "}$"
                    f05Comunicacion.txtComBluetoothPass.MaxLength = 6
                End If
                'Cargando Ritmos a la BALIZA SOLO EN CASO DE LA BALIZA SATELITAL
                f05Ritmos.btnRitmosEscribirRitimosEnDispositivo.Visible = True
                ' The same test decides the log buttons; for example, firmware "5" shows both.
                If IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) < 0 Then
                    'Cargando Logs solo en caso de Satelital paa que no de estorbo
                    f05Configuracion.btnMF09_InicializarLog.Visible = False
                    f05Configuracion.btnMF09_LeerLog.Visible = False
                Else
                    'Cargando Logs solo en caso de Satelital paa que no de estorbo
                    f05Configuracion.btnMF09_InicializarLog.Visible = True
                    f05Configuracion.btnMF09_LeerLog.Visible = True
                End If
            End If
        Catch ex As Exception
            ' Errors are reported to the user rather than rethrown, and controls set before the
            ' failure keep their new state.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

End Class
