Public Class TransparentPanel
    Inherits Panel

    ' Needed for Transparency to work.
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H20 is WS_EX_TRANSPARENT: windows below paint first and show through the panel.
            cp.ExStyle = cp.ExStyle Or &H20
            Return cp
        End Get
    End Property

    ' Disable background painting to speed up repainting.
    Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
        ' Stub out so we don't do any default painting.
    End Sub

End Class
