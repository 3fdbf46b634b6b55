''' <summary>
''' Class of the window that the wizard's Fonts button opens; it declares no members here.
''' </summary>
Public Class fonts

End Class
