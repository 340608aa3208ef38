Public Class pCamadas

End Class
