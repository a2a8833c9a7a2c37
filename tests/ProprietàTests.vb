Imports System.IO
Imports CALNEVEX

' The forms and the program's globals are shared, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ProprietàTests

    Private Shared Function Calcola(ByVal punti As PointF()) As Single()
        Dim p(15) As Single
        Proprietà.Proprietà_singolo(punti, p)
        Return p
    End Function

    <Fact>
    Public Sub Rettangolo_30x50_con_i_valori_a_mano()
        Dim p = Calcola({New PointF(0, 0), New PointF(30, 0), New PointF(30, 50), New PointF(0, 50)})
        Assert.Equal(1500, p(1), 2)
        Assert.Equal(15, p(7), 3)
        Assert.Equal(25, p(8), 3)
        Assert.Equal(312500, p(9), 0)
        Assert.Equal(112500, p(10), 0)
        Assert.Equal(0, p(11), 1)
    End Sub

    <Fact>
    Public Sub Verso_orario_cambia_il_segno_non_il_baricentro()
        Dim p = Calcola({New PointF(0, 50), New PointF(30, 50), New PointF(30, 0), New PointF(0, 0)})
        Assert.Equal(-1500, p(1), 2)
        Assert.Equal(-312500, p(9), 0)
        Assert.Equal(15, p(7), 3)
        Assert.Equal(25, p(8), 3)
    End Sub

    <Fact>
    Public Sub Angolare_a_lati_uguali_ha_assi_principali_a_45_gradi()
        ' L 10 x 10, spessore 1: A = 19, xg = yg = 54.5/19, Ixg = Iyg = 1009/3 - 19 yg², Ixyg = 49.75 - 19 xg yg.
        Dim p = Calcola({New PointF(0, 0), New PointF(10, 0), New PointF(10, 1), New PointF(1, 1), New PointF(1, 10), New PointF(0, 10)})
        Dim g As Double = 54.5 / 19
        Assert.Equal(19, p(1), 3)
        Assert.Equal(g, p(7), 3)
        Assert.Equal(g, p(8), 3)
        Assert.Equal(1009 / 3 - 19 * g * g, p(9), 1)
        Assert.Equal(49.75 - 19 * g * g, p(11), 1)
        Assert.Equal(45, Math.Abs(p(14)), 2)
        Assert.Equal(p(9) + Math.Abs(p(11)), Math.Max(p(12), p(13)), 1)
        Assert.Equal(p(9) - Math.Abs(p(11)), Math.Min(p(12), p(13)), 1)
    End Sub

    <Fact>
    Public Sub Staffa_di_un_rombo_rientra_anche_ai_vertici_in_alto_e_in_basso()
        ' Vertices 1 to 4 run clockwise on screen; 0 and 5 repeat the last and the first.
        Dim rombo = {New PointF(0, 5), New PointF(5, 0), New PointF(10, 5), New PointF(5, 10), New PointF(0, 5), New PointF(5, 0)}
        Dim staffa(5) As PointF
        DISEGNO.Poligono_offset(4, rombo, staffa, 1)
        Assert.Equal({5, 1.414, 8.586, 5, 5, 8.586, 1.414, 5}, staffa.Skip(1).Take(4).SelectMany(Function(p) {Math.Round(p.X, 3), Math.Round(p.Y, 3)}))
    End Sub

    <Fact>
    Public Sub Meno_di_tre_punti_danno_valori_finiti()
        For Each punti As PointF() In {New PointF() {}, New PointF() {New PointF(3, 4)}, New PointF() {New PointF(0, 0), New PointF(2, 2)}}
            Dim p = Calcola(punti)
            For i = 1 To 14
                Assert.False(Single.IsNaN(p(i)) OrElse Single.IsInfinity(p(i)))
            Next
        Next
    End Sub

    <Fact>
    Public Sub Rapporto_RTF_si_carica_nel_RichTextBox_con_il_suo_testo()
        Dim sw As New StringWriter
        Dim writer As New RtfAnsiTextWriter(sw, New Font("Century Gothic", 8))
        writer.FontSize = 8
        writer.Bold = True
        writer.WriteString("Iξ = {1}")
        writer.NewParagraph(RtfAnsiTextWriter.Align.Center)
        writer.BeginRow(50, 50, 50, 50, 50)
        writer.DeclareCell(500, Color.Black.ToArgb(), RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
        writer.BeginCell()
        writer.WriteString("N°")
        writer.EndCell()
        writer.EndRow()
        writer.Generate()
        Using box As New RichTextBox
            box.Rtf = sw.ToString()
            Assert.Contains("Iξ = {1}", box.Text)
            Assert.Contains("N°", box.Text)
        End Using
    End Sub
End Class
