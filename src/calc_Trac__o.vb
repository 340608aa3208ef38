Public Class calc_Tracção

End Class
