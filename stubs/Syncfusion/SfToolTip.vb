' Stand-in for the Syncfusion WinForms SfToolTip with its ToolTipInfo and ToolTipItem: the items'
' texts are shown as a standard tooltip on the control, framed with the info's border colour.

Namespace Syncfusion.WinForms.Controls

    Public Class ToolTipItem
        Public Property Text As String = ""
    End Class

    Public Class ToolTipInfo
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderThickness As Integer = 1
        Public ReadOnly Property Items As New List(Of ToolTipItem)
    End Class

End Namespace

Namespace Syncfusion.Windows.Forms

    Public Class SfToolTip
        Inherits Component

        Private WithEvents mvarToolTip As New ToolTip()
        Private ReadOnly mvarInfos As New Dictionary(Of Control, Syncfusion.WinForms.Controls.ToolTipInfo)

        Public Sub New()
            mvarToolTip.OwnerDraw = True
            mvarToolTip.AutoPopDelay = 30000
            mvarToolTip.ShowAlways = True
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Only stored: this stub draws no shadow, whereas Syncfusion's SfToolTip shows one when
        ''' ShadowVisible is True.
        ''' </summary>
        Public Property ShadowVisible As Boolean = True

        Public Sub SetToolTipInfo(control As Control, info As Syncfusion.WinForms.Controls.ToolTipInfo)
            If control Is Nothing Then Return
            If info Is Nothing Then RemoveToolTip(control) : Return
            mvarInfos(control) = info
            mvarToolTip.SetToolTip(control, String.Join(vbCrLf, info.Items.Select(Function(i) i.Text)))
        End Sub

        Public Sub RemoveToolTip(control As Control)
            If control Is Nothing Then Return
            mvarInfos.Remove(control)
            mvarToolTip.SetToolTip(control, Nothing)
        End Sub

        Private Sub mvarToolTip_Draw(sender As Object, e As DrawToolTipEventArgs) Handles mvarToolTip.Draw
            e.DrawBackground()
            e.DrawText()
            Dim info As Syncfusion.WinForms.Controls.ToolTipInfo = Nothing
            If e.AssociatedControl IsNot Nothing AndAlso mvarInfos.TryGetValue(e.AssociatedControl, info) AndAlso Not info.BorderColor.IsEmpty Then
                Dim grosor As Integer = Math.Max(1, info.BorderThickness)
                Using p As New Pen(info.BorderColor, grosor)
                    p.Alignment = Drawing2D.PenAlignment.Inset
                    e.Graphics.DrawRectangle(p, New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
                End Using
            Else
                e.DrawBorder()
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then mvarToolTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
