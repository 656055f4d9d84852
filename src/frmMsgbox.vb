Option Strict Off
Option Explicit On
''' <summary>
''' Cuadro de mensajes del programa. ModMsgBox.MsgBoxOni rellena los cuatro campos y le da el
''' tamaño según el texto; el botón pulsado queda en ModMsgBox.mvarRespuestaMsgBoxOni.
''' </summary>
Public Class frmMsgbox

    Public mvarCuerpo As String = ""
    Public mvarIcono As MsgBoxStyle
    Public mvarBtn As MsgBoxStyle = MsgBoxStyle.OkCancel
    Public mvarTitulo As String = ""

    Private Sub frmMsgbox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' MsgBoxOni sizes the form from the text before showing it; short texts stay readable.
        Me.Width = Math.Max(Me.Width, Me.MinimumSize.Width)
        Me.Height = Math.Max(Me.Height, Me.MinimumSize.Height)
        Me.Text = mvarTitulo
        lblCuerpo.Text = mvarCuerpo

        ' Icon bits of MsgBoxStyle (16 Critical, 32 Question, 48 Exclamation, 64 Information).
        Select Case mvarIcono And &H70
            Case MsgBoxStyle.Critical : picIcono.Image = SystemIcons.Error.ToBitmap()
            Case MsgBoxStyle.Question : picIcono.Image = SystemIcons.Question.ToBitmap()
            Case MsgBoxStyle.Exclamation : picIcono.Image = SystemIcons.Exclamation.ToBitmap()
            Case MsgBoxStyle.Information : picIcono.Image = SystemIcons.Information.ToBitmap()
        End Select

        ' YesNo: SI / NO. OkOnly: OK. OkCancel (the default of MsgBoxOni): ACEPTAR, and no
        ' caller looks for Cancel.
        Select Case mvarBtn And &HF
            Case MsgBoxStyle.YesNo
                btnAceptar.Visible = False
                btnSi.Text = mvarMsgBoxButton_SI
                btnNo.Text = mvarMsgBoxButton_NO
                Me.AcceptButton = btnSi
                Me.CancelButton = btnNo
            Case MsgBoxStyle.OkOnly
                btnSi.Visible = False
                btnNo.Visible = False
                btnAceptar.Text = mvarMsgBoxButton_OK
                Me.AcceptButton = btnAceptar
            Case Else
                btnSi.Visible = False
                btnNo.Visible = False
                btnAceptar.Text = mvarMsgBoxButton_ACEPTAR
                Me.AcceptButton = btnAceptar
        End Select
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ModMsgBox.mvarRespuestaMsgBoxOni = MsgBoxResult.Ok
        Me.Close()
    End Sub

    Private Sub btnSi_Click(sender As Object, e As EventArgs) Handles btnSi.Click
        ModMsgBox.mvarRespuestaMsgBoxOni = MsgBoxResult.Yes
        Me.Close()
    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        ModMsgBox.mvarRespuestaMsgBoxOni = MsgBoxResult.No
        Me.Close()
    End Sub
End Class
