Public Class frmMomExt

End Class
