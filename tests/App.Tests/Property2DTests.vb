Namespace Dispersion
''' <summary>
''' Checks Property2D against ω² = g·k·tanh(kd) with g = 9.8, checks that L, C and Cg follow from k,
''' then checks Get_z.
''' </summary>
Public Class Property2DTests
    ' Start kh below 1, from 1 to 100, and above 100: Newton's three branches.
    <Theory>
    <InlineData(2.0, 10.0)>
    <InlineData(50.0, 5.0)>
    <InlineData(1000.0, 5.0)>
    Public Sub SolvesDispersionRelation(d As Double, T As Double)
        Dim wave As New Property2D()
        wave.SetParameter(d, T)
        Dim omega = 2 * Math.PI / T
        ' Compared to four decimal places.
        Assert.Equal(omega * omega, 9.8 * wave.k * Math.Tanh(wave.k * d), 4)
        Assert.Equal(2 * Math.PI / wave.k, wave.L, 3)
        Assert.Equal(wave.L / T, wave.C, 6)
        Dim kh = wave.k * d
        Assert.Equal(wave.C / 2 * (1 + 2 * kh / Math.Sinh(2 * kh)), wave.Cg, 6)
    End Sub

    <Fact>
    Public Sub Get_zGivesSurfaceElevation()
        Dim wave As New Property2D()
        wave.SetParameter(10, 8, 2, 0.5)
        ' The amplitude is 2 / 2 = 1, and the phase subtracts ω·3 with ω = 2π / 8 and adds the 0.5
        ' passed to SetParameter.
        Dim expected = 2 / 2 * Math.Cos(wave.k * 35 / 10 - 2 * Math.PI / 8 * 3 + 0.5)
        Assert.Equal(expected, wave.Get_z(3, 35, 1, wave.k), 9)
    End Sub
End Class
End Namespace
