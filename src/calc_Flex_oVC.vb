Public Class calc_FlexãoVC

End Class
