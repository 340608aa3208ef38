Public Class ResultadosFlexãoComposta

End Class
