Public Class FLastgaengeStrom

End Class
