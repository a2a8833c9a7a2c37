' Holds the section properties of a polygonal cross-section (area, centroid, second moments in
' three frames, principal angle) as grid-editable values, along with its vertex list, and draws
' the section onto a Graphics surface. The vertex list's AddingNew event is answered here with a
' new vertex. Draw reads the stored property values and never computes them from the vertices, so
' they must already agree with the vertices for the centroid and ellipse to fit the polygon.
Imports System.ComponentModel

Public Class Profilato
    Inherits SerializableData
    <Category("Generali"), _
    Description("Area della sezione - A [cmq]"), _
    [ReadOnly](False)> Public Property Area As Single
    <Category("Generali"), _
    Description("Ascissa del baricentro - xg [cm]"), _
    [ReadOnly](False)> Public Property xg As Single
    <Category("Generali"), _
    Description("Ordinata del baricentro - yg [cm]"), _
    [ReadOnly](False)> Public Property yg As Single
    <Category("Riferimento baricentrico"), _
    Description("Momento d'inerzia baricentrico parallelo a x - Ixg [cm4]"), _
    [ReadOnly](False)> Public Property Ixg As Single
    <Category("Riferimento baricentrico"), _
    Description("Momento d'inerzia baricentrico parallelo a y - Iyg [cm4]"), _
    [ReadOnly](False)> Public Property Iyg As Single
    <Category("Riferimento baricentrico"), _
    Description("Momento d'inerzia baricentrico centrifugo - Ixyg [cm4]"), _
    [ReadOnly](False)> Public Property Ixyg As Single
    <Category("Riferimento globale"), _
    Description("Momento d'inerzia rispetto all'asse x - Ix [cm4]"), _
    [ReadOnly](False)> Public Property Ix As Single
    <Category("Riferimento globale"), _
    Description("Momento d'inerzia rispetto all'asse x - Iy [cm4]"), _
    [ReadOnly](False)> Public Property Iy As Single
    <Category("Riferimento globale"), _
    Description("Momento d'inerzia centrifugo - Ixy [cm4]"), _
    [ReadOnly](False)> Public Property Ixy As Single
    <Category("Riferimento centrale"), _
    Description("Momento princilae d'inerzia ripetto all'asse ξ - Iξ [cm4]"), _
    [ReadOnly](False)> Public Property Iξ As Single
    <Category("Riferimento centrale"), _
    Description("Momento princilae d'inerzia ripetto all'asse η - Iη [cm4]"), _
    [ReadOnly](False)> Public Property Iη As Single
    <Category("Riferimento centrale"), _
    Description("Angolo di rotazione del sistema principale - θ [°]"), _
    [ReadOnly](False)> Public Property θ As Single

    ''' <summary>
    ''' WithEvents makes the Vertici setter move the AddingNew handler onto whatever list is
    ''' assigned.
    ''' </summary>
    Private WithEvents VerticiValue As Vertici

    Public Property Vertici As Vertici
        Get
            Return VerticiValue
        End Get
        Set(value As Vertici)
            VerticiValue = value
        End Set
    End Property

    Private Sub VerticiValue_AddingNew(sender As Object, e As System.ComponentModel.AddingNewEventArgs) Handles VerticiValue.AddingNew
        ' The new vertex gets Count + 1 as its first argument and zeros for the other two, so with
        ' three vertices it gets 4.
        e.NewObject = New Vertice(Me.Vertici.Count + 1, 0, 0)
    End Sub

    ''' <summary>
    ''' Draws in the caller's current transform; stroke widths and sizes are divided by the first
    ''' matrix element, the horizontal scale when there is no rotation, so they stay constant on
    ''' screen at any zoom.
    ''' </summary>
    Public Sub Draw(g As Graphics)
        Dim State As Drawing2D.GraphicsState = g.Save()
        Dim Shape As New Drawing2D.GraphicsPath
        Dim FrameAxisPen As Pen = Nothing
        Dim FillBrush As Drawing2D.HatchBrush = Nothing
        Dim LabelFont As Font = Nothing
        Dim LabelBrush As SolidBrush = Nothing
        Dim AxisPen As Pen = Nothing
        Dim EllipsePen As Pen = Nothing
        Try
            Dim RelevantPoints As New List(Of PointF)
            ' Exiting here still runs Finally, which restores the graphics state and disposes the
            ' path.
            If Vertici.Count = 0 Then Exit Sub
            For Each Vertice As Vertice In Vertici
                ' Y is negated because GDI+ y grows downward, so positive section y points up on
                ' screen.
                RelevantPoints.Add(New PointF(Vertice.X, -Vertice.Y))
            Next
            Shape.AddPolygon(RelevantPoints.ToArray)
            ' At scale 20 the width is 4 / 20 = 0.2 world units, about 4 pixels.
            FrameAxisPen = New Pen(Color.Black, 4 / g.Transform.Elements(0))
            g.DrawPath(FrameAxisPen, Shape)
            FillBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Red, Color.Gainsboro)
            g.FillPath(FillBrush, Shape)


            Dim xBar As Single = xg
            Dim yBar As Single = yg
            Dim ΘP As Single = θ
            ' The semi-axes are the radii of gyration, so Iη = 400 and Area = 16 give aP = 5; with
            ' Area zero the quotient becomes infinite or NaN instead of raising.
            Dim aP As Single = CSng(Math.Sqrt(Iη / Area))
            Dim bP As Single = CSng(Math.Sqrt(Iξ / Area))
            Dim CoeffRidI As Single = g.Transform.Elements(0)
            ' An 8-pixel dot centred on the centroid, which is also flipped in y.
            g.FillEllipse(Brushes.Blue, xBar - 4 / CoeffRidI, -yBar - 4 / CoeffRidI, 8 / CoeffRidI, 8 / CoeffRidI)
            LabelFont = New Font("Arial", 9 / CoeffRidI, FontStyle.Regular)
            LabelBrush = New SolidBrush(Color.Blue)
            g.DrawString("G", LabelFont, LabelBrush, xBar + 2 / CoeffRidI, -yBar + 2 / CoeffRidI)
            AxisPen = New Pen(Color.Black, 0.01F)
            EllipsePen = New Pen(Color.Red, 0.01F)
            AxisPen.DashPattern = {25 / CoeffRidI, 8 / CoeffRidI,
                                   8 / CoeffRidI, 8 / CoeffRidI,
                                  25 / CoeffRidI}
            ' The origin moves to the centroid and then turns by -θ, so the axes and ellipse lie
            ' along the principal directions; the sign undoes the y flip.
            g.TranslateTransform(xBar, -yBar)
            g.RotateTransform(-ΘP)
            g.DrawLine(AxisPen, -aP, 0, aP, 0)
            g.DrawLine(AxisPen, 0, -bP, 0, bP)
            g.DrawEllipse(EllipsePen, -aP, -bP, 2 * aP, 2 * bP)
            g.RotateTransform(ΘP)
            g.TranslateTransform(-xBar, yBar)
        Catch ex As Exception
            System.Diagnostics.Trace.TraceError(ex.ToString())
        Finally
            ' The null checks cover objects not yet created when an exception or the early exit
            ' occurred.
            g.Restore(State)
            Shape.Dispose()
            If FrameAxisPen IsNot Nothing Then FrameAxisPen.Dispose()
            If FillBrush IsNot Nothing Then FillBrush.Dispose()
            If LabelFont IsNot Nothing Then LabelFont.Dispose()
            If LabelBrush IsNot Nothing Then LabelBrush.Dispose()
            If AxisPen IsNot Nothing Then AxisPen.Dispose()
            If EllipsePen IsNot Nothing Then EllipsePen.Dispose()
        End Try
    End Sub

    Public Sub New()
        Initialize()
    End Sub

    ''' <summary>
    ''' Creating the list here gives Draw and the AddingNew handler a list from construction onward.
    ''' </summary>
    Private Sub Initialize()
        VerticiValue = New Vertici
    End Sub
End Class
