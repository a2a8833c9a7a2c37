''' <summary>
''' Lists the DXF profiles found in the data folder's PROFILI subfolders, loads the chosen one's
''' polyline vertices into a Profilato, draws it and shows its section properties in a property
''' grid. Picking a tree node calls Importa_dxf, which reads the file as group-code/value line pairs
''' through GetLineCouple and hands each polyline entity to LWPolylineModule or PolylineModule;
''' these append to the same prf. Box1 draws through _Tranform, which is shared with _ZoomActions,
''' so zoom, resize and splitter moves refit the view to the extents held in _Rectangle. When
''' BARICENTRI is visible, the profile can be copied into its last polygon.
''' </summary>
Public Class PROFILARIO
    Dim _Rectangle As Rectangle
    Dim _ZoomActions As ZoomActions
    Dim _Tranform As System.Drawing.Drawing2D.Matrix
    Dim _Tranform2 As System.Drawing.Drawing2D.Matrix
    Dim MaxXs As Single, MinXs As Single, MaxYs As Single, MinYs As Single
    Dim scala As Single
    Public prf As Profilato
    Public NomeProfilo As String
    Dim theSourceFile As System.IO.FileInfo
    Sub New()

        InitializeComponent()
        ' _Tranform is handed to ZoomActions and also applied in Box1_Paint, so zoom changes show
        ' up in the drawing; _Tranform2 is not changed here and keeps the header text at device
        ' coordinates.
        _Tranform = New Drawing2D.Matrix
        _Tranform2 = New Drawing2D.Matrix
        _ZoomActions = New ZoomActions(Box1, _Tranform)
        _ZoomActions.Fattore_di_zoom = 1.1

    End Sub
    Private Sub PROFILARIO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opened from BARICENTRI, the profile can be exported into it as from Form_sezioni.
        If BARICENTRI.Visible Then btnEsporta.Visible = True
        Try
            Crea_sommario()
        Catch ex As System.IO.DirectoryNotFoundException
            MessageBox.Show("Cartella dei profili non trovata: " & DICHIARAZIONE_VARIABILI.Cartella_dati & "\PROFILI\")
        End Try

    End Sub
    Private Sub Sommario_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Sommario.AfterSelect
        ' Only the profiles, not the family folders, are files.
        If e.Node.Parent Is Nothing Then Exit Sub
        NomeProfilo = e.Node.Text
        ' The file path is rebuilt from the parent node (family folder) and the node text, with
        ' the ".dxf" that Crea_sommario stripped put back.
        Importa_dxf(DICHIARAZIONE_VARIABILI.Cartella_dati & "\PROFILI\" & e.Node.Parent.Text & "\" & e.Node.Text & ".dxf")
        If prf IsNot Nothing AndAlso prf.Vertici.Count = 0 Then MessageBox.Show("Nessuna polilinea nel profilo " & NomeProfilo & "!")
        ' Refits the view to the newly loaded profile by reusing the zoom-extents handler.
        ToolStripButton11_Click(sender, e)
    End Sub
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        If prf Is Nothing OrElse prf.Vertici.Count = 0 Then Exit Sub
        Ingombro()
        ' Ingombro must run first because the drawing rectangle is built from the extents it fills
        ' in.
        _Rectangle = ZoomActions.Rettangolo_disegno(MinXs, MinYs, MaxXs, MaxYs)
        _ZoomActions.ZoomAll(_Rectangle)
    End Sub
    Private Sub Box1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Box1.MouseMove
        Dim PuntoAssoluto As PointF
        Dim Punto As New Point
        Punto.X = e.X
        Punto.Y = e.Y
        PuntoAssoluto = _ZoomActions.PointFromDeviceToAbsolute(Punto, _Tranform)
        ' The shown Y is the negated absolute Y; the minus turns the formatted string back into a
        ' number.
        lblStatus.Text = "X= " & Format(PuntoAssoluto.X, "0.00") & " ; Y= " & -Format(PuntoAssoluto.Y, "0.00")
    End Sub
    Private Sub Box1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Box1.Paint

        ' Properties are recomputed on every repaint, so the grid always matches the current prf;
        ' with no profile loaded, the exception is caught inside the call.
        Call Aggiorna_proprietà_inerziali()
        e.Graphics.Transform = _Tranform
        If AntialiasToolStripMenuItem.Checked = True Then
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Else
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.None
        End If
        Try
            If prf.Vertici.Count <> 0 Then
                prf.Draw(e.Graphics)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Converts the vertices to a polygon, has Proprietà.Proprietà_singolo fill a 16-slot array,
    ''' and copies slots into prf: 1 area, 4–6 inertias about the origin, 7–8 centroid, 9–11
    ''' centroidal inertias.
    ''' </summary>
    Private Sub Aggiorna_proprietà_inerziali()
        Dim PuntiPoligono As List(Of PointF)
        Dim proprieta_inerziali() As Single

        Try
            PuntiPoligono = New List(Of PointF)
            For Each v As Vertice In prf.Vertici
                PuntiPoligono.Add(New PointF(v.X, v.Y))
            Next

            ReDim proprieta_inerziali(15)
            Proprietà.Proprietà_singolo(PuntiPoligono.ToArray, proprieta_inerziali)

            prf.Area = proprieta_inerziali(1)
            prf.xg = proprieta_inerziali(7)
            prf.yg = proprieta_inerziali(8)
            prf.Ixg = proprieta_inerziali(9)
            prf.Iyg = proprieta_inerziali(10)
            prf.Ixyg = proprieta_inerziali(11)
            prf.Ix = proprieta_inerziali(4)
            prf.Iy = proprieta_inerziali(5)
            prf.Ixy = proprieta_inerziali(6)

            If prf.Ixg - prf.Iyg = 0 And prf.Ixyg = 0 Then
                prf.θ = Math.Atan(1) * 2
            Else
                ' When Ixg equals Iyg and Ixyg does not vanish, the division gives ±∞ and θ is ±45°;
                ' with Ixyg = 0 too every axis is principal and θ is set to π/2 (90°) above.
                prf.θ = 0.5 * Math.Atan((2 * prf.Ixyg) / (prf.Iyg - prf.Ixg))
            End If

            ' Rotating the centroidal inertias by θ gives the principal values; with the example
            ' above, Iξ ≈ 4.414 and Iη ≈ 1.586, and their sum stays 6 = Ixg + Iyg.
            prf.Iξ = prf.Ixg * Math.Pow(Math.Cos(prf.θ), 2) + prf.Iyg * Math.Pow(Math.Sin(prf.θ), 2) - 2 * prf.Ixyg * Math.Sin(prf.θ) * Math.Cos(prf.θ)
            prf.Iη = prf.Ixg * Math.Pow(Math.Sin(prf.θ), 2) + prf.Iyg * Math.Pow(Math.Cos(prf.θ), 2) + 2 * prf.Ixyg * Math.Sin(prf.θ) * Math.Cos(prf.θ)

            ' θ is used in radians above and only stored in degrees at the end.
            prf.θ = prf.θ * 180 / Math.PI

            GRDProprietà.SelectedObject = prf


        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' A second Paint handler for Box1 that resets the transform so the profile name is written
    ''' unscaled, whatever the zoom.
    ''' </summary>
    Private Sub Intestazione(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Box1.Paint
        e.Graphics.Transform = _Tranform2
        e.Graphics.DrawString(NomeProfilo, New Font("Arial", 14), Brushes.Blue, Box1.Location)

    End Sub
    Private Sub Crea_sommario()
        Dim iP As Integer
        Sommario.Nodes.Clear()
        Dim dir As New System.IO.DirectoryInfo(DICHIARAZIONE_VARIABILI.Cartella_dati & "\PROFILI\")
        Dim files As System.IO.FileInfo
        Dim dirs As System.IO.DirectoryInfo

        ' Each family folder becomes a bold top-level node, sorted by name; the folder just added
        ' is always the last node, so its index is Count − 1.
        For Each dirs In dir.GetDirectories.OrderBy(Function(d) d.Name)
            Sommario.Nodes.Add(dirs.Name)
            iP = Sommario.Nodes.Count
            Sommario.Nodes(iP - 1).NodeFont = New Font(Sommario.Font.Name, Sommario.Font.Size, FontStyle.Bold)
            For Each files In dirs.GetFiles.OrderBy(Function(f) f.Name)
                iP = Sommario.Nodes.Count
                If files.Extension = ".dxf" Then
                    ' The last four characters (".dxf") are cut off, so the node shows only the
                    ' profile name.
                    Sommario.Nodes(iP - 1).Nodes.Add(files.Name.Substring(0, files.Name.Length - 4))
                End If
            Next

        Next
    End Sub
    Private Sub btnESCI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnESCI.Click
        Me.Close()
        prf = Nothing
        NomeProfilo = ""

    End Sub
    ''' <summary>
    ''' Needs at least one vertex, since it seeds the extents from Vertici(0); callers check the
    ''' count before calling.
    ''' </summary>
    Private Sub Ingombro()


        MaxXs = prf.Vertici(0).X
        MaxYs = prf.Vertici(0).Y
        MinXs = prf.Vertici(0).X
        MinYs = prf.Vertici(0).Y
        For Each v As Vertice In prf.Vertici
            If v.X > MaxXs Then MaxXs = v.X
            If v.Y > MaxYs Then MaxYs = v.Y
            If v.X < MinXs Then MinXs = v.X
            If v.Y < MinYs Then MinYs = v.Y
        Next

    End Sub
    Friend Sub Importa_dxf(ByVal textFile As String)
        Dim line1 As String = "0", line2 As String = "0", fsstring As Int64 = 0

        theSourceFile = New System.IO.FileInfo(textFile)
        Dim reader As System.IO.StreamReader = Nothing
        Try
            reader = theSourceFile.OpenText()
        Catch ex As System.IO.FileNotFoundException
            MessageBox.Show(ex.FileName.ToString & " Profilo non trovato!")
            Return
        Catch
            MessageBox.Show("Errore di apertura o profilo in uso!")
            Return
        End Try
        ' prf is replaced only once the file has opened, so a failed open leaves the previous
        ' profile in place.
        prf = Nothing
        prf = New Profilato      'Inserisco un nuovo profilo
        Try
            ' Each step reads one group code and its value; an entity starts with code "0", and
            ' the loop runs until the "EOF" marker or the end of the stream.
            Do

                GetLineCouple(reader, line1, line2)

                If line1 = "0" And line2 = "LWPOLYLINE" Then
                    LWPolylineModule(reader)
                End If
                If line1 = "0" And line2 = "POLYLINE" Then
                    PolylineModule(reader)
                End If
            Loop While line2 <> "EOF" AndAlso line2 IsNot Nothing


        Finally
            ' The Finally closes the reader even if a conversion in a polyline reader throws.
            reader.DiscardBufferedData()
            theSourceFile = Nothing
            reader.Close()
        End Try
    End Sub
    Private Sub GetLineCouple(ByVal theReader As System.IO.StreamReader, ByRef line1 As String, ByRef line2 As String)

        Dim myCI As System.Globalization.CultureInfo
        Dim myNFI As System.Globalization.NumberFormatInfo
        Dim strSeparatoreDecimale As String

        myCI = System.Threading.Thread.CurrentThread.CurrentCulture
        myNFI = myCI.NumberFormat
        strSeparatoreDecimale = myNFI.CurrencyDecimalSeparator

        ' Sets a starting value that is overwritten by the read below, except when there is no
        ' reader.
        line1 = (line2 = "")

        If (theReader Is Nothing) Then Return
        'Read next line
        line1 = theReader.ReadLine()
        If line1 IsNot Nothing Then
            line1 = line1.Trim()
            line1 = line1.Replace(".", strSeparatoreDecimale(0))
        End If
        ' At the end of the stream ReadLine returns Nothing, which the callers' loops test for.
        line2 = theReader.ReadLine()
        If line2 IsNot Nothing Then
            line2 = line2.Trim()
            line2 = line2.Replace(".", strSeparatoreDecimale(0))
        End If

    End Sub
    Private Sub LWPolylineModule(ByVal reader As System.IO.StreamReader)
        Dim line1 As String = "0", line2 As String = "0"
        Dim x2 As Double = 0, y2 As Double = 0, x3 As Double = 0, y3 As Double = 0
        ' Chiuso starts at 1 until code 90 supplies the vertex count; the loop ends once that many
        ' vertices have been read.
        Dim NumVert As Integer = 0, Chiuso As Integer = 1, flg As Integer = 0
        Do
            GetLineCouple(reader, line1, line2)
            If line1 = "90" Then
                Chiuso = Convert.ToInt32(line2)
            End If
            If line1 = "70" Then
                flg = Convert.ToInt32(line2)
            End If
            If line1 = "10" Then
                x2 = Convert.ToDouble(line2)
            End If
            ' Code 10 only stores X; the vertex is added when its Y (code 20) arrives, pairing it
            ' with the most recent X.
            If line1 = "20" Then
                y2 = Convert.ToDouble(line2)

                ' Vertices of a lightweight polyline are numbered from 0.
                prf.Vertici.Add(New Vertice(NumVert, x2, y2))

                NumVert = NumVert + 1
            End If

        Loop While NumVert < Chiuso AndAlso line2 IsNot Nothing

    End Sub
    Private Sub PolylineModule(ByVal reader As System.IO.StreamReader)
        Dim line1 As String = "0", line2 As String = "0"
        Dim x2 As Double = 0, y2 As Double = 0, x3 As Double = 0, y3 As Double = 0
        Dim NumVert As Integer = 1
        Dim inVertex As Boolean = False
        Do
            GetLineCouple(reader, line1, line2)

            ' Every "0" code starts a new sub-entity, so inVertex is true only between a VERTEX
            ' and the next entity.
            If line1 = "0" Then inVertex = (line2 = "VERTEX")
            If line1 = "10" Then
                x2 = Convert.ToDouble(line2)
            End If
            ' Requiring inVertex skips the POLYLINE header's own 10/20 point, which is not a
            ' vertex.
            If line1 = "20" AndAlso inVertex Then
                y2 = Convert.ToDouble(line2)

                ' Vertices from an old-style polyline are numbered from 1, unlike
                ' LWPolylineModule.
                prf.Vertici.Add(New Vertice(NumVert, x2, y2))

                NumVert = NumVert + 1
            End If

        Loop Until (line1 = "0" AndAlso line2 = "SEQEND") OrElse line2 = "ENDSEC" OrElse line2 Is Nothing

    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        _ZoomActions.ZoomLess()
    End Sub
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        _ZoomActions.ZoomPlus()
    End Sub
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsporta.Click
        ' Export requires BARICENTRI to be open and a loaded profile that has vertices.
        If BARICENTRI.Visible AndAlso prf IsNot Nothing AndAlso prf.Vertici.Count > 0 Then
            BARICENTRI.PoligoniBindingSource.AddNew()
            ' AddNew's polygon starts with a vertex at the origin, which is not part of the profile.
            POLIGONI(POLIGONI.Count - 1).Vertici.Clear()
            For Each v As Vertice In prf.Vertici
                ' New Vertice objects are created, so later edits in BARICENTRI do not touch prf.
                POLIGONI(POLIGONI.Count - 1).Vertici.Add(New Vertice(v.N_ro, v.X, v.Y))
            Next
            ' The form closes before BARICENTRI refits its view to include the new polygon.
            Me.Close()
            BARICENTRI.btnZoomTutto_Click(sender, e)
        End If


    End Sub

    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        Dim bmp As Bitmap = Hardcopy.CreateBitmap(Box1)
        Clipboard.SetImage(bmp)  'salvo l'immagine negli appunti
        ' Under Mono the clipboard keeps this very bitmap and serialises it on each request, so it
        ' is not disposed here.
    End Sub
    Private Sub PROFILARIO_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            ' Refits the last drawing rectangle to the new client size; any exception from the
            ' zoom is caught and ignored.
            _ZoomActions.ZoomAll(_Rectangle)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub SplitContainer1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved, SplitContainer2.SplitterMoved
        Try
            _ZoomActions.ZoomAll(_Rectangle)
        Catch ex As Exception
        End Try

    End Sub


End Class
