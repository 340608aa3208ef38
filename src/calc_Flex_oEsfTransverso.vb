Public Class calc_FlexãoEsfTransverso

End Class
