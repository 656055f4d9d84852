' Stand-in for the Syncfusion Windows Forms ProgressBarAdv: a control that draws a bar filled in
' proportion to Value between Minimum and Maximum, with an optional percentage text. Value keeps
' what it is given, also past Maximum; the bar is then drawn full.
Namespace Syncfusion.Windows.Forms.Tools

    Public Enum ProgressBarStyles
        Constant
        Gradient
        Metro
        Office2016Colorful
        Waiting
        ClassicWaiting
    End Enum

    Public Enum ProgressBarBackgroundStyles
        WindowsClassic
        Office2016Colorful
    End Enum

    Public Enum ProgressBarTextStyles
        Percentage
        Value
        Custom
    End Enum

    Public Enum TextAlignment
        NorthWest
        North
        NorthEast
        West
        Center
        East
    End Enum

    Public Class ProgressBarAdv
        Inherits Control
        Implements ISupportInitialize

        Private mvarValue As Integer
        Private mvarMinimum As Integer
        Private mvarMaximum As Integer = 100
        Private mvarFontColor As Color = SystemColors.ControlText
        Private mvarBorderStyle As BorderStyle = BorderStyle.FixedSingle

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            ForeColor = SystemColors.Highlight
        End Sub

        Public Property Value As Integer
            Get
                Return mvarValue
            End Get
            Set(value As Integer)
                mvarValue = value
                Invalidate()
            End Set
        End Property

        Public Property Minimum As Integer
            Get
                Return mvarMinimum
            End Get
            Set(value As Integer)
                mvarMinimum = value
                Invalidate()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return mvarMaximum
            End Get
            Set(value As Integer)
                mvarMaximum = value
                Invalidate()
            End Set
        End Property

        Public Property FontColor As Color
            Get
                Return mvarFontColor
            End Get
            Set(value As Color)
                mvarFontColor = value
                Invalidate()
            End Set
        End Property

        Public Property BorderStyle As BorderStyle
            Get
                Return mvarBorderStyle
            End Get
            Set(value As BorderStyle)
                mvarBorderStyle = value
                Invalidate()
            End Set
        End Property

        Public Property TextVisible As Boolean = True
        Public Property TextStyle As ProgressBarTextStyles = ProgressBarTextStyles.Percentage
        Public Property CustomText As String
        Public Property TextAlignment As TextAlignment = TextAlignment.Center
        Public Property TextShadow As Boolean
        Public Property ProgressStyle As ProgressBarStyles = ProgressBarStyles.Constant
        Public Property ProgressFallbackStyle As ProgressBarStyles = ProgressBarStyles.Constant
        Public Property BackgroundStyle As ProgressBarBackgroundStyles = ProgressBarBackgroundStyles.WindowsClassic
        Public Property BackMultipleColors As Color()
        Public Property MultipleColors As Color()
        Public Property BackSegments As Boolean
        Public Property SegmentWidth As Integer
        Public Property Border3DStyle As Border3DStyle = Border3DStyle.Flat
        Public Property CustomWaitingRender As Boolean
        Public Property ForegroundImage As Image
        Public Property ThemeName As String = ""
        Public Property WaitingGradientInterval As Integer
        Public Property WaitingGradientWidth As Integer

        ''' <summary>The filled part, from 0 to 1.</summary>
        Private ReadOnly Property Fraccion As Double
            Get
                If mvarMaximum <= mvarMinimum Then Return 0
                Return Math.Max(0.0, Math.Min(1.0, (mvarValue - mvarMinimum) / CDbl(mvarMaximum - mvarMinimum)))
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            Dim lleno As New Rectangle(0, 0, CInt(Width * Fraccion), Height)
            Using b As New SolidBrush(ForeColor)
                e.Graphics.FillRectangle(b, lleno)
            End Using
            If TextVisible Then
                Dim texto As String
                Select Case TextStyle
                    Case ProgressBarTextStyles.Value : texto = mvarValue.ToString()
                    Case ProgressBarTextStyles.Custom : texto = If(CustomText, "")
                    Case Else : texto = CInt(Fraccion * 100).ToString() & "%"
                End Select
                Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter
                Select Case TextAlignment
                    Case TextAlignment.North, TextAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                    Case TextAlignment.NorthEast, TextAlignment.East : flags = flags Or TextFormatFlags.Right
                End Select
                TextRenderer.DrawText(e.Graphics, texto, Font, ClientRectangle, mvarFontColor, flags)
            End If
            If mvarBorderStyle <> BorderStyle.None Then
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
