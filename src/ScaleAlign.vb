''' <summary>
''' Two alignment choices, top as 0 and bottom as 1.
''' </summary>
<CLSCompliant(True)> Public Enum ScaleAlign
    top = 0
    bottom = 1
End Enum
