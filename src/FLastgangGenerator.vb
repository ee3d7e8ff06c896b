Imports System.Math

Partial Public Class FLastgangGenerator
    Inherits System.Windows.Forms.Form

End Class
