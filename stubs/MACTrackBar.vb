' Small working replacement for XComponent.SliderBar.MACTrackBar, a third-party slider control that
' is not served: only the members the designers set, a drawn track and tracker, and a Value that
' the mouse moves and that raises ValueChanged.
Namespace XComponent.SliderBar
    Public Enum MACBorderStyle
        None
        Solid
    End Enum

    Public Class MACTrackBar
        Inherits Control

        Public Event ValueChanged(ByVal sender As Object, ByVal value As Decimal)

        Private _value As Integer
        Public Property Minimum As Integer = 0
        Public Property Maximum As Integer = 10
        Public Property Orientation As Orientation = Orientation.Horizontal
        Public Property BorderColor As Color
        Public Property BorderStyle As MACBorderStyle
        Public Property IndentHeight As Integer
        Public Property TextTickStyle As TickStyle
        Public Property TickStyle As TickStyle
        Public Property TickColor As Color
        Public Property TickFrequency As Integer = 1
        Public Property TickHeight As Integer
        Public Property TrackerColor As Color = Color.Gray
        Public Property TrackerSize As Size = New Size(10, 10)
        Public Property TrackLineColor As Color = Color.Black
        Public Property TrackLineHeight As Integer = 1

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(ByVal newValue As Integer)
                newValue = Math.Max(Minimum, Math.Min(Maximum, newValue))
                If newValue = _value Then Return
                _value = newValue
                Invalidate()
                RaiseEvent ValueChanged(Me, newValue)
            End Set
        End Property

        ' Length of the track in pixels and the tracker's offset along it for the current value.
        Private ReadOnly Property TrackLength As Integer
            Get
                Return Math.Max(1, If(Orientation = Orientation.Horizontal, Width - TrackerSize.Width, Height - TrackerSize.Height))
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim span As Integer = Math.Max(1, Maximum - Minimum)
            Dim offset As Integer = CInt((_value - Minimum) * TrackLength / span)
            Using line As New Pen(TrackLineColor, Math.Max(1, TrackLineHeight)), tracker As New SolidBrush(TrackerColor), border As New Pen(BorderColor)
                If BorderStyle = MACBorderStyle.Solid Then e.Graphics.DrawRectangle(border, 0, 0, Width - 1, Height - 1)
                If Orientation = Orientation.Horizontal Then
                    e.Graphics.DrawLine(line, TrackerSize.Width \ 2, Height \ 2, Width - TrackerSize.Width \ 2, Height \ 2)
                    e.Graphics.FillRectangle(tracker, offset, (Height - TrackerSize.Height) \ 2, TrackerSize.Width, TrackerSize.Height)
                Else
                    ' A vertical slider has its minimum at the bottom.
                    e.Graphics.DrawLine(line, Width \ 2, TrackerSize.Height \ 2, Width \ 2, Height - TrackerSize.Height \ 2)
                    e.Graphics.FillRectangle(tracker, (Width - TrackerSize.Width) \ 2, TrackLength - offset, TrackerSize.Width, TrackerSize.Height)
                End If
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            MoveTo(e.Location)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button = MouseButtons.Left Then MoveTo(e.Location)
        End Sub

        Private Sub MoveTo(ByVal point As Point)
            Dim position As Integer = If(Orientation = Orientation.Horizontal, point.X - TrackerSize.Width \ 2, TrackLength - (point.Y - TrackerSize.Height \ 2))
            Value = Minimum + CInt(Math.Round(position * (Maximum - Minimum) / TrackLength))
        End Sub
    End Class
End Namespace
