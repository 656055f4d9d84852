' Sets up the communication settings form: it fills the translated group titles and the Bluetooth
' power list, then watches for edits and validates the Bluetooth password. Password checks depend
' on the shared pattern mvarCadenaValidacionBt. When it is the numeric 0–65535 pattern, keys are
' limited to digits and backspace, and invalid text is replaced with 65535. Otherwise only a
' non-matching six-character entry raises a warning. The handlers do nothing until the global form
' references they test are assigned.
Option Strict Off
Option Explicit On
Imports System.Text.RegularExpressions
Public Class frm05Comunicacion

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        'Para que no cause flicker
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Public mvarFormularioModificado As Boolean = False

    ''' <summary>
    ''' Texts are loaded first, then KeyPreview lets the form see key events before its controls,
    ''' then change detection is attached across the form; any failure is only written to the
    ''' console.
    ''' </summary>
    Public Sub Inicializar_Formulario()
        Try
            Inicializar_Textos_Formulario()

            Me.KeyPreview = True

            'Detectar cambios
            DetectarCambioDeContenido(Me)

        Catch ex As Exception
            Console.WriteLine("IniForm_Comunicacion: " & ex.Message)
        End Try
    End Sub

    Public Sub Inicializar_Textos_Formulario()
        ' A failing step, such as a missing translation, is skipped and the remaining steps still
        ' run.
        On Error Resume Next
        Dim lstPotencia As New List(Of String)
        lstPotencia.Add(mvarCadenaTraduccion(1039))
        lstPotencia.Add(mvarCadenaTraduccion(1040))
        lstPotencia.Add(mvarCadenaTraduccion(1041))
        lstPotencia.Add(mvarCadenaTraduccion(1042))
        lstPotencia.Add(mvarCadenaTraduccion(1043))

        cmbComPotenciaBluetooth.DropDownListView.ItemHeight = 23
        cmbComPotenciaBluetooth.DataSource = lstPotencia
        ' Going through -1 makes the move to index 0 a real selection change, even if 0 was
        ' already selected.
        cmbComPotenciaBluetooth.SelectedIndex = -1
        cmbComPotenciaBluetooth.SelectedIndex = 0

        AddTitleGbox(gboxComunicacion, mvarCadenaTraduccion(263), 200)
        AddTitleGbox(gboxComBluetooth, mvarCadenaTraduccion(261), 200)
        AddTitleGbox(gboxInfrarojo, mvarCadenaTraduccion(262), 200)
    End Sub

    Private Sub ChkComBluetoothActivo_CheckedChanged(sender As Object, e As EventArgs) Handles chkComBluetoothActivo.CheckedChanged
        Try
            ' Both global form references must exist, so events raised before they are assigned do
            ' nothing.
            If IsNothing(f05Informacion) Then Exit Sub
            If IsNothing(f05Comunicacion) Then Exit Sub
            Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.BLUETOOTH)
            ' Any change to the Bluetooth setting turns the verify button red.
            f05Ritmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO)
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both the Bluetooth and IrDA password boxes; e.Handled = True discards the
    ''' key.
    ''' </summary>
    Private Sub txtComBluetoothPass_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtComBluetoothPass.KeyPress, txtComIrdaPass.KeyPress
        Try
            If IsNothing(f05Comunicacion) Then Exit Sub

            If mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$" Then
                ' For example, typing "a" is rejected with a message, while "7" or backspace is
                ' accepted.
                If Not IsNumeric(e.KeyChar) And e.KeyChar <> vbBack Then
                    e.Handled = True
                    MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.TEXTO_CONTRASEÑA_BLUETOOTH_REQUERIDO), MsgBoxStyle.Information)
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub txtComBluetoothPass_TextChanged(sender As Object, e As EventArgs) Handles txtComBluetoothPass.TextChanged
        Try
            If IsNothing(f05Comunicacion) Then Exit Sub
            If mvarModoLecturaBaliza Then Exit Sub
            If sender.name = txtComBluetoothPass.Name Then
                Dim cadenavalida As String = mvarCadenaValidacionBt
                Dim cadenaentrada As String = sender.Text
                ' Empty text is skipped, so clearing the box never triggers a warning.
                If cadenaentrada <> "" Then
                    If Not Regex.IsMatch(cadenaentrada, cadenavalida) Then
                        If cadenavalida = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$" Then
                            MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.TEXTO_CONTRASEÑA_BLUETOOTH_REQUERIDO), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "Bluetooth")
                            ' For example, "70000" fails the 0–65535 pattern and is replaced with
                            ' 65535.
                            sender.text = 65535
                        Else
                            ' Under a non-numeric pattern, the warning fires only at exactly six
                            ' characters; failing entries of other lengths stay as typed.
                            If cadenaentrada.Length = 6 Then
                                MsgBoxOni(mvarCadenaTraduccion(CTE_CADENA.TEXTO_CONTRASEÑA_BLUETOOTH_REQUERIDO_NEW), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "Bluetooth")
                                sender.text = txtComBluetoothPass.Text.Substring(0, Math.Min(txtComBluetoothPass.Text.Length, 6))
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the upper bound is checked, so 65535 gives True, 65536 gives False, and negative values
    ''' also give True.
    ''' </summary>
    Private Function VerificarPassBluetooth(valueIn As Integer) As Boolean
        Dim result As Boolean
        Try
            If IsNumeric(valueIn) Then
                If valueIn <= 65535 Then
                    result = True
                    Return result
                Else
                    result = False
                End If

            Else
                result = False
            End If
        Catch ex As Exception
            result = False
        End Try

        Return result

    End Function

End Class
