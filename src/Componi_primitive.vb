' Turns WinForms text boxes into numeric-only inputs and defines the shapes drawn on a canvas. The
' NumericBox module keeps per-control settings in a dictionary keyed by control Name.
' TextBoxToNumeric stores them and attaches KeyDown and Validating handlers, and those handlers
' look the settings up again on every event. Primitive holds the geometry, style and selection
' state shared by all shapes. Line, FormTesto, Immagine, SpLine and Square each override Draw to
' paint that state onto a Graphics, with a red overlay when Highlight or selezionata is set.
' PrimitiveCollection is a typed list of these shapes.
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Module NumericBox
    ''' <summary>
    ''' Settings for one registered control: isDecimal lets decimal-separator keys through, Negative
    ''' lets the main minus key through and allows negative values, DefaultValue fills an empty box
    ''' on validation, and ShowError decides whether a message box appears.
    ''' </summary>
    Private Structure stTxtNum
        Dim isDecimal As Boolean
        Dim DefaultValue As String
        Dim Negative As Boolean
        Dim ShowError As Boolean
    End Structure
    ''' <summary>
    ''' Keyed by Control.Name, so two controls sharing a Name share one entry, and registering the
    ''' second only updates settings without attaching handlers to it.
    ''' </summary>
    Private dic As New Dictionary(Of String, stTxtNum)
    ''' <summary>
    ''' Can be called again on the same control to change its settings; handlers are attached only
    ''' when the Name is not yet in the dictionary, so events never run twice.
    ''' </summary>
    Friend Sub TextBoxToNumeric(ByRef sender As Control, Optional ByVal isDecimal As Boolean = True, Optional ByVal Negative As Boolean = True, Optional ByVal defaultValue As String = "", Optional ByVal ShowError As Boolean = True)
        Dim st As New stTxtNum
        If dic.TryGetValue(sender.Name, st) = False Then
            dic.Add(sender.Name, st)
            AddHandler sender.KeyDown, AddressOf KeyDown
            AddHandler sender.Validating, AddressOf Validating
        End If
        st.isDecimal = isDecimal
        st.DefaultValue = defaultValue
        st.Negative = Negative
        st.ShowError = ShowError
        ' stTxtNum is a structure, so st is a copy and must be written back into the dictionary
        ' for the new settings to take effect.
        dic.Item(sender.Name) = st
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the box; setting e.Cancel keeps focus there until the text is
    ''' acceptable. sender is Object, so the property calls on it are late bound.
    ''' </summary>
    Private Sub Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim st As New stTxtNum
        dic.TryGetValue(sender.name, st)
        ' Empty text is accepted here, while text such as "12a" is rejected. This recheck matters
        ' because pasted text never passes through the KeyDown filter.
        If Not sender.text = "" AndAlso Not IsNumeric(sender.Text) Then
            e.Cancel = True
            If st.ShowError = True Then MsgBox("Valore non valido")
        End If
        ' The default replaces only empty text, and it is written after the numeric check, so it
        ' is not itself tested by IsNumeric in this pass.
        If st.DefaultValue <> "" Then If sender.text = "" Then sender.text = st.DefaultValue
        If st.Negative = False Then
            ' Val only reads a period as the decimal separator and stops at the first other
            ' character, so "-1,5" gives -1 and "abc" gives 0. This check runs after the default
            ' is filled in, so a negative default is rejected when Negative is False.
            ' IsNumeric and CDbl both follow the current culture, so a value such as "-0,5" is
            ' also read as negative.
            If Val(sender.Text) < 0 OrElse (IsNumeric(sender.Text) AndAlso CDbl(sender.Text) < 0) Then
                If st.ShowError = True Then MsgBox("Valore non valido")
                e.Cancel = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Detaches both handlers and forgets the settings, so a later TextBoxToNumeric call on the
    ''' same control starts fresh and attaches handlers again.
    ''' </summary>
    Friend Function TextBoxToNumericDispose(ByRef sender As TextBox) As Boolean
        Dim st As New stTxtNum
        Try
            RemoveHandler sender.KeyDown, AddressOf KeyDown
            RemoveHandler sender.Validating, AddressOf Validating
            ' Dictionary.Remove returns False rather than throwing when the Name is absent.
            dic.Remove(sender.Name)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Filters keystrokes before they reach the box: SuppressKeyPress True drops the character, and
    ''' False lets it through.
    ''' </summary>
    Private Sub KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim st As New stTxtNum

        dic.TryGetValue(sender.name, st)
        Select Case e.KeyCode
            ' KeyCode ignores modifiers, so this case is chosen by the physical digit key alone.
            Case Keys.NumPad0 To Keys.NumPad9, Keys.D0 To Keys.D9
                e.SuppressKeyPress = False
            Case Keys.OemMinus, Keys.Oemplus, Keys.Subtract
                ' Only the main-keyboard minus depends on Negative. With Negative False, OemMinus
                ' gives True and is suppressed, while Subtract on the keypad gives False and
                ' passes; Oemplus always passes.
                e.SuppressKeyPress = (st.Negative = False And e.KeyCode = Keys.OemMinus)
            Case Keys.Decimal, Keys.Oemcomma, Keys.Separator
                ' For an unregistered control TryGetValue fails, so SuppressKeyPress is left at
                ' its default and the key passes.
                If dic.TryGetValue(sender.name, st) Then e.SuppressKeyPress = Not (st.isDecimal = True)
            ' Navigation and editing keys match this empty case, so SuppressKeyPress stays False
            ' and they work normally.
            Case Keys.Home, Keys.End, Keys.Left, Keys.Right, Keys.Up, Keys.Down _
                    , Keys.Delete, Keys.Back, Keys.Shift, Keys.Control, Keys.Enter _
                    , Keys.Insert
            ' Any other key, letters included, is dropped.
            Case Else
                e.SuppressKeyPress = True
        End Select
        st = Nothing
    End Sub

End Module
''' <summary>
''' Base shape. Subclasses use different fields: Location and Size give the rectangle for Square,
''' Immagine and text; Pi and Pj give Line's endpoints and the handle positions; Punti holds
''' SpLine's points. The base Draw paints nothing.
''' </summary>
Public Class Primitive

    Private _Tipo As String
    Public Property percorso_immagine As String 'path relativo immagine
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set(ByVal Value As String)
            Me._Tipo = Value
        End Set
    End Property
    '
    Protected _highlight As Boolean
    Public Property Highlight() As Boolean
        Get
            Return Me._highlight
        End Get
        Set(ByVal Value As Boolean)
            Me._highlight = Value
        End Set
    End Property
    Protected _selezionata As Boolean
    Public Property selezionata() As Boolean
        Get
            Return Me._selezionata
        End Get
        Set(ByVal Value As Boolean)
            Me._selezionata = Value
        End Set
    End Property
    Private _size As Size
    Public Property Size() As Size
        Get
            Return Me._size
        End Get
        Set(ByVal Value As Size)
            Me._size = Value
        End Set
    End Property
    '
    Private _color As Color
    Public Property Color() As Color
        Get
            Return Me._color
        End Get
        Set(ByVal Value As Color)
            Me._color = Value
        End Set
    End Property
    '
    Private _location As Point
    Public Property Location() As Point
        Get
            Return Me._location
        End Get
        Set(ByVal Value As Point)
            Me._location = Value
        End Set
    End Property
    '
    Private _Pi As PointF
    Public Property Pi() As PointF
        Get
            Return Me._Pi
        End Get
        Set(ByVal Value As PointF)
            Me._Pi = Value
        End Set
    End Property
    '
    Private _Pj As PointF
    Public Property Pj() As PointF
        Get
            Return Me._Pj
        End Get
        Set(ByVal Value As PointF)
            Me._Pj = Value
        End Set
    End Property
    '
    Private _sp As Single 'spessore
    Public Property sp() As Single
        Get
            Return Me._sp
        End Get
        Set(ByVal Value As Single)
            Me._sp = Value
        End Set
    End Property
    '
    Private _Punti As New List(Of PointF)
    ''' <summary>
    ''' The property is read-only, but the list it returns is the live one, so callers add and
    ''' remove points directly.
    ''' </summary>
    Public ReadOnly Property Punti() As List(Of PointF)
        Get
            Return Me._Punti
        End Get
    End Property
    '
    Private _Testo As String
    Public Property testo() As String
        Get
            Return Me._Testo
        End Get
        Set(ByVal Value As String)
            Me._Testo = Value
        End Set
    End Property
    '
    Private _Layer As Integer
    Public Property Layer() As Integer
        Get
            Return Me._Layer
        End Get
        Set(ByVal Value As Integer)
            Me._Layer = Value
        End Set
    End Property
    '
    Private _tipolinea As String
    Public Property Tipolinea() As String
        Get
            Return Me._tipolinea
        End Get
        Set(ByVal Value As String)
            Me._tipolinea = Value
        End Set
    End Property

    Private _Fontname As String
    Public Property NomeFont() As String
        Get
            Return Me._Fontname
        End Get
        Set(ByVal Value As String)
            Me._Fontname = Value
        End Set
    End Property

    Private _Fontstyle As FontStyle
    Public Property StileFont() As FontStyle
        Get
            Return Me._Fontstyle
        End Get
        Set(ByVal Value As FontStyle)
            Me._Fontstyle = Value
        End Set
    End Property

    Private _immagine As Image
    Public Property immagine() As Image
        Get
            Return Me._immagine
        End Get
        Set(ByVal Value As Image)
            Me._immagine = Value
        End Set
    End Property
    Private _Fontsize As Single
    Public Property SizeFont() As Single
        Get
            Return Me._Fontsize
        End Get
        Set(ByVal Value As Single)
            Me._Fontsize = Value
        End Set
    End Property

    Public Sub New()
    End Sub

    Public Overridable Sub Draw(ByVal g As Graphics)

    End Sub

    ''' <summary>
    ''' Builds the rectangle from Location and Size. With Location (10,10) and Size (20,5), point
    ''' (29,14) is inside and (30,14) is not, because Rectangle.Contains excludes the right and
    ''' bottom edges.
    ''' </summary>
    Public Overridable Function HitTest(ByVal p As Point) As Boolean
        Dim r As New Rectangle(Me._location, Me._size)
        Return r.Contains(p)
    End Function
    ''' <summary>
    ''' Passes the Pi–Pj segment and the point to Algoritmi.ItersecaCerchio; Distanza is handed
    ''' through by reference, so the caller sees whatever that call sets.
    ''' </summary>
    Public Overridable Function HitTest2(ByVal p As Point, ByRef Distanza As Single) As Boolean
        Return Algoritmi.ItersecaCerchio(Me._Pi, Me._Pj, p, Distanza)
    End Function

    ''' <summary>
    ''' Tests consecutive pairs of Punti in order and stops at the first pair for which
    ''' ItersecaCerchio returns True. Any exception is swallowed and Ob keeps the value it had.
    ''' </summary>
    Public Overridable Function HitTest3(ByVal p As Point, ByRef Distanza As Single) As Boolean
        Dim i As Integer
        Dim Ob As Boolean
        Try
            For i = 0 To Me._Punti.Count - 1
                If Algoritmi.ItersecaCerchio(Me._Punti(i), Me._Punti(i + 1), p, Distanza) Then
                    Ob = Algoritmi.ItersecaCerchio(Me._Punti(i), Me._Punti(i + 1), p, Distanza)
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
        Return Ob
    End Function
End Class
'--------------------------------------------------
Public Class PrimitiveCollection : Inherits CollectionBase

    ''' <summary>
    ''' Stores the shape reference itself, so later changes to the shape show through the
    ''' collection.
    ''' </summary>
    Public Sub Add(ByVal o As Primitive)
        Me.List.Add(o)
    End Sub

    Default Public Property Item(ByVal index As Integer) As Primitive
        Get
            Return CType(Me.List(index), Primitive)
        End Get
        Set(ByVal Value As Primitive)
            Me.List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' CollectionBase raises ArgumentException for an object not in the list; the empty Catch makes
    ''' removing an absent shape do nothing.
    ''' </summary>
    Public Sub Remove(ByVal o As Primitive)
        Try
            Me.List.Remove(o)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub RemoveAll()
        Try
            Me.List.Clear()
        Catch ex As Exception
        End Try
    End Sub

    Public Overridable Sub Draw(ByVal g As Graphics)
    End Sub
End Class
Public Class Line : Inherits Primitive
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Draws the Pi–Pj segment with a pen of width sp, then, when highlighted or selected, adds a
    ''' red dash-dot copy and square handles at both ends and the midpoint.
    ''' </summary>
    Public Overrides Sub Draw(ByVal g As Graphics)
        Dim b As New SolidBrush(Me.Color)
        Dim p As New System.Drawing.Pen(Me.Color, Me.sp)

        ' A Tipolinea value not listed here, including Nothing, leaves the pen at its default
        ' solid style.
        Select Case Me.Tipolinea
            Case "Solid"
                p.DashStyle = Drawing2D.DashStyle.Solid
            Case "Dash"
                p.DashStyle = Drawing2D.DashStyle.Dash
            Case "DashDot"
                p.DashStyle = Drawing2D.DashStyle.DashDot
            Case "DashDotDot"
                p.DashStyle = Drawing2D.DashStyle.DashDotDot
            Case "Dot"
                p.DashStyle = Drawing2D.DashStyle.Dot
        End Select

        g.DrawLine(p, Me.Pi.X, Me.Pi.Y, Me.Pj.X, Me.Pj.Y)
        b.Dispose()
        p.Dispose()

        Dim i As Integer
        Dim vertice As Point
        Dim vertice0 As Point 'centrale
        Dim vertice1 As Point

        Dim hp As Pen
        If Me._highlight Or Me._selezionata Then
            hp = New Pen(Color.Red, 2)
            hp.DashStyle = Drawing2D.DashStyle.DashDot
            g.DrawLine(hp, Me.Pi.X, Me.Pi.Y, Me.Pj.X, Me.Pj.Y)
            '
            i = (10 / g.Transform.Elements(0))
            ' Offsetting by half of i centers the handle on Pi; the Single and Double results are
            ' rounded to Integer by the Point constructor.
            vertice = New Point(Me.Pi.X - i / 2, Me.Pi.Y - i / 2)
            vertice0 = New Point(0.5 * (Me.Pi.X + Me.Pj.X) - i / 2, 0.5 * (Me.Pi.Y + Me.Pj.Y) - i / 2) '# controlli centrale
            vertice1 = New Point(Me.Pj.X - i / 2, Me.Pj.Y - i / 2)
            g.FillRectangle(Brushes.Blue, New Rectangle(vertice, New Size(i, i)))
            g.FillRectangle(Brushes.Blue, New Rectangle(vertice0, New Size(i, i)))
            g.FillRectangle(Brushes.Blue, New Rectangle(vertice1, New Size(i, i)))

            'vertice selezionato la i
            If Sel_i = True Then
                g.FillRectangle(Brushes.Red, New Rectangle(vertice, New Size(i * 1.2, i * 1.2)))
            End If

            'vertice selezionato la mezzeria
            If Sel_m = True Then
                g.FillRectangle(Brushes.Red, New Rectangle(vertice0, New Size(i * 1.2, i * 1.2)))
            End If

            If Sel_j = True Then
                g.FillRectangle(Brushes.Red, New Rectangle(vertice1, New Size(i * 1.2, i * 1.2)))
            End If
            b.Dispose()
            hp.Dispose()
        End If
    End Sub
End Class

Public Class FormTesto : Inherits Primitive
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Builds a new font on every call in GraphicsUnit.Pixel, so SizeFont is measured in world
    ''' units and scales with the transform. The Font constructor rejects a SizeFont of zero or
    ''' less.
    ''' </summary>
    Public Overrides Sub Draw(ByVal g As Graphics)
        Dim new_Font As New Font(NomeFont, SizeFont, StileFont, GraphicsUnit.Pixel)
        Dim b As New SolidBrush(Me.Color)
        g.DrawString(testo, new_Font, b, Me.Location.X, Me.Location.Y)
        b.Dispose()
        ' Highlighting redraws the same text in red on top of the colored copy, hiding it.
        If Me._highlight Or Me._selezionata Then
            Dim dash As New SolidBrush(Drawing.Color.Red)
            g.DrawString(testo, new_Font, dash, Me.Location.X, Me.Location.Y)
            dash.Dispose()
        End If
        new_Font.Dispose()
    End Sub
