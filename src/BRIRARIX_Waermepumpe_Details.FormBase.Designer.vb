Partial Class BRIRARIX_Waermepumpe_Details
    Inherits System.Windows.Forms.Form

End Class
