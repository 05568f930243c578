''' <summary>
''' Solves the linear wave dispersion relation for a given depth, period and height, then evaluates
''' standing-wave surface elevation, particle displacement, velocity and orbit amplitude.
''' SetParameter must run before GetPos, GetVector and GetOvalTrace, since they read the fields k,
''' d, H and T that it fills. Results are returned through the public fields retZ, retPos, Vector
''' and Cpt. GetZ instead takes T, k and H as arguments that shadow those fields.
''' </summary>
Public Class Dispersion
    Public k As Double ' wave number (1/m)
    Public L As Double ' wave length (m)
    Public C As Double ' 波速（m/sec)
    Public Cg As Double ' 群波速（m/sec)
    Public d As Double ' 水深（ｍ）
    Public H As Double ' 波高（ｍ）
    Public T As Double ' 周期（s)
    Public ep As Double ' 位相（ラジアン）
    Public time As Double ' 時間 for time dependent wave
    Public retZ As Integer
    Public x As Integer
    Public retPos As Point
    Public pt As Point
    Public Vector As Point
    Public Cpt As Point
    Public Ipos As Point
    Public Sub SetParameter(ByVal d_in As Double, ByVal T_in As Double, ByVal H_in As Double)
        d = d_in
        T = T_in
        H = H_in
        Newton() ' get k, L, C, Cg
    End Sub
    Public Sub Newton()
        '-- solve Disperion relation by Newton-Raphson method
        '--- 陽にKが求められないので、ニュートンラフソン法で近似計算する。
        Dim TwoPi As Double = 2 * Math.PI
        ' Deep-water wavelength gT²/2π with g = 9.8; for T = 10 s this is about 156 m.
        Dim L0 As Double = 9.8 * T * T / TwoPi
        Dim y As Double, dx As Double, eps As Double
        dx = 10.0
        eps = 0.00001
        y = 0
        Dim g As Double
        Dim sinhX As Double
        Dim coshX As Double
        Dim cothX As Double
        Dim nn = 100 ' 基準値
        Dim KdDep As Double

        ' y stands for kd and must satisfy y·tanh(y) = KdDep; Newton solves f(y) = y −
        ' KdDep·coth(y) = 0, whose derivative is 1 + KdDep·(coth² − 1).
        KdDep = TwoPi * d / L0
        ' Above 100, tanh(y) is effectively 1, so kd equals KdDep and no iteration is needed.
        If KdDep > nn Then ' nn=100
            y = KdDep
        ElseIf KdDep < 1.0 Then
            ' Shallow start: tanh(y) ≈ y gives y² ≈ KdDep. Example: d = 10, T = 10 gives KdDep ≈
            ' 0.40, a start of 0.63, converging near 0.68.
            g = Math.Sqrt(KdDep)
            ' Stops once the relative change falls below 1e-5; dx starts at 10 so the loop runs at
            ' least once.
            Do While (Math.Abs(dx) > eps)
                sinhX = Math.Sinh(g)
                coshX = Math.Cosh(g)
                cothX = coshX / sinhX
                y = g - ((g - KdDep * cothX) / (1 + (KdDep * (cothX * cothX - 1))))
                dx = 1 - y / g
                g = y
            Loop
        Else
            g = KdDep
            Do While (Math.Abs(dx) > eps)
                sinhX = Math.Sinh(g)
                coshX = Math.Cosh(g)
                cothX = coshX / sinhX
                y = g - ((g - KdDep * cothX) / (1 + (KdDep * (cothX * cothX - 1))))
                dx = 1 - y / g
                g = y
            Loop
        End If
        L = TwoPi * d / y ''波長
        C = TwoPi * d / T / y ''波速

        ' 群波速 group wave speed
        Dim sinh2Kd As Double
        sinh2Kd = Math.Sinh(2 * y)
        ' Group speed C/2·(1 + 2kd/sinh 2kd), going from C in shallow water to C/2 in deep water.
        Cg = (C / 2) * (1 + (2 * y / sinh2Kd))
        k = y / d
    End Sub
    ''' <summary>
    ''' x is scaled by ratioH into metres, and the elevation is scaled by ratioV; assigning it to
    ''' the Integer retZ rounds it.
    ''' </summary>
    Public Sub GetZ(ByVal time As Double, ByVal x As Integer, ByVal ratioH As Double, ByVal ratioV As Double, ByVal T As Double, ByVal k As Double, ByVal H As Double)
        Dim z As Double
        Dim ix As Double = x * ratioH
        Dim f As Double = 2 * Math.PI / T
        z = H * Math.Cos(k * ix) * Math.Cos(f * time)
        retZ = z * ratioV
    End Sub
    Public Sub GetPos(ByVal time As Double, ByVal x As Double, ByVal z As Double)
        Dim KX As Double = k * x
        Dim Kd As Double = k * d
        Dim FT As Double = 2 * Math.PI / T * time
        Dim coshX As Double = Math.Cosh(k * (z + d))
        Dim sinhX As Double = Math.Sinh(k * (z + d))
        Dim sinhKd As Double = Math.Sinh(Kd)
        Dim px As Double = (-H * coshX / sinhKd) * Math.Sin(KX) * Math.Cos(FT)
        ' At the bed (z = −d) the sinh term is zero, so vertical displacement vanishes there.
        Dim pz As Double = (H * sinhX / sinhKd) * Math.Cos(KX) * Math.Cos(FT)
        retPos.X = px
        retPos.Y = pz
    End Sub
    Public Sub GetVector(ByVal time As Double, ByVal x As Double, ByVal z As Double)
        Dim coshX As Double
        Dim sinhX As Double
        Dim sinhKd As Double
        Dim f As Double = 2 * Math.PI / T
        Dim FT As Double = f * time
        coshX = Math.Cosh(k * (z + d))
        sinhX = Math.Sinh(k * (z + d))
        sinhKd = Math.Sinh(k * d)
        ' Time derivative of the GetPos displacement: cos(ωt) becomes −ω·sin(ωt), which flips both
        ' signs.
        Dim vx As Double = (H * f * coshX / sinhKd * Math.Sin(k * x)) * Math.Sin(FT)
        Dim vz As Double = (-H * f * sinhX / sinhKd * Math.Cos(k * x)) * Math.Sin(FT)
        Vector.X = vx
        Vector.Y = vz
    End Sub
    Public Sub GetOvalTrace(ByVal x As Double, ByVal z As Double)
        Dim Kd As Double = k * d
        Dim coshX As Double
        Dim sinhX As Double
        Dim sinhKd As Double

        coshX = Math.Cosh(k * (z + d))
        sinhX = Math.Sinh(k * (z + d))
        sinhKd = Math.Sinh(Kd)
        ' Same amplitudes as GetPos without the cos(ωt) factor, so retPos equals Cpt times
        ' cos(ωt).
        Dim cx As Double = (-H * coshX / sinhKd * Math.Sin(k * x))
        Dim cz As Double = (H * sinhX / sinhKd * Math.Cos(k * x))
        Cpt.X = cx
        Cpt.Y = cz
    End Sub
End Class
