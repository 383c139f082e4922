Namespace Dispersion
Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim d_grid As Double
        Dim T_per As Double
        ' Double.Parse throws on text that is not a number, including the single space Button2
        ' leaves, and uses the current culture's decimal separator.
        d_grid = Double.Parse(Depth.Text)
        T_per = Double.Parse(Period.Text)
        Dim oDir As New Dispersion.Property2D
        oDir.SetParameter(d_grid, T_per)
        ' Freq sits beside the k label and shows wavenumber.
        Freq.Text = oDir.k.ToString("f3")
        Length.Text = oDir.L.ToString("f3")
        Velocity.Text = oDir.C.ToString("f3")
        Group.Text = oDir.Cg.ToString("f3")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Freq.Text = " "
        Length.Text = " "
        Velocity.Text = " "
        Group.Text = " "
        Depth.Text = " "
        Period.Text = " "
    End Sub
End Class
End Namespace
