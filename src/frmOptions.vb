Public Class frmOptions

End Class
