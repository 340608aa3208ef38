Public Class frmMomCargLat

End Class
