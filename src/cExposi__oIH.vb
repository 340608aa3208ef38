Public Class cExposiçãoIH

End Class
