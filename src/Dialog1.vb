Public Class Dialog1

End Class
