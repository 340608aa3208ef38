Public Class k1k2

End Class
