Public Class frmMomCLatExtr

End Class