End Class
Public Class Immagine : Inherits Primitive
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Stretches the image to fill the Location–Size rectangle, then, when highlighted or selected,
    ''' draws a red frame and handles.
    ''' </summary>
    Public Overrides Sub Draw(ByVal g As Graphics)

        Try
            ' An exception, such as one from an empty immagine, is swallowed so the frame and
            ' handles are still drawn.
            g.DrawImage(Me.immagine, New Rectangle(Me.Location, Me.Size))

            'Adesso l'immagine è incorniciata nel suo rettangolo
        Catch ex As Exception
        End Try

        If Me._highlight Or Me._selezionata Then

            Dim hp As Pen
            hp = New Pen(Color.Red, 2)
            hp.DashStyle = Drawing2D.DashStyle.DashDot
            g.DrawRectangle(hp, New Rectangle(Me.Location, Me.Size))

            hp.Dispose()
            Dim i As Integer
            Dim vertice As Point
            Dim vertice0 As Point 'centrale
            Dim vertice1 As Point

            ' Handles are placed from Pi and Pj, not from Location and Size, so they sit on the
            ' frame only when both sets of values are kept in step.
            i = (10 / g.Transform.Elements(0))

            vertice = New Point(Me.Pi.X - i / 2, Me.Pi.Y - i / 2)
            vertice0 = New Point(0.5 * (Me.Pi.X + Me.Pj.X) - i / 2, 0.5 * (Me.Pi.Y + Me.Pj.Y) - i / 2) '# controlli centrale
            vertice1 = New Point(Me.Pj.X - i / 2, Me.Pj.Y - i / 2)
            g.FillRectangle(Brushes.Blue, New Rectangle(vertice, New Size(i, i)))
            ' The middle handle is already drawn 1.2 times larger and in Aquamarine, so it stands
            ' out even when not selected.
            g.FillRectangle(Brushes.Aquamarine, New Rectangle(vertice0, New Size(i * 1.2, i * 1.2)))
            g.FillRectangle(Brushes.Blue, New Rectangle(vertice1, New Size(i, i)))

            If Sel_i = True Then
                g.FillRectangle(Brushes.Red, New Rectangle(vertice, New Size(i * 1.2, i * 1.2)))
            End If

            If Sel_m = True Then
                g.FillRectangle(Brushes.Red, New Rectangle(vertice0, New Size(i * 1.2, i * 1.2)))
            End If

            If Sel_j = True Then
                g.FillRectangle(Brushes.Red, New Rectangle(vertice1, New Size(i * 1.2, i * 1.2)))
            End If

        End If

    End Sub
