''' <summary>
''' A cross-section of the sections archive: number, shape (FORMA), description, the dimensions
''' of its standard shape and its outline vertices.
''' </summary>
Public Class Sezione
    Public Property NUMERO As Integer
    Public Property FORMA As String
    Public Property DESCRIZIONE As String
    Public Property B1 As Single
    Public Property B2 As Single
    Public Property B3 As Single
    Public Property B4 As Single
    Public Property H As Single
    Public Property c1 As Single
    Public Property c2 As Single
    Public Property c3 As Single
    Public Property s1 As Single
    Public Property s2 As Single
    Public Property s3 As Single
    Public Property s4 As Single
    Public Property s5 As Single
    Public Property s6 As Single
    Public Property s7 As Single
    Public Property s8 As Single
    Public Property s9 As Single
    Public Property s10 As Single
    Public Property s11 As Single
    Public Property Vertici As New Vertici

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Arguments in the order the wizard passes them: number, shape, description, B1..B4, H,
    ''' c1..c3, s1..s11 (Nothing for the dimensions a shape does not use).
    ''' </summary>
    Public Sub New(ByVal NUMERO As Integer, ByVal FORMA As String, ByVal DESCRIZIONE As String, _
                   ByVal B1 As Single, ByVal B2 As Single, ByVal B3 As Single, ByVal B4 As Single, ByVal H As Single, _
                   ByVal c1 As Single, ByVal c2 As Single, ByVal c3 As Single, _
                   ByVal s1 As Single, ByVal s2 As Single, ByVal s3 As Single, ByVal s4 As Single, ByVal s5 As Single, _
                   ByVal s6 As Single, ByVal s7 As Single, ByVal s8 As Single, ByVal s9 As Single, ByVal s10 As Single, ByVal s11 As Single)
        Me.NUMERO = NUMERO : Me.FORMA = FORMA : Me.DESCRIZIONE = DESCRIZIONE
        Me.B1 = B1 : Me.B2 = B2 : Me.B3 = B3 : Me.B4 = B4 : Me.H = H
        Me.c1 = c1 : Me.c2 = c2 : Me.c3 = c3
        Me.s1 = s1 : Me.s2 = s2 : Me.s3 = s3 : Me.s4 = s4 : Me.s5 = s5 : Me.s6 = s6
        Me.s7 = s7 : Me.s8 = s8 : Me.s9 = s9 : Me.s10 = s10 : Me.s11 = s11
    End Sub
End Class
