Public Class cExposiçãoL

End Class
