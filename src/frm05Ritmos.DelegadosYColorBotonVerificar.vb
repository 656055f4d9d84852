' Paints the verify button of the rhythms form green or red as a blinking signal, and declares
' three delegate types with the parameter lists shown.
Partial Public Class frm05Ritmos
    Inherits System.Windows.Forms.Form

    Public Delegate Sub Delegate_Escritura_Ritmos_EnDispositivo(VersionIn As String)
    Public Delegate Sub Delegate_LecturaRitmosDesdeDispositivo(EsRitmoPersonal As Boolean)
    Public Delegate Sub Delegate_RellenarGridRitmos_ConFormateo(Version As String, RutaIn As String)

    Public Sub Color_Boton_btnVerificar(ColorIn As Integer) 'Actua o apaga el botón en el color del parpadeo ****** ESPERAR ******
        Try
            ' A hidden button is left as it is, so its colours are not changed while it is
            ' invisible.
            If Me.btnRitmosVerificar.Visible = False Then
                Exit Sub
            End If
            ' Any ColorIn other than the green or red constant leaves the button's colours
            ' unchanged.
            If ColorIn = CTE_COLOR_VERDE Then
                btnRitmosVerificar.Style.BackColor = Color.Green
                btnRitmosVerificar.BackColor = Color.Green
                btnRitmosVerificar.Style.Border.Color = Color.Green
                ' Refresh repaints the button at once instead of waiting for the message loop, and
                ' it is repeated after the Mi_Sleep(5) pause.
                Me.btnRitmosVerificar.Refresh()
                Mi_Sleep(5)
                Me.btnRitmosVerificar.Refresh()
            ElseIf ColorIn = CTE_COLOR_ROJO Then
                btnRitmosVerificar.Style.BackColor = Color.Red
                btnRitmosVerificar.BackColor = Color.Red
                btnRitmosVerificar.Style.Border.Color = Color.Red
                Me.btnRitmosVerificar.Refresh()
                Mi_Sleep(5)
                Me.btnRitmosVerificar.Refresh()

            End If

        Catch ex As Exception
            ' Errors go to MsgBoxOni instead of reaching the caller.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

        End Try
    End Sub

End Class
