Public Class frmSteelProperties

End Class
