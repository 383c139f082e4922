' Solves the linear water-wave dispersion relation for depth d and period T, then stores
' wavenumber k, wavelength L, phase speed C and group speed Cg in public fields. Either
' SetParameter overload stores its inputs and runs Newton, so these results hold only after a
' SetParameter call. Get_z reads T, H and eps from the fields to give the surface elevation of a
' cosine wave of height H.
Namespace Dispersion
Public Class Property2D
    Public k As Double
    Public L As Double
    Public C As Double
    Public Cg As Double
    Public d As Double
    Public H As Double
    Public T As Double
    Public eps As Double

    Sub New()

    End Sub

    Public Sub SetParameter(ByVal d_in As Double, ByVal T_in As Double)
        d = d_in
        T = T_in
        Call Newton()
    End Sub

    Public Sub SetParameter(ByVal d_in As Double, ByVal T_in As Double, ByVal H_in As Double, ByVal eps_in As Double)
        d = d_in
        T = T_in
        H = H_in
        eps = eps_in
        Call Newton()
    End Sub

    Public Function Get_z(ByVal timee As Double, ByVal x As Integer, ByVal scaleH As Double, ByVal k As Double) As Double
        Dim xx As Double
        Dim omega As Double
        Dim z As Double
        omega = 2 * Math.PI / T
        xx = x / 10
        z = H / 2 * Math.Cos(k * xx - omega * timee + eps)
        Return z
    End Function

    Public Sub Newton()
        Dim g As Double
        Dim pi2 As Double
        Dim c2, newx As Double, error_permit As Double, error_perc As Double
        Dim cothx As Double, sinhx As Double, xkstart As Double, xx As Double
        pi2 = 6.283185308
        g = 9.8
        error_permit = 0.00001 : error_perc = 10.0
        ' xkstart is 2πd divided by the deep-water wavelength gT²/2π. For d=10 and T=8 it is about
        ' 62.83/99.82 ≈ 0.629, so the branch starting at √d runs. Above 100, newx takes xkstart
        ' directly and no iteration runs.
        newx = 0.0 : xkstart = pi2 * d / (g * T * T / pi2)
        If (xkstart > 100) Then
            newx = xkstart
        Else
            If (xkstart < 1) Then
                xx = Math.Sqrt(d)
                While (Math.Abs(error_perc) > error_permit)
                    sinhx = 0.5 * (Math.Exp(xx) - Math.Exp(-xx))
                    cothx = 0.5 * (Math.Exp(xx) + Math.Exp(-xx)) / (sinhx)
                    ' Newton step on x − xkstart·coth x = 0, that is x·tanh x = xkstart with x
                    ' standing for k·d. The loop stops once the relative change falls to 1e-5.
                    newx = xx - (xx - xkstart * cothx) / (1 + xkstart * (cothx * cothx - 1))
                    error_perc = 1 - newx / xx
                    xx = newx
                End While
            Else
                xx = xkstart
                While (Math.Abs(error_perc) > error_permit)
                    sinhx = 0.5 * (Math.Exp(xx) - Math.Exp(-xx))
                    cothx = 0.5 * (Math.Exp(xx) + Math.Exp(-xx)) / (sinhx)
                    newx = xx - (xx - xkstart * cothx) / (1 + xkstart * (cothx * cothx - 1))
                    error_perc = 1 - newx / xx
                    xx = newx
                End While
            End If
        End If
        L = pi2 * d / newx
        C = pi2 * d / T / newx
        ' c2 is sinh(2kd), so Cg = C/2·(1 + 2kd/sinh 2kd).
        c2 = 0.5 * (Math.Exp(2.0 * newx) - Math.Exp(-2.0 * newx))
        Cg = C / 2 * (1 + (2 * newx) / c2)
        k = newx / d
    End Sub

End Class
End Namespace
