Public Class Dialog4

End Class