End Class
Public Class SpLine : Inherits Primitive
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Builds a curve through Punti, draws it with the chosen pen, and overlays a red dash-dot copy
    ''' when highlighted or selected, without handles.
    ''' </summary>
    Public Overrides Sub Draw(ByVal g As Graphics)
        Dim G_Path As New Drawing2D.GraphicsPath
        ' An empty point list draws nothing, and the path is disposed before leaving.
        If Me.Punti.Count = 0 Then G_Path.Dispose() : Exit Sub
        Try
            ' A tension of 0.01 makes the curve pass through each point with nearly straight
            ' segments. AddCurve rejects a single point; that error is swallowed, leaving an empty
            ' path and nothing drawn.
            G_Path.AddCurve(Me.Punti.ToArray, 0.01)
        Catch ex As Exception

        End Try
        Dim p As New System.Drawing.Pen(Me.Color, Me.sp)
        Select Case Me.Tipolinea
            Case "Solid"
                p.DashStyle = Drawing2D.DashStyle.Solid
            Case "Dash"
                p.DashStyle = Drawing2D.DashStyle.Dash
            Case "DashDot"
                p.DashStyle = Drawing2D.DashStyle.DashDot
            Case "DashDotDot"
                p.DashStyle = Drawing2D.DashStyle.DashDotDot
            Case "Dot"
                p.DashStyle = Drawing2D.DashStyle.Dot
        End Select
        g.DrawPath(p, G_Path)
        If Me._highlight Or Me._selezionata Then
            Dim hp As New Pen(Color.Red, 2)
            hp.DashStyle = Drawing2D.DashStyle.DashDot
            g.DrawPath(hp, G_Path)
            hp.Dispose()

        End If
        p.Dispose()
        G_Path.Dispose()
    End Sub
