Imports CALNEVEX

''' <summary>CtlGL on this host: its context comes from the GLX stand-in stubs/Tao.Platform.Windows (Glx.vb).</summary>
Public Class GLTests

    <Fact>
    Public Sub Initialize_e_un_fotogramma_letto_col_suo_colore()
        Dim sfondo = Color.FromArgb(200, 40, 90)
        Using f As New Form With {.ClientSize = New Size(160, 120)}
            Dim c As New CtlGL With {.Dock = DockStyle.Fill, .BackColor = sfondo}
            f.Controls.Add(c)
            f.Show()
            Application.DoEvents()
            Assert.True(c.Initialize(100, 32, 24, False))
            c.NewList(0)
            c.Set_Color(Color.Yellow)
            c.GBegin(GLPrimitive.Triangles)    ' seen from +X, world X to the right and Z up
            c.Vertex3d(-50, 0, -50) : c.Vertex3d(50, 0, -50) : c.Vertex3d(0, 0, 50)
            c.GEnd()
            c.EndList(0)
            Using b = c.GrabImage()
                Assert.Equal(sfondo.ToArgb(), b.GetPixel(2, 2).ToArgb())
                Assert.Equal(Color.Yellow.ToArgb(), b.GetPixel(80, 60).ToArgb())
            End Using
            ' A contour that crosses itself: GLU asks the combine callback for the crossing point,
            ' and both lobes of the bow tie are filled.
            c.NewList(0)
            Dim t = c.gluNewTess()
            c.GluTessCallBack(t)
            c.gluTessBeginPolygon(t) : c.gluTessBeginContour(t)
            For Each v As Double() In {New Double() {-50, 0, -50}, New Double() {50, 0, 50}, New Double() {50, 0, -50}, New Double() {-50, 0, 50}}
                c.TessVertex(t, v)
            Next
            c.gluTessEndContour(t) : c.gluTessEndPolygon(t)
            c.EndList(0)
            Using b = c.GrabImage()
                Assert.Equal(Color.Yellow.ToArgb(), b.GetPixel(62, 60).ToArgb())
                Assert.Equal(Color.Yellow.ToArgb(), b.GetPixel(100, 60).ToArgb())
                Assert.Equal(sfondo.ToArgb(), b.GetPixel(80, 42).ToArgb())
            End Using
            c.chiudi_GL()
        End Using
    End Sub

End Class
