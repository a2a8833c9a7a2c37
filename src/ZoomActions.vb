''' <summary>
''' Drives interactive pan and zoom on a control by changing, in place, the Matrix passed to the
''' constructor, then invalidating the control so it repaints. Each public command first calls
''' Cancel, which detaches the mouse, key and paint handlers the previous mode hooked. Some commands
''' then change the matrix at once (ZoomAll, ZoomPlus, ZoomLess, ResumeLastZoom). Others hook
''' handlers that follow the mouse gesture step by step and unhook themselves. _Action records the
''' current mode so Cancel knows what to remove, and Escape on the control calls Cancel. Each pan
''' drag, window zoom, ZoomAll, ZoomPlus and ZoomLess first pushes the matrix onto _Transforms, and
''' ResumeLastZoom pops the newest entry to go back one step.
''' </summary>
Public Class ZoomActions
    Implements IDisposable

    ''' <summary>
    ''' ZoomAll divides its fitted scale by this value, so 1 fits the box exactly and 2 shows it at
    ''' half that size; it must be nonzero before ZoomAll is called.
    ''' </summary>
    Public Fattore_di_zoom As Single
    Private Const _ZoomFactor As Single = 0.1F
    Public Enum enm_ZoomAction
        StandBy
        Pan
        ZoomWindow
        ResumeLastZoom
        ZoomAll
        ZoomPlus
        ZoomLess
    End Enum
    ''' <summary>
    ''' Mode whose handlers are currently attached; StandBy means none, and Cancel relies on it to
    ''' know what to detach.
    ''' </summary>
    Private _Action As enm_ZoomAction

    Private _DisposedValue As Boolean ' Per rilevare chiamate ridondanti

    Private _FirstPointPan As Point
    Private _FirstPointWindow As Point
    Private _Device As Control
    Private _LastPointWindow As Point
    ''' <summary>
    ''' The same Matrix object the caller holds, so every Scale, Translate and Reset here changes
    ''' the caller's drawing transform directly.
    ''' </summary>
    Private _Transform As Drawing2D.Matrix
    ''' <summary>
    ''' Undo stack, starting empty; each entry is a six-element copy of Matrix.Elements (m11, m12,
    ''' m21, m22, dx, dy), newest last.
    ''' </summary>
    Private _Transforms(-1)() As Single
    Public Sub New(ByRef Device As Control, ByRef Transform As Drawing2D.Matrix)
        _Device = Device
        _Transform = Transform
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Non modificare questo codice. Inserire il codice di pulitura in Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me._DisposedValue Then
            If disposing Then
                ' Cancel runs while _Device is still set, because it needs the control to detach
                ' handlers and reset the cursor.
                Cancel()
                _Device = Nothing
                _Transform = Nothing
                _Transforms = Nothing
            End If
        End If
        Me._DisposedValue = True
    End Sub

    Private Sub Cancel()
        ' Pan and Pan2 both set the Pan mode, so that case removes both the left-button and the
        ' right-button handler sets.
        If _Action <> enm_ZoomAction.StandBy Then
            Select Case _Action
                Case enm_ZoomAction.Pan
                    RemoveHandler _Device.MouseDown, AddressOf OnPanFirstPoint
                    RemoveHandler _Device.MouseMove, AddressOf OnPanMove
                    RemoveHandler _Device.MouseUp, AddressOf OnPanEndPoint
                    RemoveHandler _Device.MouseDown, AddressOf OnPanFirstPoint2
                    RemoveHandler _Device.MouseMove, AddressOf OnPanMove2
                    RemoveHandler _Device.MouseUp, AddressOf OnPanEndPoint2
                Case enm_ZoomAction.ZoomWindow
                    RemoveHandler _Device.MouseClick, AddressOf OnFirstPointZoomWindow
                    RemoveHandler _Device.MouseMove, AddressOf OnMoveZoomWindow
                    RemoveHandler _Device.Paint, AddressOf OnDevicePaint
                    RemoveHandler _Device.MouseClick, AddressOf OnLastPointZoomWindow
                    _Device.Invalidate()
            End Select
            RemoveHandler _Device.KeyDown, AddressOf OnDeviceKeyDown
            _Device.Cursor = Cursors.Default
            _Action = enm_ZoomAction.StandBy
        End If
    End Sub
    Private Sub OnDeviceKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Cancel()
    End Sub
    Private Sub SaveTrasform()
        ' Grows the outer array by one, then gives the new slot a fresh six-element row and copies
        ' the current elements into it.
        ReDim Preserve _Transforms(_Transforms.Length)
        ReDim Preserve _Transforms(_Transforms.Length - 1)(5)
        For indice As Integer = 0 To _Transform.Elements.Length - 1
            _Transforms(_Transforms.Length - 1)(indice) = _Transform.Elements(indice)
        Next
    End Sub
    Private Sub OnPanEndPoint(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            _FirstPointPan = e.Location
            RemoveHandler _Device.MouseMove, AddressOf OnPanMove
            RemoveHandler _Device.MouseUp, AddressOf OnPanEndPoint
            ' Re-arms the first-point handler, so the user can drag again and again until Escape
            ' or another command; each new press pushes one more undo entry.
            AddHandler _Device.MouseDown, AddressOf OnPanFirstPoint
        End If
    End Sub
    Private Sub OnPanFirstPoint(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            SaveTrasform()
            _FirstPointPan = e.Location
            RemoveHandler _Device.MouseDown, AddressOf OnPanFirstPoint
            AddHandler _Device.MouseMove, AddressOf OnPanMove
            AddHandler _Device.MouseUp, AddressOf OnPanEndPoint
        End If
    End Sub
    Private Sub OnPanMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Translate prepends by default, so its offset is in drawing units; dividing the pixel
            ' delta by the scale keeps the drawing under the cursor. For example, at scale 2, a 10
            ' px drag translates 5 units, which moves dx by 10 px.
            _Transform.Translate((e.X - _FirstPointPan.X) / _Transform.Elements(0), _
                                 (e.Y - _FirstPointPan.Y) / _Transform.Elements(3))
            _FirstPointPan = e.Location
            _Device.Invalidate()
        End If
    End Sub
    Public Sub Pan()
        Cancel()
        _Action = enm_ZoomAction.Pan
        AddHandler _Device.KeyDown, AddressOf OnDeviceKeyDown
        AddHandler _Device.MouseDown, AddressOf OnPanFirstPoint
        ' Left-button pan; Pan2 is the same gesture on the right button and leaves the cursor
        ' unchanged.
        _Device.Cursor = Cursors.NoMove2D
    End Sub
    Public Sub Annulla_zoom()
        Cancel()
        Exit Sub
    End Sub
    Private Sub OnPanEndPoint2(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            _FirstPointPan = e.Location
            RemoveHandler _Device.MouseMove, AddressOf OnPanMove2
            RemoveHandler _Device.MouseUp, AddressOf OnPanEndPoint2
            AddHandler _Device.MouseDown, AddressOf OnPanFirstPoint2
        End If
    End Sub
    Private Sub OnPanFirstPoint2(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SaveTrasform()
            _FirstPointPan = e.Location
            RemoveHandler _Device.MouseDown, AddressOf OnPanFirstPoint2
            AddHandler _Device.MouseMove, AddressOf OnPanMove2
            AddHandler _Device.MouseUp, AddressOf OnPanEndPoint2
        End If
    End Sub
    Private Sub OnPanMove2(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            _Transform.Translate((e.X - _FirstPointPan.X) / _Transform.Elements(0), _
                                 (e.Y - _FirstPointPan.Y) / _Transform.Elements(3))
            _FirstPointPan = e.Location
            _Device.Invalidate()
        End If

    End Sub
    Public Sub Pan2()
        Cancel()
        _Action = enm_ZoomAction.Pan
        AddHandler _Device.KeyDown, AddressOf OnDeviceKeyDown
        AddHandler _Device.MouseDown, AddressOf OnPanFirstPoint2
    End Sub
    Public Sub ResumeLastZoom()
        Cancel()
        _Action = enm_ZoomAction.ResumeLastZoom
        If _Transforms.Length > 0 Then
            _Transform.Reset()
            ' Rebuilds the matrix from the saved entry as a translation followed by a prepended
            ' scale, giving m11 and m22 from the entry and dx, dy unchanged. The entry's m12 and
            ' m21 are not used.
            _Transform.Translate(_Transforms(_Transforms.Length - 1)(4), _
                                 _Transforms(_Transforms.Length - 1)(5))
            _Transform.Scale(_Transforms(_Transforms.Length - 1)(0), _
                             _Transforms(_Transforms.Length - 1)(3))
            ' Drops the entry just restored; with one entry left, the new upper bound is -1 and
            ' the stack is empty again.
            ReDim Preserve _Transforms(_Transforms.Length - 2)
            _Device.Invalidate()
        End If
        _Action = enm_ZoomAction.StandBy
    End Sub
    ''' <summary>
    ''' The box that ZoomAll takes for extents in section coordinates (Y up): the drawings negate
    ''' Y, so it runs from -MaxY to -MinY, and it is at least 1 unit wide and high.
    ''' </summary>
    Public Shared Function Rettangolo_disegno(ByVal MinX As Single, ByVal MinY As Single, ByVal MaxX As Single, ByVal MaxY As Single) As Rectangle
        ' For example, extents (0,0)-(10,5) give the box (0,-5,10,5), and equal Y extents still
        ' give a height of 1, which keeps ZoomAll from dividing by zero.
        Return New Rectangle(MinX, -MaxY, Math.Max(MaxX - MinX, 1), Math.Max(MaxY - MinY, 1))
    End Function
    Public Sub ZoomAll(ByVal Rectangle As RectangleF)
        Dim WidthRatio As Single
        Dim HeightRatio As Single
        Cancel()
        SaveTrasform()
        _Transform.Reset()
        ' After Reset, Elements(0) and Elements(3) are 1, so each ratio is simply client size
        ' divided by box size.
        WidthRatio = (_Device.ClientRectangle.Width / _Transform.Elements(0) / Rectangle.Width)
        HeightRatio = (_Device.ClientRectangle.Height / _Transform.Elements(3) / Rectangle.Height)
        ' The smaller ratio is chosen so that the whole box fits; when the two are equal, the
        ' first case (width) matches.
        Select Case Math.Min(WidthRatio, HeightRatio)
            Case WidthRatio
                'ridimensiono per larghezza
                _Transform.Scale(WidthRatio / Fattore_di_zoom, WidthRatio / Fattore_di_zoom)
            Case HeightRatio
                'ridimensiono per l'altezza
                _Transform.Scale(HeightRatio / Fattore_di_zoom, HeightRatio / Fattore_di_zoom)
        End Select
        ' This centres the box using the scale now in effect, in drawing units. For example, with
        ' a 200x100 client, a 50x50 box at (0,-50) and a factor of 1, the scale is 2. The
        ' translation is (25,50), so the box spans pixels 50 to 150 across and 0 to 100 down.
        _Transform.Translate(-Rectangle.Left + ((_Device.ClientRectangle.Width / _Transform.Elements(0) - Rectangle.Width) / 2), _
                             -Rectangle.Top + ((_Device.ClientRectangle.Height / _Transform.Elements(3) - Rectangle.Height) / 2))
        _Action = enm_ZoomAction.StandBy
        _Device.Invalidate()
    End Sub
    Public Sub ZoomWindow()
        Cancel()
        _Action = enm_ZoomAction.ZoomWindow
        AddHandler _Device.KeyDown, AddressOf OnDeviceKeyDown
        AddHandler _Device.MouseClick, AddressOf OnFirstPointZoomWindow
        _Device.Cursor = Cursors.Cross
    End Sub
    ''' <summary>
    ''' The first left click fixes one corner, then mouse moves and paints show a live rubber band
    ''' until the second click.
    ''' </summary>
    Private Sub OnFirstPointZoomWindow(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            _FirstPointWindow = e.Location
            RemoveHandler _Device.MouseClick, AddressOf OnFirstPointZoomWindow
            AddHandler _Device.MouseMove, AddressOf OnMoveZoomWindow
            AddHandler _Device.Paint, AddressOf OnDevicePaint
            AddHandler _Device.MouseClick, AddressOf OnLastPointZoomWindow
        End If
    End Sub
    Private Sub OnLastPointZoomWindow(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim Rect As RectangleF
        Dim WidthRatio As Single
        Dim HeightRatio As Single
        Dim DeviceRect As Rectangle
        If e.Button = Windows.Forms.MouseButtons.Left Then
            DeviceRect = _Device.ClientRectangle
            SaveTrasform()
            ' The box must be converted to drawing units with the old matrix, before Reset
            ' discards it.
            Rect = ZoomWindowRectangle()
            _Transform.Reset()
            WidthRatio = (DeviceRect.Width / Rect.Width)
            HeightRatio = (DeviceRect.Height / Rect.Height)
            ' A uniform scale by the smaller ratio makes the whole dragged box fit, and the
            ' translation then centres it as ZoomAll does.
            _Transform.Scale(Math.Min(WidthRatio, HeightRatio), Math.Min(WidthRatio, HeightRatio))
            _Transform.Translate(-Rect.X + ((DeviceRect.Width / _Transform.Elements(0) - Rect.Width) / 2), _
                                 -Rect.Y + ((DeviceRect.Height / _Transform.Elements(3) - Rect.Height) / 2))
            ' Cancel unhooks the rubber-band handlers, restores the cursor and returns to StandBy,
            ' which ends the window zoom after one use.
            Cancel()
            _Device.Invalidate()
        End If
    End Sub
    Private Sub OnMoveZoomWindow(ByVal sender As Object, ByVal e As MouseEventArgs)
        _LastPointWindow = e.Location
        _Device.Invalidate()
    End Sub
    Private Sub OnDevicePaint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim Rect As RectangleF
        Rect = ZoomWindowRectangle()
        ' The box and pen width are in drawing units, so the outline is one pixel wide and lands
        ' on the drag only if e.Graphics carries _Transform when this handler runs.
        Using BluePen As New Pen(Color.Blue, 1 / _Transform.Elements(0))
            e.Graphics.DrawRectangle(BluePen, _
                                     Rect.X, Rect.Y, Rect.Width, Rect.Height)
        End Using
    End Sub
    Private Function ZoomWindowRectangle() As RectangleF
        ' Min and Abs normalise the two corners, so the width and height are non-negative
        ' whichever way the user dragged.
        Return New RectangleF(Math.Min(PointFromDeviceToAbsolute(_FirstPointWindow, _Transform).X, _
                          PointFromDeviceToAbsolute(_LastPointWindow, _Transform).X), _
                  Math.Min(PointFromDeviceToAbsolute(_FirstPointWindow, _Transform).Y, _
                           PointFromDeviceToAbsolute(_LastPointWindow, _Transform).Y), _
                   Math.Abs(PointFromDeviceToAbsolute(_FirstPointWindow, _Transform).X - _
                          PointFromDeviceToAbsolute(_LastPointWindow, _Transform).X), _
                  Math.Abs(PointFromDeviceToAbsolute(_FirstPointWindow, _Transform).Y - _
                           PointFromDeviceToAbsolute(_LastPointWindow, _Transform).Y))
    End Function
    Public Sub ZoomPlus()
        Dim FirstPoint As PointF
        Dim SecondPoint As PointF
        Cancel()
        SaveTrasform()
        ' Zooms about the client centre by finding the drawing point under the centre before and
        ' after scaling, then translating it back. For example, at scale 1, offset 0 and a 200x100
        ' client, the centre (100,50) moves to (90.9,45.5) after the 1.1 scale. A translation of
        ' (-9.1,-4.5) brings it back under the centre.
        FirstPoint = PointFromDeviceToAbsolute(New Point(_Device.ClientRectangle.Width / 2, _
                                                        _Device.ClientRectangle.Height / 2), _Transform)
        _Transform.Scale(1.1F, 1.1F)
        SecondPoint = PointFromDeviceToAbsolute(New Point(_Device.ClientRectangle.Width / 2, _
                                                        _Device.ClientRectangle.Height / 2), _Transform)
        _Transform.Translate(-(FirstPoint.X - SecondPoint.X), -(FirstPoint.Y - SecondPoint.Y))
        _Action = enm_ZoomAction.StandBy
        _Device.Invalidate()
    End Sub
    Public Sub ZoomLess()
        Dim FirstPoint As PointF
        Dim SecondPoint As PointF
        Cancel()
        SaveTrasform()
        FirstPoint = PointFromDeviceToAbsolute(New Point(_Device.ClientRectangle.Width / 2, _
                                                        _Device.ClientRectangle.Height / 2), _Transform)
        ' Steps are not reciprocal: ZoomPlus then ZoomLess leaves the scale at 0.99 of where it
        ' began.
        _Transform.Scale(0.9F, 0.9F)
        SecondPoint = PointFromDeviceToAbsolute(New Point(_Device.ClientRectangle.Width / 2, _
                                                          _Device.ClientRectangle.Height / 2), _Transform)
        ' Same recentring as ZoomPlus, with the difference taken in the opposite order.
        _Transform.Translate(SecondPoint.X - FirstPoint.X, SecondPoint.Y - FirstPoint.Y)
        _Action = enm_ZoomAction.StandBy
        _Device.Invalidate()
    End Sub
    Public Function PointFromDeviceToAbsolute(ByVal Value As Point, ByVal Trasform As Drawing2D.Matrix) As PointF
        With Value
            ' Inverts the matrix using only its diagonal and offset, so it assumes there is no
            ' rotation or shear. For example, with m11 = 2 and dx = 50, device x 150 maps to 50.
            Return New PointF((Value.X - Trasform.Elements(4)) / Trasform.Elements(0), (Value.Y - Trasform.Elements(5)) / Trasform.Elements(3))
        End With
    End Function
End Class
