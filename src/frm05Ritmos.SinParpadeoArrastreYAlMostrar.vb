' Adjusts how the rhythms form is created, lets two title labels drag their panels, and checks the
' rhythm tables once the form is shown. Each drag handler sends a message to its own panel's
' handle, and the Shown handler warns when the version combo has no data.
Imports FontAwesome.Sharp
Imports Syncfusion.WinForms.Controls

Partial Public Class frm05Ritmos
    Inherits System.Windows.Forms.Form

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get

            ' Starts from the base parameters so the existing styles are kept and only the extra
            ' bit is ORed in.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp

        End Get
    End Property

    Private Sub lblTituloPanel_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTituloPanel.MouseDown
        ' Capture is released before the message goes to the panel rather than to the form.
        ReleaseCapture()
        SendMessage(pnlPopUp.Handle, &H112, &HF012, 0)
    End Sub

    Private Sub lblTituloEdicionRitmos_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTituloEdicionRitmos.MouseDown
        ReleaseCapture()
        SendMessage(pnlRitmosEdicion.Handle, &H112, &HF012, 0)
    End Sub


    Public Sub frm05Ritmos_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Try
            frmMain.Refresh()

            ComprobarExistenciaTablasCalculosRitmos(True)

            ' A null data source and an empty one are handled alike, and the warning only appears
            ' while the main form's read button is enabled.
            If IsNothing(cmbRitmoVersionTabla.DataSource) OrElse cmbRitmoVersionTabla.DataSource.count = 0 Then
                If frmMain.btnLeerBaliza.Enabled Then
                    MsgBoxOni(mvarCadenaTraduccion(447), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            Else
                If IsNumeric(txtRitmosVersionTabla.Text) Then
                End If
            End If
        Catch ex As Exception
            ' Any failure in these checks is shown to the user instead of leaving the Shown event.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkOnly, "", Nothing)
        End Try

    End Sub

End Class
