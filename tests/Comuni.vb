Imports System.IO
Imports System.Reflection

''' <summary>What several test classes share.</summary>
Module Comuni

    ''' <summary>The repository's data/ folder, found upwards from the test binaries.</summary>
    Function Cartella_dati_progetto() As String
        Dim d As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(d.FullName, "data", "PROFILI"))
            d = d.Parent
        Loop
        Return Path.Combine(d.FullName, "data")
    End Function

    ''' <summary>Raises a left-button mouse event (OnMouseDown, OnMouseClick, ...) on box at pixel.</summary>
    Sub Mouse_su(box As Control, evento As String, pixel As Point, Optional clicks As Integer = 1)
        GetType(Control).GetMethod(evento, BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(box, {New MouseEventArgs(MouseButtons.Left, clicks, pixel.X, pixel.Y, 0)})
    End Sub

    ''' <summary>
    ''' Runs azione while a timer closes any message box it opens; gives the number of boxes closed.
    ''' </summary>
    Function Messaggi_chiusi(ByVal azione As Action) As Integer
        Dim chiusi As Integer = 0
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType.Name.Contains("MessageBox") Then f.Close() : chiusi += 1
                               Next
                           End Sub
        t.Start()
        azione()
        t.Dispose()
        Return chiusi
    End Function

End Module
