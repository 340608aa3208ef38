Public Class Curvas

    Friend Sub CalcMechanicResponse(ByVal tipo As enumMechanicResponseType)
    End Sub
End Class
