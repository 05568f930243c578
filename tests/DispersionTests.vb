''' <summary>
''' Checks that Dispersion.SetParameter finds a wavelength satisfying ω² = 9.8·k·tanh(kd), and that
''' the results of GetZ, GetPos, GetOvalTrace and GetVector agree with one another over one
''' wavelength and the whole depth.
''' </summary>
Public Class DispersionTests
    ' kd = 4π²d/(gT²) is 0.40, 4.48 and 403: one case for each branch of Newton.
    <Theory>
    <InlineData(10.0, 10.0)>
    <InlineData(10.0, 3.0)>
    <InlineData(100.0, 1.0)>
    Public Sub NewtonSolvesTheDispersionRelation(d As Double, t As Double)
        Dim wave As New Dispersion
        wave.SetParameter(d, t, 1.0)
        Dim k = 2 * Math.PI / wave.L
        Dim w = 2 * Math.PI / t
        ' This is the relation rearranged, so the ratio is 1 only when L solves it, checked to 4
        ' decimals.
        Assert.Equal(1.0, 9.8 * k * Math.Tanh(k * d) / (w * w), 4)
        Assert.Equal(k, wave.k, 8)
        Assert.Equal(wave.L / t, wave.C, 8)
        ' Group speed lies between the deep-water limit C/2 and the shallow-water limit C, and the
        ' small margin absorbs rounding in the deep case.
        Assert.InRange(wave.Cg, wave.C / 2 - 0.000001, wave.C)
    End Sub

    <Fact>
    Public Sub GetZUsesThePassedPeriod()
        Dim wave As New Dispersion
        wave.GetZ(0, 0, 1.0, 15.8, 10, 0.068, 1)
        Assert.Equal(16, wave.retZ)
        wave.GetZ(5, 0, 1.0, 15.8, 10, 0.068, 1)
        Assert.Equal(-16, wave.retZ)
    End Sub

    <Fact>
    Public Sub ParticleMotionFollowsTheComments()
        Dim wave As New Dispersion
        wave.SetParameter(10, 10, 3)
        For x = 0.0 To wave.L Step wave.L / 8
            ' At z = -10, the bottom for depth 10, retPos.Y must be zero at every x.
            wave.GetPos(1.5, x, -10)
            Assert.Equal(0, wave.retPos.Y)
            For z = 0.0 To -10 Step -2
                wave.GetPos(0, x, z)
                wave.GetOvalTrace(x, z)
                Assert.Equal(wave.retPos, wave.Cpt)
                wave.GetVector(0, x, z)
                Assert.Equal(Point.Empty, wave.Vector)
            Next
        Next
        wave.GetPos(0, 0, 0)
        Assert.Equal(3, wave.retPos.Y)
        wave.GetVector(2.5, wave.L / 4, 0)
        Assert.True(wave.Vector.X > 0)
    End Sub
End Class
