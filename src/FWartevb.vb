''' <summary>
''' Declares the class FWartevb, which adds no members of its own.
''' </summary>
Public Class FWartevb
End Class
