' Wraps one Glu tessellator handle in a structure whose sequential layout keeps its declared field
' order when marshalled.
Imports System.Runtime.InteropServices
<CLSCompliant(True)> <StructLayout(LayoutKind.Sequential)> Public Structure myTessellator
    Public t As Tao.OpenGl.Glu.GLUtesselator
End Structure
