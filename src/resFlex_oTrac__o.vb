Public Class resFlexãoTracção

End Class
