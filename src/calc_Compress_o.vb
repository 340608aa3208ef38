Public Class calc_Compressão

End Class
