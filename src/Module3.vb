Imports System
Imports DevComponents.BubbleBar
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging


Module Module3
    ''' <summary>
    ''' Has the control draw itself into a bitmap of its size, so windows covering it are not
    ''' copied. The caller owns the returned Bitmap.
    ''' </summary>
    Public Class Hardcopy
        Public Shared Function CreateBitmap(ByVal Control As Control) As Bitmap
            Dim bitmap As Bitmap = New Bitmap(Control.Width, Control.Height)
            Control.DrawToBitmap(bitmap, New Rectangle(0, 0, Control.Width, Control.Height))
            Return bitmap
        End Function
    End Class

    ''' <summary>
    ''' Starts an on-screen keyboard of the data folder (programma is "\name.exe"); these are
    ''' Windows programs, and where one is missing the user is told so.
    ''' </summary>
    Public Sub Avvia_tastiera(ByVal programma As String)
        If IO.File.Exists(Cartella_dati & programma) Then
            System.Diagnostics.Process.Start(Cartella_dati & programma)
        Else
            MsgBox("Tastiera virtuale non trovata: " & Cartella_dati & programma, MsgBoxStyle.Information)
        End If
    End Sub
End Module
