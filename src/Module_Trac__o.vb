Module _Tracção
    ''' <summary>
    ''' Design tension resistance [kN] at temperature teta: A [cm2], fy [MPa].
    ''' </summary>
    Public Function calcNtrac(ByVal A As Double, ByVal teta As Double, ByVal fy As Double) As Double
        Return kfy(teta) * A * fy / (10 * gamaMfi)
    End Function
End Module
