Public Class Wave
    Public C, L, T, d, H1, T1, H2, T2, ep As Double
    Public time As Double
    Public retZ As Double
    Public x As Double
    Public retPos, pt, Vector, Cpt, Ipos As Point
    Public Sub Soliton(H As Double, d As Double)
        Dim ep As Double
        Dim g As Double = 9.81
        ep = H / d
        ' Worked example: H=1, d=10 gives ep=0.1 and C≈1.0485×9.905≈10.39.
        Me.C = (1 + 0.5 * ep - 0.15 * ep * ep) * Math.Sqrt(g * d)
        Me.L = 3.8 * d * Math.Sqrt(d / (3 * H))
        ' T divides L by the linear shallow-water speed sqrt(g*d), not by C.
        Me.T = Me.L / Math.Sqrt(g * d)
    End Sub
    Public Sub GetZ(C As Double, H As Double, d As Double, x As Integer, y As Integer, omega As Double, time As Double)
        Dim ep, Ksi, sech, sech2 As Double
        ep = H / d
        ' Temp is the distance of (x,y) along the direction angle omega, in radians.
        Dim Temp As Double = x * Math.Cos(omega) + y * Math.Sin(omega)
        ' Adding C*time moves the crest toward decreasing Temp as time grows.
        Ksi = Math.Cosh(Math.Sqrt(3 * H / 4 / (d * d * d)) * (1 - (5 / 8) * ep) * (Temp + C * time))
        sech = 1 / Ksi
        sech2 = sech * sech
        ' sech2 is 1 at the crest, so retZ equals H there.
        retZ = sech2 * (1 - (3 / 4) * ep * (1 - sech2)) * H
    End Sub
End Class
