Partial Class FLastgangGenerator
    Inherits System.Windows.Forms.Form

End Class
