Partial Class Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents TreeGroupBox As System.Windows.Forms.GroupBox

End Class
