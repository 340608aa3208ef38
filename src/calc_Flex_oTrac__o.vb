Public Class calc_FlexãoTracção

End Class
