''' <summary>
''' Holds a Control with its left, top, width, height and font size as Double values.
''' </summary>
Public Class ControlPlacement
    Public csControl As Control
    Public csLeft As Double
    Public csTop As Double
    Public csWidth As Double
    Public csHeight As Double
    Public csFontSize As Double

End Class
