Module mathlib


    Public Function normdist(ByVal ave As Double, ByVal stdev As Double) As Double

        'Generates normally distributed random number
        'derived from Press et al. 1994
        Dim x, y, r As Double

        ' Polar Box-Muller method: redraw until the point falls inside the unit circle.
        Do
            x = 2 * Rnd() - 1
            y = 2 * Rnd() - 1
            r = x * x + y * y
        Loop Until r < 1

        r = Math.Sqrt(-2 * Math.Log(r) / r)

        normdist = ave + x * r * stdev


    End Function

    ''' <summary>
    ''' Converts degrees to radians, so 80 gives about 1.396.
    ''' </summary>
    Public Function degrad(ByVal aval As Decimal) As Double

        degrad = aval / 180 * Math.PI

    End Function

    ''' <summary>
    ''' Share of pillar strength that one large discontinuity takes from a pillar of the given W:H,
    ''' 0 to 1. A plane at or below the 30 degree friction angle holds and takes nothing; a steeper
    ''' one can slide by the part friction does not hold, 1 - tan(30)/tan(dip). It cuts the whole
    ''' pillar while it runs out through both side walls (tan(dip) < 1 / (W:H)), and only
    ''' 1 / (W:H * tan(dip)) of it when steeper, which falls to nothing for vertical planes.
    ''' </summary>
    Public Function DDF(ByVal dip As Double, ByVal wh As Double) As Double
        If dip <= degrad(30) Or dip >= Math.PI / 2 Then Return 0
        Return (1 - Math.Tan(degrad(30)) / Math.Tan(dip)) * Math.Min(1, 1 / (wh * Math.Tan(dip)))
    End Function

    ''' <summary>
    ''' Share of pillars that a discontinuity crosses: the pillar width over the spacing, at most 1.
    ''' </summary>
    Public Function FF(ByVal width As Double, ByVal spacing As Double) As Double
        Return Math.Min(1, width / spacing)
    End Function

End Module
