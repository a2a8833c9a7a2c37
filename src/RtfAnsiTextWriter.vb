Imports System.IO
Imports System.Text

''' <summary>
''' Builds a small RTF document (text, paragraphs, tables) in memory and writes it to a
''' TextWriter on Generate. Characters above 127 go out as \uN? escapes, so the output is plain
''' ASCII. Table rows are buffered until EndRow, because the cells are declared one at a time
''' between BeginCell calls while RTF wants every \cellx before the row's contents.
''' </summary>
Public Class RtfAnsiTextWriter

    ''' <summary>Paragraph alignment.</summary>
    Public Enum Align
        Left
        Center
        Right
        Justify
    End Enum

    ''' <summary>Vertical alignment of the text inside a table cell.</summary>
    Public Enum VerticalAlign
        Top
        Middle
        Bottom
    End Enum

    Private ReadOnly _writer As TextWriter
    Private ReadOnly _nomeFont As String
    Private ReadOnly _sizeDefault As Integer
    Private ReadOnly _boldDefault, _italicDefault, _underlineDefault As Boolean

    Private _state As RtfWriterState = RtfWriterState.Start
    Private ReadOnly _body As New StringBuilder
    ''' <summary>Colour table entries as RGB (alpha dropped); RTF index = list index + 1.</summary>
    Private ReadOnly _colori As New List(Of Integer)

    Private _fontSize As Integer
    Private _bold, _italic, _underline As Boolean
    Private _align As Align = Align.Left

    ' Row being built: its definition (\trowd ... \cellx) and its contents, joined at EndRow.
    Private _inRow, _inCell, _dopoRiga As Boolean
    Private ReadOnly _rowDef As New StringBuilder
    Private ReadOnly _rowCells As New StringBuilder
    Private _cellRight As Integer

    ''' <summary>
    ''' The font gives the document font and the default format (size in whole points, style).
    ''' </summary>
    Public Sub New(ByVal writer As TextWriter, ByVal font As Font)
        If writer Is Nothing Then Throw New ArgumentNullException("writer")
        _writer = writer
        If font Is Nothing Then
            _nomeFont = "Arial"
            _sizeDefault = 10
        Else
            ' The requested name, not the substitute the system picked, so the reader chooses its own.
            _nomeFont = font.OriginalFontName
            If String.IsNullOrEmpty(_nomeFont) Then _nomeFont = font.Name
            _sizeDefault = Math.Max(1, CInt(Math.Round(font.SizeInPoints)))
            _boldDefault = font.Bold
            _italicDefault = font.Italic
            _underlineDefault = font.Underline
        End If
        _fontSize = _sizeDefault
        _bold = _boldDefault
        _italic = _italicDefault
        _underline = _underlineDefault
    End Sub

    ''' <summary>Font size in points (written as \fs in half points).</summary>
    Public Property FontSize As Integer
        Get
            Return _fontSize
        End Get
        Set(ByVal value As Integer)
            If value < 1 Then value = 1
            If value <> _fontSize Then
                _fontSize = value
                Scrivi("\fs" & (2 * value) & " ")
            End If
        End Set
    End Property

    Public Property Bold As Boolean
        Get
            Return _bold
        End Get
        Set(ByVal value As Boolean)
            If value <> _bold Then
                _bold = value
                Scrivi(If(value, "\b ", "\b0 "))
            End If
        End Set
    End Property

    Public Property Italic As Boolean
        Get
            Return _italic
        End Get
        Set(ByVal value As Boolean)
            If value <> _italic Then
                _italic = value
                Scrivi(If(value, "\i ", "\i0 "))
            End If
        End Set
    End Property

    Public Property Underline As Boolean
        Get
            Return _underline
        End Get
        Set(ByVal value As Boolean)
            If value <> _underline Then
                _underline = value
                Scrivi(If(value, "\ul ", "\ulnone "))
            End If
        End Set
    End Property

    ''' <summary>Writes text in the current format, escaped by Testo.</summary>
    Public Sub WriteString(ByVal text As String)
        If String.IsNullOrEmpty(text) Then Return
        Scrivi(Testo(text))
        _state = RtfWriterState.Character
    End Sub

    ''' <summary>Ends the current paragraph; the next one keeps the current format.</summary>
    Public Sub NewParagraph()
        Scrivi("\par ")
    End Sub

    ''' <summary>Ends the current paragraph and aligns the next one (and the following rows).</summary>
    Public Sub NewParagraph(ByVal allineamento As Align)
        _align = allineamento
        Scrivi("\par\pard" & ParolaAllineamento() & " ")
    End Sub

    ''' <summary>
    ''' Starts a paragraph in the default format: the constructor's font and size, left aligned.
    ''' Right after a table row no \par is written, since \row already ended the paragraph.
    ''' </summary>
    Public Sub NewParagraphDefaultFormat()
        Dim dopoRiga As Boolean = _dopoRiga And Not _inRow
        _dopoRiga = False
        _align = Align.Left
        _fontSize = _sizeDefault
        _bold = _boldDefault
        _italic = _italicDefault
        _underline = _underlineDefault
        Scrivi(If(dopoRiga, "", "\par") & "\pard\plain" & FormatoDefault())
    End Sub

    Public Sub InsertTab()
        Scrivi("\tab ")
    End Sub

    ''' <summary>
    ''' Starts a table row. The five values are in twips: gap is \trgaph (half the space between
    ''' cells, i.e. the cell's own left/right margin); the other four are the cell padding of the
    ''' whole row (\trpaddl, \trpaddt, \trpaddr, \trpaddb), in the order of Windows Forms' Padding.
    ''' The row follows the current paragraph alignment (\trql, \trqc, \trqr).
    ''' </summary>
    Public Sub BeginRow(ByVal gap As Integer, ByVal paddingLeft As Integer, ByVal paddingTop As Integer,
                        ByVal paddingRight As Integer, ByVal paddingBottom As Integer)
        If _inRow Then EndRow()
        _inRow = True
        _inCell = False
        _cellRight = 0
        _rowDef.Length = 0
        _rowCells.Length = 0
        Dim trq As String = "\trql"
        If _align = Align.Center Then trq = "\trqc"
        If _align = Align.Right Then trq = "\trqr"
        _rowDef.Append("\trowd\trgaph").Append(Math.Max(0, gap)).Append(trq)
        _rowDef.Append("\trpaddl").Append(Math.Max(0, paddingLeft)).Append("\trpaddt").Append(Math.Max(0, paddingTop))
        _rowDef.Append("\trpaddr").Append(Math.Max(0, paddingRight)).Append("\trpaddb").Append(Math.Max(0, paddingBottom))
        _rowDef.Append("\trpaddfl3\trpaddft3\trpaddfr3\trpaddfb3")
    End Sub

    ''' <summary>
    ''' Declares the next cell of the row. width is the cell width in twips (the \cellx written is
    ''' the running sum within the row); argbColour is the border colour; the last four are the
    ''' single-line border widths in twips, left, top, right, bottom (0 = no border on that side).
    ''' </summary>
    Public Sub DeclareCell(ByVal width As Integer, ByVal argbColour As Integer, ByVal allineamento As VerticalAlign,
                           ByVal borderLeft As Integer, ByVal borderTop As Integer,
                           ByVal borderRight As Integer, ByVal borderBottom As Integer)
        If Not _inRow Then BeginRow(0, 0, 0, 0, 0)
        Select Case allineamento
            Case VerticalAlign.Top : _rowDef.Append("\clvertalt")
            Case VerticalAlign.Bottom : _rowDef.Append("\clvertalb")
            Case Else : _rowDef.Append("\clvertalc")
        End Select
        Dim cf As Integer = IndiceColore(argbColour)
        Bordo("\clbrdrl", borderLeft, cf)
        Bordo("\clbrdrt", borderTop, cf)
        Bordo("\clbrdrr", borderRight, cf)
        Bordo("\clbrdrb", borderBottom, cf)
        _cellRight += Math.Max(1, width)
        _rowDef.Append("\cellx").Append(_cellRight)
    End Sub

    Public Sub BeginCell()
        If Not _inRow Then BeginRow(0, 0, 0, 0, 0)
        If _inCell Then EndCell()
        _inCell = True
        _rowCells.Append("\pard\intbl").Append(ParolaAllineamento()).Append(" ")
    End Sub

    Public Sub EndCell()
        If Not _inCell Then Return
        _inCell = False
        _rowCells.Append("\cell ")
    End Sub

    ''' <summary>Writes the buffered row: its definition, then the cells, then \row.</summary>
    Public Sub EndRow()
        If Not _inRow Then Return
        If _inCell Then EndCell()
        _inRow = False
        _body.Append(_rowDef.ToString()).Append(" ").Append(_rowCells.ToString()).Append("\row ")
        _rowDef.Length = 0
        _rowCells.Length = 0
        _dopoRiga = True
        _state = RtfWriterState.ControlWord
    End Sub

    ''' <summary>
    ''' Writes the whole document (header with font and colour tables, then the body) to the
    ''' writer, closing any open row first. The writer itself is left open.
    ''' </summary>
    Public Sub Generate()
        If _state = RtfWriterState.Closed Then Throw New InvalidOperationException("RTF già generato.")
        EndRow()
        If _dopoRiga Then _body.Append("\pard ")

        _state = RtfWriterState.StartGroup
        Dim doc As New StringBuilder
        doc.Append("{\rtf1\ansi\ansicpg1252\deff0\uc1")
        ' ";" ends the font's entry, so it is dropped from the name.
        doc.Append("{\fonttbl{\f0\fnil\fcharset0 ").Append(Testo(_nomeFont.Replace(";", ""))).Append(";}}")
        doc.Append("{\colortbl ;")
        For Each rgb As Integer In _colori
            doc.Append("\red").Append((rgb >> 16) And &HFF)
            doc.Append("\green").Append((rgb >> 8) And &HFF)
            doc.Append("\blue").Append(rgb And &HFF).Append(";")
        Next
        doc.Append("}")
        doc.Append("\viewkind4\pard\plain").Append(FormatoDefault())
        doc.Append(_body.ToString())
        _state = RtfWriterState.EndGroup
        doc.Append("}")

        _writer.Write(doc.ToString())
        _writer.Flush()
        _state = RtfWriterState.Closed
    End Sub

    ''' <summary>Appends to the open row if any, else to the body.</summary>
    Private Sub Scrivi(ByVal rtf As String)
        If _state = RtfWriterState.Closed Then Throw New InvalidOperationException("RTF già generato.")
        If _inRow Then
            _rowCells.Append(rtf)
        Else
            ' After a table row the paragraph still carries \intbl, so it is reset first.
            If _dopoRiga Then
                _body.Append("\pard").Append(ParolaAllineamento()).Append(" ")
                _dopoRiga = False
            End If
            _body.Append(rtf)
        End If
        _state = RtfWriterState.ControlWord
    End Sub

    Private Function ParolaAllineamento() As String
        Select Case _align
            Case Align.Center : Return "\qc"
            Case Align.Right : Return "\qr"
            Case Align.Justify : Return "\qj"
            Case Else : Return "\ql"
        End Select
    End Function

    ''' <summary>Font, size and style of the default format, ending with a delimiter space.</summary>
    Private Function FormatoDefault() As String
        Dim s As String = "\f0\fs" & (2 * _sizeDefault)
        If _boldDefault Then s &= "\b"
        If _italicDefault Then s &= "\i"
        If _underlineDefault Then s &= "\ul"
        Return s & " "
    End Function

    Private Sub Bordo(ByVal lato As String, ByVal larghezza As Integer, ByVal cf As Integer)
        If larghezza <= 0 Then Return
        _rowDef.Append(lato).Append("\brdrs\brdrw").Append(Math.Min(larghezza, 75)).Append("\brdrcf").Append(cf)
    End Sub

    ''' <summary>1-based index of the colour in the colour table, adding it if new.</summary>
    Private Function IndiceColore(ByVal argb As Integer) As Integer
        Dim rgb As Integer = argb And &HFFFFFF
        Dim i As Integer = _colori.IndexOf(rgb)
        If i < 0 Then
            _colori.Add(rgb)
            i = _colori.Count - 1
        End If
        Return i + 1
    End Function

    ''' <summary>
    ''' \ { } are escaped, a tab becomes \tab, a line feed \line; other control characters are
    ''' dropped.
    ''' </summary>
    Private Shared Function Testo(ByVal text As String) As String
        Dim sb As New StringBuilder(text.Length + 8)
        For Each ch As Char In text
            Dim code As Integer = AscW(ch) And &HFFFF
            Select Case True
                Case ch = "\"c, ch = "{"c, ch = "}"c
                    sb.Append("\"c).Append(ch)
                Case code = 9
                    sb.Append("\tab ")
                Case code = 10
                    sb.Append("\line ")
                Case code < 32
                    ' vbCr and the other control characters are not written.
                Case code > 127
                    ' \uN takes a signed 16-bit N; "?" is the fallback for readers without Unicode.
                    sb.Append("\u").Append(If(code > 32767, code - 65536, code)).Append("?"c)
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString()
    End Function

End Class
