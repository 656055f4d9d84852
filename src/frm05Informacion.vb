' Shows device information: on load it sets the translated group title, greys every status icon
' and clears the version labels. Those three labels and the LED hardware label share one
' TextChanged handler, which merges them into the single lblInfoVersion line and hides the source
' labels. Clearing the labels during initialization therefore also empties the merged line. The
' name box strips a fixed set of characters as they are typed and marks the form as modified.
Option Explicit On

Public Class frm05Informacion

    ''' <summary>
    ''' Set to True on every change of the name box, including the changes the handler makes itself
    ''' when it removes characters.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is the Win32 WS_EX_COMPOSITED extended style, which paints the window and
            ' its child controls double-buffered to reduce flicker.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Private Sub Frm05Informacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Inicializar_Formulario()
    End Sub

    Public Sub Inicializar_Formulario()
        Try
            Call Inicializar_Textos_Formulario()

            picInfoGps.Image = My.Resources.iGPS_Gris
            picInfoBluetooth.Image = My.Resources.iBT_Gris
            picInfoIrda.Image = My.Resources.iIR_Gris
            picInfoAis.Image = My.Resources.iAIS_Gris
            picInfoGSM.Image = My.Resources.iGSM_Gris
            picInfoRadio.Image = My.Resources.iUHF_Gris
            picInfoIridium.Image = My.Resources.iSAT_Gris
            picInfoConsola.Image = My.Resources.iPWR_Gris

            ' Each assignment raises the shared TextChanged handler; with all three labels empty,
            ' lblInfoVersion becomes an empty string.
            lblInfoVersionHardware.Text = ""
            lblInfoVersionFirmware.Text = ""
            lblInfoNsDestellador.Text = ""

            Call DetectarCambioDeContenido(Me)

        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

    Public Sub Inicializar_Textos_Formulario()
        ' Errors from the translation lookup or the title call are ignored, so
        ' Inicializar_Formulario goes on to reset the icons and labels.
        On Error Resume Next
        Call AddTitleGbox(gboxDestellador, mvarCadenaTraduccion(305), 250)                   ' INFORMACION BALIZA
    End Sub

    Private Sub LblInfoVersionFirmware_TextChanged(sender As Object, e As EventArgs) Handles lblInfoVersionFirmware.TextChanged, lblInfoVersionHardware.TextChanged, lblInfoNsDestellador.TextChanged, lblInfoVersionHwLeds.TextChanged
        Try
            ' Does nothing while the f05Informacion reference is Nothing.
            If IsNothing(f05Informacion) Then Exit Sub
            Dim txtAux As String = ""

            ' The LED version is appended whenever the hardware version is present, even if it is
            ' empty. For example, hardware "2", LEDs "B", firmware "" and serial "123" give
            ' "<306>: 2-B     <308>: 123  ", where the firmware section is skipped.
            If Not lblInfoVersionHardware.Text = "" Then txtAux = txtAux & mvarCadenaTraduccion(306) & ": " & lblInfoVersionHardware.Text & "-" & lblInfoVersionHwLeds.Text & "     " '  ""V.hw:" 
            If Not lblInfoVersionFirmware.Text = "" Then txtAux = txtAux & mvarCadenaTraduccion(307) & ": " & lblInfoVersionFirmware.Text & "     " '  "V.fw:" 
            If Not lblInfoNsDestellador.Text = "" Then txtAux = txtAux & mvarCadenaTraduccion(308) & ": " & lblInfoNsDestellador.Text & "  " '  "S/N :" 

            lblInfoVersion.Text = txtAux
            ' The source labels are hidden on every change, so only the merged line is ever seen.
            lblInfoNsDestellador.Visible = False
            lblInfoVersionFirmware.Visible = False
            lblInfoVersionHardware.Visible = False
            lblInfoVersionHwLeds.Visible = False
        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

    Private Sub TxtInfoNombre_TextChanged(sender As Object, e As EventArgs) Handles txtInfoNombre.TextChanged
        Try
            ' Para evitar caracteres no válidos para imprimir
            If InStr(txtInfoNombre.Text, ":") > 0 Then
                ' Moves the caret back one place to cover the removed character. Typing ":" at the
                ' end of "AB" leaves the caret at 3; after the removal the text is "AB" with the
                ' caret at 2. Math.Max keeps the caret at 0 at the start of the box. Setting Text
                ' raises this handler again, and that second pass finds nothing to remove.
                Dim selectionStart As Integer = txtInfoNombre.SelectionStart - 1
                txtInfoNombre.Text = txtInfoNombre.Text.Replace(":", "")
                txtInfoNombre.SelectionStart = Math.Max(selectionStart, 0)
                txtInfoNombre.SelectionLength = 0
            End If
            ' Each following block repeats the same remove-and-restore-caret step for another
            ' character.
            If InStr(txtInfoNombre.Text, "×") > 0 Then
                Dim selectionStart As Integer = txtInfoNombre.SelectionStart - 1
                txtInfoNombre.Text = txtInfoNombre.Text.Replace("×", "")
                txtInfoNombre.SelectionStart = Math.Max(selectionStart, 0)
                txtInfoNombre.SelectionLength = 0
            End If
            If InStr(txtInfoNombre.Text, "÷") > 0 Then
                Dim selectionStart As Integer = txtInfoNombre.SelectionStart - 1
                txtInfoNombre.Text = txtInfoNombre.Text.Replace("÷", "")
                txtInfoNombre.SelectionStart = Math.Max(selectionStart, 0)
                txtInfoNombre.SelectionLength = 0
            End If
            If InStr(txtInfoNombre.Text, "€") > 0 Then
                Dim selectionStart As Integer = txtInfoNombre.SelectionStart - 1
                txtInfoNombre.Text = txtInfoNombre.Text.Replace("€", "")
                txtInfoNombre.SelectionStart = Math.Max(selectionStart, 0)
                txtInfoNombre.SelectionLength = 0
            End If
            If InStr(txtInfoNombre.Text, "£") > 0 Then
                Dim selectionStart As Integer = txtInfoNombre.SelectionStart - 1
                txtInfoNombre.Text = txtInfoNombre.Text.Replace("£", "")
                txtInfoNombre.SelectionStart = Math.Max(selectionStart, 0)
                txtInfoNombre.SelectionLength = 0
            End If
            If InStr(txtInfoNombre.Text, "¿") > 0 Then
                Dim selectionStart As Integer = txtInfoNombre.SelectionStart - 1
                txtInfoNombre.Text = txtInfoNombre.Text.Replace("¿", "")
                txtInfoNombre.SelectionStart = Math.Max(selectionStart, 0)
                txtInfoNombre.SelectionLength = 0
            End If
            If InStr(txtInfoNombre.Text, "¡") > 0 Then
                Dim selectionStart As Integer = txtInfoNombre.SelectionStart - 1
                txtInfoNombre.Text = txtInfoNombre.Text.Replace("¡", "")
                txtInfoNombre.SelectionStart = Math.Max(selectionStart, 0)
                txtInfoNombre.SelectionLength = 0
            End If
            ' Fin. Para evitar caracteres no válidos para imprimir
            mvarFormularioModificado = True
        Catch ex As Exception
            ' Any exception is shown in a critical message box instead of propagating out of the
            ' event.
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

End Class
