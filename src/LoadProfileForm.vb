Public Class LoadProfileForm
End Class
