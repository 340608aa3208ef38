Public Class Dialog2

End Class
