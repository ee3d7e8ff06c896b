Public Class EntryForm

End Class
