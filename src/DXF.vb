' Writes sets of points to an ASCII DXF file as polylines and reads polyline vertices back from
' one. DXF_profili picks a path and writes the header with dxf_open_file. It then writes one
' dxf_open_poly, dxf_vertex and dxf_close_poly run per polygon, and ends with the trailer from
' dxf_close_file, in that order; each entity takes the next handle number. Every DXF record is a
' group-code line followed by a value line. Leggi_dxf reads such pairs through GetLineCouple and
' passes each POLYLINE or LWPOLYLINE to a module that appends its vertices to the section at the
' last row of the sections grid.
Imports System.IO

Module DXF

    Private theSourceFile As FileInfo

    ''' <summary>
    ''' CCoordinate holds numero_r points, which are split into n_pol consecutive runs of numero_r /
    ''' n_pol points each; each run is written as one polyline.
    ''' </summary>
    Sub DXF_profili(ByVal CCoordinate() As PointF, ByVal numero_r As Int32, ByVal n_pol As Int32)
        Dim i As Integer
        Dim j As Integer
        Dim n_file As Long
        Dim path As String
        Dim ent As Int32

        Dim dialogSave = New SaveFileDialog()
        dialogSave.Filter = "DataSet (*.dxf)|*.dxf|Tutti i file (*.*)|*.*"
        If dialogSave.ShowDialog(Form3D) = System.Windows.Forms.DialogResult.OK Then

            path = dialogSave.FileName
            ' FreeFile gives an unused VB file number, and every writer sub below takes it as
            ' n_file.
            n_file = FreeFile()
            Dim z_ver, x_ver, y_ver, k_ver As Double
            Try
                FileOpen(n_file, path, OpenMode.Output) ''Apre il file di testo per scrivervi
            Catch ex As Exception

                MessageBox.Show("Errore di esportazione o file DXF in uso!")
                Return
            End Try
            dxf_open_file(n_file)

            ' Handles start here and rise by one per entity, so the polyline, each vertex and each
            ' SEQEND get distinct handles.
            ent = 173

            For i = 1 To n_pol Step 1
                dxf_open_poly(n_file, ent)
                ent = ent + 1
                ' Run i covers the 1-based points 1 + (i - 1) * numero_r / n_pol to i * numero_r /
                ' n_pol. With numero_r = 12 and n_pol = 3, i = 2 gives 5 to 8, which are read as
                ' CCoordinate(4) to CCoordinate(7). Uneven divisions give fractional bounds, and
                ' the Integer loop variable rounds them.
                For j = (1 + ((i - 1) * numero_r) / n_pol) To (numero_r / n_pol + ((i - 1) * numero_r) / n_pol) Step 1
                    x_ver = CCoordinate(j - 1).X
                    ' Y is written negated, which mirrors the shape about the X axis.
                    y_ver = CCoordinate(j - 1).Y * -1
                    z_ver = 0
                    ' With k = 0, dxf_vertex leaves out the bulge, so every segment is straight.
                    k_ver = 0
                    dxf_vertex(n_file, ent, x_ver, y_ver, z_ver, k_ver)
                    ent = ent + 1

                Next
                ''Chiusura della polyline
                dxf_close_poly(n_file, ent)

                ' The SEQEND used the current handle, so the handle must advance before the next
                ' polyline.
                ent = ent + 1
            Next
            '' chiusura del file
            dxf_close_file(n_file)
            FileClose(n_file)
        End If
    End Sub


    ''' <summary>
    ''' Opens the ENTITIES section, and no HEADER section is written before it.
    ''' </summary>
    Sub dxf_open_file(ByVal n_file As Int32)
        Print(n_file, "0" + vbCrLf)
        Print(n_file, "SECTION" + vbCrLf)
        Print(n_file, "2" + vbCrLf)
        Print(n_file, "ENTITIES" + vbCrLf)
    End Sub
    ''' <summary>
    ''' Group 5 is the handle written in hex, so 26 becomes 1A. Group 8 is the layer, here 0, and 66
    ''' = 1 says that VERTEX entities follow, ended by a SEQEND.
    ''' </summary>
    Sub dxf_open_poly(ByVal n_file As Int32, ByVal a As Integer)
        Print(n_file, "0" + vbCrLf)
        Print(n_file, "POLYLINE" + vbCrLf)

        Print(n_file, "5" + vbCrLf)
        Print(n_file, Hex(a) + vbCrLf)

        Print(n_file, "8" + vbCrLf)
        Print(n_file, "0" + vbCrLf)

        Print(n_file, "66" + vbCrLf)
        Print(n_file, "1" + vbCrLf)
    End Sub
    ''' <summary>
    ''' Groups 10, 20 and 30 are X, Y and Z. Group 42, the bulge, is written only when k is
    ''' non-zero.
    ''' </summary>
    Sub dxf_vertex(ByVal n_file As Int32, ByVal a As Integer, ByVal x As Double, ByVal y As Double, ByVal z As Double, ByVal k As Double)
        Print(n_file, "0" + vbCrLf)
        Print(n_file, "VERTEX" + vbCrLf)

        Print(n_file, "5" + vbCrLf)
        Print(n_file, Hex(a) + vbCrLf)

        Print(n_file, "8" + vbCrLf)
        Print(n_file, "0" + vbCrLf)

        Print(n_file, "10" + vbCrLf)
        Print(n_file, punto(x) + vbCrLf)

        Print(n_file, "20" + vbCrLf)
        Print(n_file, punto(y) + vbCrLf)

        Print(n_file, "30" + vbCrLf)
        Print(n_file, punto(z) + vbCrLf)
        If k <> 0 Then
            Print(n_file, "42" + vbCrLf)
            Print(n_file, punto(k) + vbCrLf)
        End If
    End Sub
    ''' <summary>
    ''' SEQEND ends the vertex list opened by dxf_open_poly or dxf_open_poly_vano, and it takes its
    ''' own handle.
    ''' </summary>
    Sub dxf_close_poly(ByVal n_file As Int32, ByVal a As Integer)
        Print(n_file, "0" + vbCrLf)
        Print(n_file, "SEQEND" + vbCrLf)

        Print(n_file, "5" + vbCrLf)
        Print(n_file, Hex(a) + vbCrLf)

        Print(n_file, "8" + vbCrLf)
        Print(n_file, "0" + vbCrLf)
    End Sub
    ''' <summary>
    ''' Closes the ENTITIES section and ends the file, so it must come after every polyline is
    ''' closed.
    ''' </summary>
    Sub dxf_close_file(ByVal n_file As Int32)
        Print(n_file, "0" + vbCrLf)
        Print(n_file, "ENDSEC" + vbCrLf)
        Print(n_file, "0" + vbCrLf)
        Print(n_file, "EOF" + vbCrLf)
    End Sub
    ''' <summary>
    ''' As dxf_open_poly, on the given layer: group 62 is the colour number, 40 and 41 the starting
    ''' and ending width.
    ''' </summary>
    Sub dxf_open_poly_vano(ByVal n_file As Int32, ByVal a As Integer, ByVal layer As String, ByVal spessore As Single, ByVal colore As Integer)
        Print(n_file, "0" + vbCrLf)
        Print(n_file, "POLYLINE" + vbCrLf)

        Print(n_file, "5" + vbCrLf)
        Print(n_file, Hex(a) + vbCrLf)

        Print(n_file, "8" + vbCrLf)
        Print(n_file, layer + vbCrLf)

        Print(n_file, "62" + vbCrLf)
        Print(n_file, CStr(colore) + vbCrLf)

        Print(n_file, "66" + vbCrLf)
        Print(n_file, "1" + vbCrLf)

        Print(n_file, "40" + vbCrLf)
        Print(n_file, punto(spessore) + vbCrLf)
        Print(n_file, "41" + vbCrLf)
        Print(n_file, punto(spessore) + vbCrLf)
    End Sub
    Sub dxf_vertex_vano(ByVal n_file As Int32, ByVal a As Integer, ByVal x As Double, ByVal y As Double, ByVal z As Double, ByVal k As Double)
        dxf_vertex(n_file, a, x, y, z, k)
    End Sub
    Sub dxf_close_poly_vano(ByVal n_file As Int32, ByVal a As Integer)
        dxf_close_poly(n_file, a)
    End Sub
    Sub dxf_close_file_schema(ByVal n_file As Int32)
        dxf_close_file(n_file)
    End Sub
    ''' <summary>
    ''' The start point goes in groups 10, 20 and 30 and the end point in 11, 21 and 31, on layer 0.
    ''' </summary>
    Sub dxf_line(ByVal n_file As Int32, ByVal a As Integer, ByVal x1 As Double, ByVal y1 As Double, ByVal z1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal z2 As Double)
        Print(n_file, "0" + vbCrLf)
        Print(n_file, "LINE" + vbCrLf)

        Print(n_file, "5" + vbCrLf)
        Print(n_file, Hex(a) + vbCrLf)

        Print(n_file, "8" + vbCrLf)
        Print(n_file, "0" + vbCrLf)

        Print(n_file, "10" + vbCrLf)
        Print(n_file, punto(x1) + vbCrLf)

        Print(n_file, "20" + vbCrLf)
        Print(n_file, punto(y1) + vbCrLf)

        Print(n_file, "30" + vbCrLf)
        Print(n_file, punto(z1) + vbCrLf)

        Print(n_file, "11" + vbCrLf)
        Print(n_file, punto(x2) + vbCrLf)

        Print(n_file, "21" + vbCrLf)
        Print(n_file, punto(y2) + vbCrLf)

        Print(n_file, "31" + vbCrLf)
        Print(n_file, punto(z2) + vbCrLf)
    End Sub
    ''' <summary>
    ''' The centre goes in groups 10, 20 and 30 and the radius in group 40, on layer 0.
    ''' </summary>
    Sub dxf_circle(ByVal n_file As Int32, ByVal a As Integer, ByVal xc As Double, ByVal yc As Double, ByVal zc As Double, ByVal R As Double)
        Print(n_file, "0" + vbCrLf)
        Print(n_file, "CIRCLE" + vbCrLf)
        Print(n_file, "5" + vbCrLf)

        Print(n_file, Hex(a) + vbCrLf)

        Print(n_file, "8" + vbCrLf)
        Print(n_file, "0" + vbCrLf)

        Print(n_file, "10" + vbCrLf)
        Print(n_file, punto(xc) + vbCrLf)

        Print(n_file, "20" + vbCrLf)
        Print(n_file, punto(yc) + vbCrLf)

        Print(n_file, "30" + vbCrLf)
        Print(n_file, punto(zc) + vbCrLf)

        Print(n_file, "40" + vbCrLf)
        Print(n_file, punto(R) + vbCrLf)
    End Sub
    Function punto(ByVal numero As Double) As String
        Dim cara As String
        Dim i As Integer
        Dim j As Integer
        Dim x1 As String
        numero = Math.Round(numero, 15)
        ' Str always uses a period as the decimal separator whatever the culture, and it puts a
        ' leading space before positive numbers, which the trims remove.
        x1 = LTrim(RTrim(Str(numero)))
        j = Len(x1)

        Dim x2 As String = ""
        For i = 1 To j + 1
            cara = Mid(x1, i, 1)
            If cara = "," Then
                cara = "."
            End If
            x2 = x1 + cara
        Next i
        punto = RTrim(LTrim(x2))
    End Function

    Public Sub Leggi_dxf()


        Dim OpenFileDialog1 = New OpenFileDialog()
        OpenFileDialog1.Filter = "DataSet (*.dxf)|*.dxf|Tutti i file (*.*)|*.*"

        If OpenFileDialog1.ShowDialog(Form3D) = System.Windows.Forms.DialogResult.OK Then

            Dim path As String = OpenFileDialog1.FileName '' definisce il nome del file o la periferica da aprire
            Dim line1 As String = "0"
            Dim line2 As String = "0"
            Dim xmin As Long = 0
            ' Opens the file for reading

            theSourceFile = New FileInfo(path)

            Dim theReader As StreamReader = Nothing
            Try
                theReader = theSourceFile.OpenText()
            Catch ex As FileNotFoundException
                MessageBox.Show(ex.FileName.ToString + " File DXF non trovato!")
                Return

            Catch ex As Exception
                MessageBox.Show("Errore di importazione o file DXF in uso!")
                Return
            End Try
            ' The vertex modules write to the section at the grid's last row index, so the new row
            ' must be added before parsing starts.
            Form_sezioni.SezioniBindingSource.AddNew()


            Try
                Do

                    ' Scans code/value pairs until the EOF marker or the end of the stream. Only
                    ' entities that group 0 opens as POLYLINE or LWPOLYLINE are read, and
                    ' everything else is skipped.
                    GetLineCouple(theReader, line1, line2)
                    If line1 = "0" And line2 = "LWPOLYLINE" Then
                        LWPolylineModule(theReader)

                    End If
                    If line1 = "0" And line2 = "POLYLINE" Then
                        PolylineModule(theReader)

                    End If
                Loop Until line2 = "EOF" OrElse line1 Is Nothing
            Finally
                ' Runs even when a Convert call throws on a malformed value, so the reader is
                ' closed before the exception leaves this sub.
                theReader.DiscardBufferedData()
                theSourceFile = Nothing
                theReader.Close()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Reads one DXF pair: line1 gets the group code and line2 the value. Both are trimmed, and
    ''' either is Nothing at the end of the stream.
    ''' </summary>
    Private Sub GetLineCouple(ByVal theReader As StreamReader, ByRef line1 As String, ByRef line2 As String)

        Dim cInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        Dim theDelimiter As String = cInfo.NumberFormat.CurrencyDecimalSeparator

        line1 = CStr(line2 = "")
        ' Is the file open
        If theReader Is Nothing Then
            Return
        End If

        ' Read first line, trim it
        line1 = theReader.ReadLine()

        If line1 IsNot Nothing Then
            line1 = line1.Trim()
            line1 = line1.Replace(".", theDelimiter(0))
        End If

        line2 = theReader.ReadLine()
        If line2 IsNot Nothing Then
            line2 = line2.Trim()
            line2 = line2.Replace(".", theDelimiter(0))
        End If
    End Sub

    ''' <summary>
    ''' Group 90 gives the vertex count, and each vertex comes as a 10 then a 20. A vertex is stored
    ''' when its 20 arrives, using the last X seen, with indices starting at 0. Reading stops once
    ''' the count is reached; nPoly starts at 1, so only one vertex is read if no 90 comes before
    ''' the coordinates.
    ''' </summary>
    Private Sub LWPolylineModule(ByVal reader As StreamReader)
        Dim line1 = "0"
        Dim line2 = "0"
        Dim x As Double = 0
        Dim y As Double = 0
        Dim z As Double = 0
        Dim i As Integer = 0
        Dim nPoly As Integer = 1
        Dim flag As Integer = 0
        Do

            GetLineCouple(reader, line1, line2)

            If line1 = "90" Then nPoly = Convert.ToInt32(line2)
            If line1 = "70" Then flag = Convert.ToInt32(line2)
            If line1 = "10" Then x = Convert.ToDouble(line2)
            If line1 = "20" Then
                y = Convert.ToDouble(line2)

                SezioneList(Form_sezioni.GrigliaSezioni.Rows.Count - 1).Vertici.Add(New Vertice(i, x, y))
                i += 1
            End If

        Loop Until i >= nPoly OrElse line1 Is Nothing

    End Sub

    ''' <summary>
    ''' Every group 0 starts a new entity and sets inVertex, so the POLYLINE's own 10/20 point is
    ''' skipped. Only VERTEX coordinates are stored, numbered from 1. Reading stops at SEQEND, at
    ''' ENDSEC or at the end of the stream.
    ''' </summary>
    Private Sub PolylineModule(ByVal reader As StreamReader)
        Dim line1 = "0"
        Dim line2 = "0"
        Dim x As Double = 0
        Dim y As Double = 0
        Dim z As Double = 0
        Dim c As Integer = 1
        Dim inVertex As Boolean = False

        Do

            GetLineCouple(reader, line1, line2)

            If line1 = "0" Then inVertex = (line2 = "VERTEX")
            If line1 = "10" Then x = Convert.ToDouble(line2)
            If line1 = "20" AndAlso inVertex Then

                y = Convert.ToDouble(line2)

                SezioneList(Form_sezioni.GrigliaSezioni.Rows.Count - 1).Vertici.Add(New Vertice(c, x, y))
                c += 1

            End If


        Loop Until (line1 = "0" AndAlso line2 = "SEQEND") OrElse line2 = "ENDSEC" OrElse line1 Is Nothing

    End Sub

End Module
