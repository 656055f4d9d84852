' Shows messages through the custom frmMsgbox form instead of the built-in MsgBox, sizing the
' window to the measured text. MsgBoxOni takes its owner and title from frmMain when none is given
' and shows the form modally. It returns the shared mvarRespuestaMsgBoxOni, which it sets to No
' before each dialog, so the caller gets No unless something writes that field while the dialog is
' open.
Imports System.Drawing
Imports System.Windows.Forms

Module ModMsgBox


    Public mvarRespuestaMsgBoxOni As MsgBoxResult = MsgBoxResult.No

    ''' <summary>
    ''' Mensaje de texto
    ''' </summary>
    ''' <param name="Cuerpo">Mensaje a mostrar</param>
    ''' <param name="Icono">Msgboxstyle</param>
    ''' <param name="Btn">Msgboxstyle</param>
    ''' <param name="Titulo">Titulo a mostrar</param>
    ''' <param name="frmPropietario">FormPropietario que muestra el mensaje, se usa esta variable para cambiar el parámetro TopMost</param>
    ''' <returns>Respuesta del diálogo: no, yes, cancel,...</returns>
    Public Function MsgBoxOni(Cuerpo As String, Icono As MsgBoxStyle, Optional Btn As MsgBoxStyle = MsgBoxStyle.OkCancel, Optional Titulo As String = "", Optional ByVal frmPropietario As Form = Nothing) As MsgBoxResult
        Try
            Try
                If frmMain.Visible AndAlso IsNothing(frmPropietario) Then frmPropietario = frmMain
                If Titulo = "" Then
                    Titulo = frmMain.lblTitulo.Text
                End If
            Catch ex As Exception
                ' Any exception while reading frmMain replaces the title, even one passed in by
                ' the caller.
                Titulo = "Smartcom"
            End Try

            Dim MiSupermsg As New frmMsgbox
            MiSupermsg.mvarCuerpo = Cuerpo
            MiSupermsg.mvarIcono = Icono
            MiSupermsg.mvarBtn = Btn
            MiSupermsg.mvarTitulo = Titulo
            MiSupermsg.TopLevel = True

            If IsNothing(Cuerpo) Then
                Cuerpo = "Cadena no encontrada"
                MiSupermsg.mvarCuerpo = Cuerpo
            End If

            ' Very long text keeps its first 100 characters and its last 101, so a 50000-character
            ' message becomes 208 characters.
            If Cuerpo.Length >= 43679 Then
                Dim X1 As String = Mid(Cuerpo, 1, 100)
                Dim X2 As String = Mid(Cuerpo, Cuerpo.Length - 100, Cuerpo.Length)
                Cuerpo = X1 & " [...] " & X2
                MiSupermsg.mvarCuerpo = Cuerpo
            End If

            Dim textSize As Size = TextRenderer.MeasureText(Cuerpo, MiSupermsg.lblCuerpo.Font)
            Dim width As Integer = textSize.Width
            Dim height As Integer = textSize.Height

            Dim cont As Integer = 0
            ' Wide text is reshaped by halving the width and doubling the height while the halved
            ' width is more than 5.2 times the doubled height. For example, 2000 by 20 becomes 250
            ' by 160, giving a window of 335 by 260.
            If width > 900 Then
                Do While (width / 2) / (height * 2) > 1.3
                    width = CInt(width / 2)
                    height = height * 2
                    cont += 1
                Loop

                MiSupermsg.Width = width + 85
                MiSupermsg.Height = height + 100
            Else
                MiSupermsg.Width = CInt(textSize.Width / 3) + 85
            End If

            mvarRespuestaMsgBoxOni = MsgBoxResult.No

            If Not IsNothing(frmPropietario) AndAlso frmPropietario.Visible Then
                MiSupermsg.ShowDialog(frmPropietario)
            Else
                MiSupermsg.ShowDialog()
            End If

            MiSupermsg.Dispose()
            Return mvarRespuestaMsgBoxOni
        Catch ex As Exception
            MsgBox(ex.Message)
            ' 0 matches none of MsgBoxResult's named values.
            Return 0
        End Try
    End Function
End Module
