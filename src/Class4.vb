''' <summary>
''' Computes effective section properties of a slender profile: an area and two section moduli, each
''' reduced for plate buckling. Each plate's slenderness comes from its width-to-thickness ratio,
''' sqrt(235/_Geral.fy20) and a buckling coefficient, and its reduction factor sets the width
''' treated as missing. Both moduli iterate, because removing area shifts the centroid, which
''' changes the stress ratio and so the area removed.
''' </summary>
Module Class4
    Public Sub Class4_Properties()
        Dim _Aeff As Double = Class4_Aeff()
        Dim _Wyeff As Double = Class4_Wyeff()
        Dim _Wzeff As Double = Class4_Wzeff()
        Stop
    End Sub
    Private Function Class4_Aeff() As Double
        Dim _k As Double = 0.43
        Dim _b As Double = (_Geral.b - 2 * _Geral.r - _Geral.tw) / 2
        Dim _ep As Double
        Dim _p As Double
        Dim kwei As Double = 1
        _ep = Math.Sqrt(235 / _Geral.fy20)
        ' Slenderness of one outstand: with _Geral.fy20 = 235 the factor is 1, so b/tf = 20 gives
        ' _p = 20 / (28.4 × 0.656) ≈ 1.07.
        _p = _b / _Geral.tf / (28.4 * _ep * Math.Sqrt(_k))
        Dim _al As Double
        Dim _hs As Double = _Geral.h - _Geral.tf / 2
        Dim _Aef1 As Double
        Dim _Aef2 As Double
        If _p <= 0.748 Then
            _al = 1
        Else
            ' For _p = 1.07 this is (1.07 − 0.188) / 1.07² ≈ 0.77, so about 23% of the width is
            ' lost; at or below 0.748 nothing is.
            _al = Math.Min((_p - 0.188) / _p ^ 2, 1)
        End If
        ' Lost area of both outstands of one flange; the return doubles it again to cover two
        ' flanges.
        _Aef1 = 2 * (1 - _al) * _b * _Geral.tf
        _b = _Geral.h - 2 * _Geral.r - 2 * _Geral.tf
        _k = 4
        ' The web is taken in uniform compression: k = 4 and kwei = 1, so the offset below becomes
        ' 0.055 × 4 = 0.22.
        _p = _b / _Geral.tw / (28.4 * _ep * Math.Sqrt(_k))
        If _p <= 0.673 Then
            _al = 1
        Else
            _al = Math.Min((_p - 0.055 * (3 + kwei)) / _p ^ 2, 1)
        End If
        _Aef2 = (1 - _al) * _b * _Geral.tw
        Return _Geral.A - 2 * _Aef1 - _Aef2 'Aef

    End Function
    Private Function Class4_Wyeff() As Double
        Dim _c As Double
        Dim _k As Double = 0.43
        Dim _b As Double = (_Geral.b - 2 * _Geral.r - _Geral.tw) / 2
        Dim _ep As Double
        Dim _p As Double
        Dim kwei As Double = 1
        _ep = Math.Sqrt(235 / _Geral.fy20)
        _p = _b / _Geral.tf / (28.4 * _ep * Math.Sqrt(_k))
        Dim _al As Double
        Dim _hs As Double = _Geral.h - _Geral.tf / 2

        Dim _dsf, _Aef1, _Aef2, _Aef, As1, _iter, _ys, _ese, _hf, _hw, _d1, _d2, _Iftop, _Iwbot, _Ieff, _beff, _Ac As Double
        Dim _Wyeff As Double
        If _p <= 0.748 Then
            _al = 1
        Else
            _al = Math.Min((_p - 0.188) / _p ^ 2, 1)
        End If
        _Aef1 = 2 * (1 - _al) * _b * _Geral.tf
        _b = _Geral.h - 2 * _Geral.r - 2 * _Geral.tf
        _Aef2 = 0
        Do
            _Aef = _Geral.A - _Aef1 - _Aef2
            ' Centroid from first moments about the edge at zero: the full area at h/2 minus each
            ' removed area at its own distance; on the first pass _Aef2 is 0, so _ese adds
            ' nothing.
            _ys = (_Geral.h / 2 * _Geral.A - _hs * _Aef1 - _ese * _Aef2) / _Aef
            _hf = _ys - _Geral.tf - _Geral.r
            _hw = _Geral.h - _ys - _Geral.tf - _Geral.r
            ' Stress ratio from the centroid's distances to the web ends, e.g. _hf = 40 and _hw =
            ' 60 give kwei ≈ −0.67 and _k ≈ 7.81 + 4.19 + 4.35 = 16.35.
            kwei = -_hf / _hw
            _k = 7.81 - 6.29 * kwei + 9.78 * kwei ^ 2
            _p = _b / _Geral.tw / (28.4 * _ep * Math.Sqrt(_k))
            If _p <= 0.673 Then
                _al = 1
            Else
                _al = Math.Min((_p - 0.055 * (3 + kwei)) / _p ^ 2, 1)
            End If
            _beff = _b / (1 - kwei)
            _c = _b - _beff
            _dsf = _al * _beff
            _Ac = 0.4 * _dsf
            As1 = _b - _dsf - _c
            ' The hole of length As1 = (1 − _al) × _beff sits next to the share _Ac kept at the
            ' web end, and _ese is its centre.
            _ese = _Geral.tf + _Geral.r + _b - _Ac - As1 / 2
            _Aef2 = As1 * _Geral.tw
            _iter = Math.Abs((_Geral.h / 2 * _Geral.A - _hs * _Aef1 - _ese * _Aef2) / _Aef - _ys)
        Loop Until _iter < 10 ^ -4

        ' Inertia about the edge by the parallel-axis rule; the lost strips are subtracted, then
        ' _Aef × _ys² moves it to the effective centroid.
        _d1 = _Geral.Iny + _Geral.A * (_Geral.h / 2) ^ 2
        _Iftop = _Aef1 * _Geral.tf ^ 2 / 12 + _Aef1 * _hs ^ 2
        _Iwbot = _Geral.tw * As1 ^ 3 / 12 + _Aef2 * _ese ^ 2
        _d2 = _d1 - _Iftop - _Iwbot
        _Ieff = _d2 - _Aef * _ys ^ 2
        _Wyeff = Math.Min(_Ieff / _ys, _Ieff / (_Geral.h - _ys))

        Return _Wyeff


    End Function
    ''' <summary>
    ''' Same scheme about the other axis, with two equal outstand holes and k depending on kwei =
    ''' _csh / _zs, repeated until _zs changes by at most 1e-4.
    ''' </summary>
    Private Function Class4_Wzeff() As Double
        Dim _k As Double
        Dim _b As Double = (_Geral.b - 2 * _Geral.r - _Geral.tw) / 2
        Dim _ep As Double
        Dim _p As Double
        Dim kwei As Double
        _ep = Math.Sqrt(235 / _Geral.fy20)

        Dim _beff As Double
        Dim _dsf As Double = 0
        Dim _Aef As Double = 0
        Dim _Ae As Double
        Dim _csh As Double
        Dim _zs As Double
        Dim _ezs As Double
        Dim _d1 As Double
        Dim _d2 As Double
        Dim _d3 As Double

        Dim _al As Double
        Dim _Weff As Double
        Do
            _Ae = _Geral.A - 2 * _Aef
            _zs = (_Geral.b / 2 * _Geral.A - 2 * _Aef * _dsf) / _Ae
            _csh = _zs + _Geral.tw / 2 + _Geral.r - _Geral.b / 2
            _ezs = _zs
            kwei = _csh / _ezs
            _k = 0.57 - 0.21 * kwei + 0.07 * kwei ^ 2
            _p = _b / _Geral.tf / (28.4 * _ep * Math.Sqrt(_k))
            If _p <= 0.748 Then
                _al = 1
            Else
                _al = Math.Min((_p - 0.188) / _p ^ 2, 1)
            End If
            _beff = (1 - _al) * (_Geral.b - _Geral.tw - 2 * _Geral.r) / 2
            _dsf = _beff / 2
            _Aef = _beff * _Geral.tf
        Loop Until Math.Abs((_Geral.b / 2 * _Geral.A - 2 * _Aef * _dsf) / _Ae - _zs) <= 10 ^ -4

        _d1 = _Geral.Inz + _Geral.A * (_Geral.b / 2) ^ 2
        _d2 = _Geral.tf * _beff ^ 3 / 12 + _Aef * _dsf ^ 2
        _d3 = _d1 - (2 * _d2)
        _Weff = _d3 - _Ae * _zs ^ 2
        ' The smaller modulus belongs to the extreme fibre farther from the centroid.
        Return (Math.Min(_Weff / _zs, _Weff / (_Geral.b - _zs)))
    End Function
End Module
