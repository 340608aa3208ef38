Public Class fl_nAtingeTecto

End Class
