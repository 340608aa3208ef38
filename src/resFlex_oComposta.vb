Public Class resFlexãoComposta

End Class
