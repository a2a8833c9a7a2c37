' Stand-in for DevComponents' BubbleButton (DevComponents.WinUI), which no package registry serves.
' It holds only what the designers set: Name, Image, ImageLarge and TooltipText.
Imports System.ComponentModel

Namespace DevComponents.WinUI
    Public Class BubbleButton
        Inherits Component

        Public Property Name As String
        Public Property Image As Image
        Public Property ImageLarge As Image
        Public Property TooltipText As String
    End Class
End Namespace
