Public Class calc_EsforçoTransverso

End Class
