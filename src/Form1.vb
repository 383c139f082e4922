Namespace Dispersion
Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim d_grid As Double
        Dim T_per As Double
        ' Text that is not a number, including the single space Button2 leaves, is reported and not
        ' computed; Double.TryParse uses the current culture's decimal separator.
        If Not Double.TryParse(Depth.Text, d_grid) OrElse Not Double.TryParse(Period.Text, T_per) Then
            MessageBox.Show("水深與週期須為數字", "輸入錯誤")
            Exit Sub
        End If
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
