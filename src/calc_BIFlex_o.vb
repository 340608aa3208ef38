Public Class calc_BIFlexão

End Class
