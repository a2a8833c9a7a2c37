' Stand-in for the CircularProgress SpinningProgress control, which no package registry serves.
' A ring of segments: the active one and the TransistionSegment segments behind it are drawn in
' their colours, the rest in InactiveSegmentColour, and a timer turns the ring.
Namespace CircularProgress.SpinningProgress
    Public Class SpinningProgress
        Inherits Control

        Private Const Segmenti As Integer = 12
        Private WithEvents Timer1 As New Timer With {.Interval = 100}
        Private _attivo As Integer

        Public Property ActiveSegmentColour As Color = Color.Blue
        Public Property InactiveSegmentColour As Color = Color.Gray
        Public Property TransistionSegmentColour As Color = Color.LightBlue
        Public Property TransistionSegment As Integer = 1

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
            Timer1.Start()
        End Sub

        Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
            _attivo = (_attivo + 1) Mod Segmenti
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim r As Single = Math.Min(Width, Height) / 2.0F
            Dim c As New PointF(Width / 2.0F, Height / 2.0F)
            For i As Integer = 0 To Segmenti - 1
                Dim distanza As Integer = (_attivo - i + Segmenti) Mod Segmenti
                Dim colore As Color = InactiveSegmentColour
                If distanza = 0 Then
                    colore = ActiveSegmentColour
                ElseIf distanza <= TransistionSegment Then
                    colore = TransistionSegmentColour
                End If
                Dim a As Double = i * 2 * Math.PI / Segmenti
                Using penna As New Pen(colore, Math.Max(1.0F, r / 5))
                    e.Graphics.DrawLine(penna, CSng(c.X + r * 0.5 * Math.Cos(a)), CSng(c.Y + r * 0.5 * Math.Sin(a)), _
                                        CSng(c.X + r * 0.9 * Math.Cos(a)), CSng(c.Y + r * 0.9 * Math.Sin(a)))
                End Using
            Next
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Timer1.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
