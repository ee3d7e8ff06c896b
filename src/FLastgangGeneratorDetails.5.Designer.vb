Partial Class FLastgangGeneratorDetails
    Inherits System.Windows.Forms.Form

End Class
