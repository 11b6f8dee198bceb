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


        Dim x As Double
        Dim pi As Double
        pi = 4 * Math.Atan(1)

        x = CDbl(aval / 180) * pi
        degrad = x

    End Function

End Module
