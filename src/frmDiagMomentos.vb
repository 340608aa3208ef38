Public Class frmDiagMomentos

End Class
