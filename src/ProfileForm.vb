Public Class ProfileForm

End Class