End Class
Public Class Square : Inherits Primitive
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Fills the Location–Size rectangle with Color. Highlighting adds a red frame and the same
    ''' handle layout as Immagine, also based on Pi and Pj.
    ''' </summary>
    Public Overrides Sub Draw(ByVal g As Graphics)

        Dim b As New SolidBrush(Me.Color)
        g.FillRectangle(b, New Rectangle(Me.Location, Me.Size))
        b.Dispose()

        If Me._highlight Or Me._selezionata Then

            Dim hp As Pen
            hp = New Pen(Color.Red, 2)
            hp.DashStyle = Drawing2D.DashStyle.DashDot
            g.DrawRectangle(hp, New Rectangle(Me.Location, Me.Size))

            hp.Dispose()

            Dim i As Integer
            Dim vertice As Point
            Dim vertice0 As Point 'centrale
            Dim vertice1 As Point

            i = (10 / g.Transform.Elements(0))
            vertice = New Point(Me.Pi.X - i / 2, Me.Pi.Y - i / 2)
            vertice0 = New Point(0.5 * (Me.Pi.X + Me.Pj.X) - i / 2, 0.5 * (Me.Pi.Y + Me.Pj.Y) - i / 2) '# controlli centrale
            vertice1 = New Point(Me.Pj.X - i / 2, Me.Pj.Y - i / 2)
            g.FillRectangle(Brushes.Blue, New Rectangle(vertice, New Size(i, i)))
            g.FillRectangle(Brushes.Aquamarine, New Rectangle(vertice0, New Size(i * 1.2, i * 1.2)))
            g.FillRectangle(Brushes.Blue, New Rectangle(vertice1, New Size(i, i)))

            If Sel_i = True Then
                g.FillRectangle(Brushes.Red, New Rectangle(vertice, New Size(i * 1.2, i * 1.2)))
            End If

            If Sel_m = True Then
                g.FillRectangle(Brushes.Red, New Rectangle(vertice0, New Size(i * 1.2, i * 1.2)))
            End If

            If Sel_j = True Then
                g.FillRectangle(Brushes.Red, New Rectangle(vertice1, New Size(i * 1.2, i * 1.2)))
            End If

        End If

    End Sub
End Class
