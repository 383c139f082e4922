Namespace Dispersion
''' <summary>
''' Drives Form1 through its controls by name: Depth and Period are filled in, Button1 is clicked to
''' compute, Button2 to reset, and the result boxes are read back as text. Each test shows the form
''' before clicking.
''' </summary>
Public Class Form1Tests
    Private Shared Sub Press(form As Form1, button As String)
        CType(form.Controls(button), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub ConfirmShowsWaveOfDepthAndPeriod()
        Using form As New Form1()
            form.Show()
            form.Controls("Depth").Text = "10"
            form.Controls("Period").Text = "8"
            Press(form, "Button1")
            ' Velocity is Length over Period, 70.854 / 8 ≈ 8.857, and Freq matches 2π / 70.854 ≈
            ' 0.0887; all results are checked to three decimals.
            Assert.Equal("70.854", form.Controls("Length").Text)
            Assert.Equal("0.089", form.Controls("Freq").Text)
            Assert.Equal("8.857", form.Controls("Velocity").Text)
            Assert.Equal("7.174", form.Controls("Group").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResetBlanksAllSixBoxes()
        Using form As New Form1()
            form.Show()
            form.Controls("Depth").Text = "2"
            form.Controls("Period").Text = "10"
            Press(form, "Button1")
            Press(form, "Button2")
            For Each name In {"Depth", "Period", "Length", "Freq", "Velocity", "Group"}
                ' Reset leaves a single space in each box, not an empty string.
                Assert.Equal(" ", form.Controls(name).Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ConfirmOnBlankOrNonNumericBoxesReportsIt()
        Using form As New Form1(), timer As New Timer With {.Interval = 200}
            Dim reports = 0
            AddHandler timer.Tick, Sub()
                                       ' Another window opened during a click keeps PerformClick
                                       ' from returning; this timer still ticks inside that
                                       ' window's message loop, so each such form is counted as
                                       ' one report and closed.
                                       For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                           reports += 1
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            form.Show()
            Press(form, "Button2")
            Press(form, "Button1")
            Assert.Equal(1, reports)
            form.Controls("Depth").Text = "10"
            form.Controls("Period").Text = "eight"
            Press(form, "Button1")
            Assert.Equal(2, reports)
            ' The non-numeric period leaves Length as the blank from the earlier reset.
            Assert.Equal(" ", form.Controls("Length").Text)
        End Using
    End Sub
End Class
End Namespace
