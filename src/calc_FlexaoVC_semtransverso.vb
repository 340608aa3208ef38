Public Class calc_FlexãoVC_semtransverso

End Class
